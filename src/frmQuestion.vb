Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuestion
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The digit buttons B0 to B9 and pt share Keypad_Click, which inserts the first character of
    ''' the button's caption at the caret of txtNumericAnswer. The minus button toggles a leading
    ''' sign, and btnClearAll empties the box.
    ''' </summary>
    Friend WithEvents btnClearAll As System.Windows.Forms.Button
    Friend WithEvents minus As System.Windows.Forms.Button
    Friend WithEvents pt As System.Windows.Forms.Button
    Friend WithEvents B0 As System.Windows.Forms.Button
    Friend WithEvents B9 As System.Windows.Forms.Button
    Friend WithEvents B8 As System.Windows.Forms.Button
    Friend WithEvents B7 As System.Windows.Forms.Button
    Friend WithEvents B6 As System.Windows.Forms.Button
    Friend WithEvents B5 As System.Windows.Forms.Button
    Friend WithEvents B4 As System.Windows.Forms.Button
    Friend WithEvents B3 As System.Windows.Forms.Button
    Friend WithEvents B2 As System.Windows.Forms.Button
    Friend WithEvents B1 As System.Windows.Forms.Button
    Friend WithEvents txtNumericAnswer As System.Windows.Forms.TextBox
    Friend WithEvents btnGoToQuestion As System.Windows.Forms.Button
    Friend WithEvents txtJumpToQuestion As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The checked one of these two radio buttons sets section to 2 for rdbGeneralAptitude and to 1
    ''' otherwise. Every service request below is sent with that section value.
    ''' </summary>
    Friend WithEvents rdbStreamName As System.Windows.Forms.RadioButton
    Friend WithEvents rdbGeneralAptitude As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' grpIsPublic is shown only while chkIsEnable is both checked and visible. ShowQuestion checks
    ''' rdbOnlyForTest when the row's IsPublic is 2 and checks rdbEverywhere for any other value.
    ''' </summary>
    Friend WithEvents grpIsPublic As System.Windows.Forms.GroupBox
    Friend WithEvents rdbOnlyForTest As System.Windows.Forms.RadioButton
    Friend WithEvents rdbEverywhere As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblUpper As System.Windows.Forms.Label
    Friend WithEvents txtNumericAnswerUpper As System.Windows.Forms.TextBox
    Friend WithEvents lblActual As System.Windows.Forms.Label
    Friend WithEvents lblLower As System.Windows.Forms.Label
    Friend WithEvents txtNumericAnswerLower As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Unchecking chkisCDQ empties rtfParagraph and txt_ParaID, so the paragraph fields must be
    ''' filled only after this box has been set.
    ''' </summary>
    Friend WithEvents chkisCDQ As CheckBox
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents rtfParagraph As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' chkIsFifth mirrors the row's IsE flag and turns the controls for option E on and off.
    ''' </summary>
    Friend WithEvents chkIsFifth As System.Windows.Forms.CheckBox
    Friend WithEvents rdbE As System.Windows.Forms.RadioButton
    Friend WithEvents pnlAllOptions As System.Windows.Forms.Panel
    Friend WithEvents lE As System.Windows.Forms.Label
    Friend WithEvents rtfAnswer5 As System.Windows.Forms.RichTextBox
    Friend WithEvents txt_ParaID As System.Windows.Forms.TextBox
    Friend WithEvents grpQuestionNo As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Holds one entry per page of ten, such as "1 - 10", "11 - 20", "21 - 23". Choosing entry i
    ''' moves to question i*10, the first question on that page.
    ''' </summary>
    Friend WithEvents cmbQuesCount As System.Windows.Forms.ComboBox

    Dim dsSubject As New Data.DataSet
    ''' <summary>
    ''' No BindingSource is created here. It stays Nothing until assigned, and any use before then
    ''' throws NullReferenceException.
    ''' </summary>
    Dim combinding As BindingSource
    ''' <summary>
    ''' One builder serves the whole form instance. Its content accumulates across uses unless it is
    ''' cleared first.
    ''' </summary>
    Dim sb As New System.Text.StringBuilder

    Dim rtfPath As String
    ''' <summary>
    ''' htmlpath, imagepath, strFileName and imgNo are handed on to common.RemoveAttributes by the
    ''' RemoveAttributes wrapper below.
    ''' </summary>
    Dim imagepath As String
    Dim htmlpath As String
    Dim strFileName As String
    Dim imgNo As Integer = 0
    ''' <summary>
    ''' This array is Nothing until assigned, so check it before reading Length.
    ''' </summary>
    Dim data As Byte()
    ''' <summary>
    ''' Set from the row's roduc column in ShowQuestion. Convert.ToInt32 throws when that value is
    ''' outside the Integer range.
    ''' </summary>
    Dim qid As Integer

    ''' <summary>
    ''' These are Public fields, so code outside the form can replace the DataSets or change the
    ''' counts at any time.
    ''' </summary>
    Public dsFillterQuestions As New Data.DataSet
    ''' <summary>
    ''' dsQuestions keeps an untouched copy of the loaded page, and dsFillterQuestions holds the
    ''' table that ShowQuestion reads. GetQuestionData clears both and refills them together.
    ''' </summary>
    Public dsQuestions As New Data.DataSet
    ''' <summary>
    ''' questionIndex is the zero-based position within the whole topic, and the row within the
    ''' loaded page is questionIndex Mod 10. For example, 23 lies on the page starting at row 21 and
    ''' is read from row 3.
    ''' </summary>
    Public questionIndex As Integer
    Public savedQuestionIndex As Integer

    ''' <summary>
    ''' This is a Long, while qid, subID and topcID are Integers. Converting a value above
    ''' 2,147,483,647 into one of them with CInt throws OverflowException.
    ''' </summary>
    Public questionUniqueID As Long
    ''' <summary>
    ''' These two IDs go to GetQuestionByID, together with questionUniqueID, when FillUpdatedData
    ''' reloads one question.
    ''' </summary>
    Private subjectID As Long
    Private topicID As Long
    Private totalQues As Integer
    ''' <summary>
    ''' Caches one topic table per subject, named after the subject's display text. GetTopicData
    ''' calls the service only when no table of that name is present yet.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' These tables are also Nothing until assigned. Only ds, dsSubject and the two public DataSets are
    ''' created with the form.
    ''' </summary>
    Private dtSubject As DataTable
    Private dtTopic As DataTable
    Private dtMarks As DataTable
    Private section As Integer = 1
    ''' <summary>
    ''' Set True while code itself resets the filter controls or refills cmbQuesCount.
    ''' Filter_Changed and Navigation_Click then ignore the events those changes raise.
    ''' </summary>
    Private bIsNewLoading As Boolean = False
    ''' <summary>
    ''' Field initializers run before the constructor body, so this entity exists before any control
    ''' is created.
    ''' </summary>
    Dim questionEntity As New VelriNix.QuestionENT

    Private paraID As Integer
    Private subID As Integer = 0
    Private topcID As Integer = 0
    Private strQuesCount As String = ""
    ''' <summary>
    ''' Holds the topic's total question count as returned by the service. It drives the page list
    ''' and the position kept after a delete.
    ''' </summary>
    Private GTQuesCount As Integer = 0
    ''' <summary>
    ''' Treated as a one-based question number, since btnCancel_Click subtracts 1 from it to get the
    ''' index to return to.
    ''' </summary>
    Private previousQuestionNo As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run before any control field is used. Until it returns, every
    ''' WithEvents control below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' may already be finalized, so the component list is released only on an explicit
            ' Dispose. It stays Nothing when no non-control components were added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes sure the base form releases its window handle even when disposing a
            ' contained component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the text into a temporary RichTextBox and writes it out with SaveFile's default
    ''' rich-text format. Setting Rtf to text that is not valid RTF throws ArgumentException before
    ''' any file is written.
    ''' </summary>
    Private Sub SaveRTFFileName(ByVal richText As String, ByVal rtfFileName As String)
        Dim rtb As New RichTextBox()
        rtb.Rtf = richText
        rtb.SaveFile(rtfFileName)
    End Sub

    Private Sub RemoveAttributes(ByRef nodes As HtmlAgilityPack.HtmlNodeCollection)
        ' Hands the form's paths, file name and image counter to the shared routine along with the
        ' nodes.
        common.RemoveAttributes(nodes, htmlpath, imagepath, strFileName, imgNo)
    End Sub

    ''' <summary>
    ''' Reloads the updated question from the service into both data sets and shows it.
    ''' </summary>
    Private Sub FillUpdatedData()
        Dim ws As New VelriNix.WebService_Pagination
        Dim dt As DataTable = ws.GetQuestionByID(subjectID, topicID, questionUniqueID, section, collegeStreamID)
        ' An empty or missing reply leaves both data sets unchanged, and the form is not redrawn.
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
        ' Walks the tables of both data sets, so the filtered view and the unfiltered copy stay in
        ' step for this question.
        For Each table As DataTable In dsFillterQuestions.Tables.Cast(Of DataTable).Concat(dsQuestions.Tables.Cast(Of DataTable))
            ' Builds a numeric filter such as "jkuh=1234", which needs no quotes because the key
            ' is a number.
            For Each dr As DataRow In table.Select("jkuh=" & questionUniqueID)
                For Each col As DataColumn In dt.Columns
                    ' rowNo is not overwritten because MoveTo reads it from the first row to work
                    ' out which page is loaded. Columns the local table lacks are skipped instead
                    ' of being added.
                    If col.ColumnName <> "rowNo" AndAlso table.Columns.Contains(col.ColumnName) Then dr(col.ColumnName) = dt.Rows(0)(col)
                Next
            Next
        Next
        ShowQuestion()
    End Sub

#Region "Loading and showing questions"
    ''' <summary>
    ''' Runs as a WaitWindow callback. It fetches a subject's topics once and appends a placeholder
    ''' row with TopicID 0. Sorting the binding on TopicID places that row ahead of any row with a
    ''' larger ID.
    ''' </summary>
    Private Sub GetTopicData(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            If Not ds.Tables.Contains(cmbSubject.Text) Then
                Dim ws As New VelriNix.WebService_Pagination
                Dim dt As DataTable = ws.GetAllTopicsBySubjectAndGroupID51(collegeID, Convert.ToInt32(cmbSubject.SelectedValue), userID, isIndividual, pgroupID, isDefaultGroup, section, collegeStreamID, key)
                dt.TableName = cmbSubject.Text
                Dim drow As DataRow = dt.NewRow
                drow("TopicID") = 0
                drow("TopicName") = ".......Select Topic........"
                dt.Rows.Add(drow)
                ds.Tables.Add(dt)
            End If
        Catch ex As Exception
            Dim obj As New VelriNix.WebService_Pagination
            obj.InsertTAAppError(Me.Name, ex.Message, userID, "GetTopicData", collegeStreamID)
            ' The bare Throw passes the same exception on with its stack trace after the error has
            ' been logged.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the page of ten that holds questionIndex into both data sets, under a table named after
    ''' the topic, and the topic's total into GTQuesCount.
    ''' </summary>
    Private Sub GetQuestionData(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim objQuestionENT As New VelriNix.QuestionENT
            objQuestionENT.SubjectID = Convert.ToInt32(cmbSubject.SelectedValue)
            objQuestionENT.TopicID = Convert.ToInt32(cmbTopic.SelectedValue)
            objQuestionENT.Section = section
            objQuestionENT.CollegeID = collegeID
            objQuestionENT.UserID = userID
            Dim ws As New VelriNix.WebService_Pagination
            ' The total is read before the page itself and is later used to build the page list in
            ' MoveTo.
            GTQuesCount = CInt(ws.GetAllAddEditQuestionsByGroupID51Count(objQuestionENT, collegeStreamID, isIndividual, userTypeID, pgroupID, isDefaultGroup, pGroupOwnerID, section, key))
            ' Rounds down to the first row of the page of ten, one-based. For example,
            ' questionIndex 23 gives 2*10+1 = 21, and the request asks for rows 21 to 30.
            Dim startRow As Integer = (questionIndex \ 10) * 10 + 1
            Dim dt As DataTable = ws.GetAllAddEditQuestionsByGroupID51(objQuestionENT, collegeStreamID, isIndividual, userTypeID, pgroupID, isDefaultGroup, pGroupOwnerID, section, key, startRow, startRow + 9)
            dt.TableName = cmbTopic.Text
            ' Both sets are cleared first, so a topic with no rows leaves them empty. MoveTo
            ' treats that as having nothing to show.
            dsQuestions.Tables.Clear()
            dsFillterQuestions.Tables.Clear()
            If dt.Rows.Count > 0 Then
                ' A DataTable can belong to only one DataSet, so dsQuestions gets a copy and the
                ' original table goes into the filtered set.
                dsQuestions.Tables.Add(dt.Copy)
                dsFillterQuestions.Tables.Add(dt)
            End If
        Catch ex As Exception
            Dim obj As New VelriNix.WebService_Pagination
            obj.InsertTAAppError(Me.Name, ex.Message, userID, "GetQuestionData", collegeStreamID)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shows the question at the absolute position, loading its page first when another page is
    ''' loaded. With a filter on, it moves within the filtered rows.
    ''' </summary>
    Private Sub MoveTo(ByVal position As Integer)
        ' The filter counts as on when any radio button other than rdbAll is checked or a mark
        ' type other than entry 0 is chosen.
        Dim isFiltered As Boolean = Not (rdbAll.Checked And cmbMarkTypes.SelectedIndex = 0)
        ' A fetch is needed when a real topic is chosen, no filter is on, and the page is absent,
        ' too short for position Mod 10, or a different page. For example, a first rowNo of 11
        ' gives page (11-1)\10 = 1, while position 23 gives page 2, so a fetch happens. OrElse
        ' ensures Rows(0) is read only when the table has rows.
        If cmbTopic.SelectedIndex > 0 AndAlso Not isFiltered AndAlso (dsQuestions.Tables.Count = 0 OrElse dsQuestions.Tables(0).Rows.Count <= position Mod 10 _
                                   OrElse position \ 10 <> (CInt(dsQuestions.Tables(0).Rows(0)("rowNo")) - 1) \ 10) Then
            questionIndex = position
            ' Cross-thread checks are switched off only while the fetch handed to WaitWindow.Show
            ' runs, because that callback reads cmbSubject and cmbTopic.
            Control.CheckForIllegalCrossThreadCalls = False
            WaitWindow.Show(AddressOf GetQuestionData)
            Control.CheckForIllegalCrossThreadCalls = True
            lblQuestionTotalCount.Text = CStr(GTQuesCount)
            bIsNewLoading = True
            cmbQuesCount.Items.Clear()
            ' With 23 questions the loop runs for i = 0 to 2 and adds "1 - 10", "11 - 20" and "21
            ' - 23". Math.Min caps the last page at the total.
            For i As Integer = 0 To (GTQuesCount - 1) \ 10
                cmbQuesCount.Items.Add((i * 10 + 1) & " - " & Math.Min(i * 10 + 10, GTQuesCount))
            Next
            bIsNewLoading = False
        End If
        questionIndex = position
        ' The question is shown only when the topic's table exists and holds a row at
        ' questionIndex Mod 10. Otherwise the form is reset to an empty state where only Add New
        ' stays enabled.
        If dsFillterQuestions.Tables.Contains(cmbTopic.Text) AndAlso dsFillterQuestions.Tables(cmbTopic.Text).Rows.Count > questionIndex Mod 10 Then
            ShowQuestion()
        Else
            ClearFields()
            UncheckedAllRadioButtons()
            lblQuestionCount.Text = "0"
            lblQuestionTotalCount.Text = "0"
            DisableNavigationButtons()
            btnEdit.Enabled = False
            btnRemove.Enabled = False
            btnExplanation.Enabled = False
            btnSave.Enabled = False
            btnAddNew.Enabled = True
            EnableReadOnlyTextboxes()
            RadioButtonDisable()
        End If
    End Sub

    ''' <summary>
    ''' Clears the filter and the loaded page, then shows the question at the position.
    ''' </summary>
    Private Sub ReloadQuestions(ByVal position As Integer)
        ' Emptying both sets makes MoveTo fetch again whenever a real topic is chosen, since the
        ' filter is reset below. bIsNewLoading stops Filter_Changed from reacting to those resets.
        dsQuestions.Tables.Clear()
        dsFillterQuestions.Tables.Clear()
        bIsNewLoading = True
        rdbAll.Checked = True
        cmbMarkTypes.SelectedIndex = 0
        bIsNewLoading = False
        MoveTo(position)
    End Sub

    ''' <summary>
    ''' Shows the value as RTF when it parses as RTF and falls back to plain text when the Rtf
    ''' setter throws.
    ''' </summary>
    Private Sub ShowRtf(ByVal box As RichTextBox, ByVal value As Object)
        Try
            box.Rtf = Convert.ToString(value)
        Catch ex As Exception
            box.Text = Convert.ToString(value)
        End Try
    End Sub

    ''' <summary>
    ''' Needs the current topic's table in dsFillterQuestions and a row at questionIndex Mod 10, or
    ''' Rows throws. The flag columns must hold numbers, because Convert.ToInt32 on DBNull throws
    ''' InvalidCastException.
    ''' </summary>
    Private Sub ShowQuestion()
        Dim dr As DataRow = dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)
        ' chkisCDQ is set before the paragraph fields because unchecking it clears them. Setting
        ' it afterwards would wipe the values loaded here.
        chkisCDQ.Checked = Convert.ToInt32(dr("IsPara")) = 1
        txt_ParaID.Text = Convert.ToString(dr("ParaID"))
        ShowRtf(rtfParagraph, dr("paraDetails"))
        ShowRtf(rtfQuestion, dr("hereo"))
        ShowRtf(rtfAnswer1, dr("Answer1"))
        ShowRtf(rtfAnswer2, dr("Answer2"))
        ShowRtf(rtfAnswer3, dr("Answer3"))
        ShowRtf(rtfAnswer4, dr("Answer4"))
        ShowRtf(rtfAnswer5, dr("Answer5"))
        chkIsFifth.Checked = Convert.ToInt32(dr("IsE")) = 1
        chkIsNumeric.Checked = Convert.ToInt32(dr("IsNum")) = 1
        txtNumericAnswer.Text = Convert.ToString(dr("AnswerNumeric"))
        txtNumericAnswerLower.Text = Convert.ToString(dr("NumAnswerLower"))
        txtNumericAnswerUpper.Text = Convert.ToString(dr("NumAnswerUpper"))
        txtMarks.Text = Convert.ToString(dr("Marks"))
        chkIsDemo.Checked = Convert.ToInt32(dr("IsDemo")) = 1
        chkIsEnable.Checked = Convert.ToInt32(dr("IsEnable")) = 1
        rdbOnlyForTest.Checked = Convert.ToInt32(dr("IsPublic")) = 2
        rdbEverywhere.Checked = Not rdbOnlyForTest.Checked
        optgrpAnswer.Mytext = Convert.ToString(dr("misu"))
        txt_jkuh.Text = Convert.ToString(dr("jkuh"))
        ' questionUniqueID is what FillUpdatedData later uses to find this question's rows again.
        questionUniqueID = Convert.ToInt64(dr("jkuh"))
        qid = Convert.ToInt32(dr("roduc"))
        ' The label shows a one-based number, so index 0 is displayed as 1.
        lblQuestionCount.Text = CStr(questionIndex + 1)
        ' Leaves the form in view mode, with the text boxes read-only, Save disabled, and Add New,
        ' Edit, Remove and Explanation enabled.
        EnableReadOnlyTextboxes()
        RadioButtonDisable()
        btnSave.Text = "Save"
        btnSave.Enabled = False
        btnAddNew.Enabled = True
        btnEdit.Enabled = True
        btnRemove.Enabled = True
        btnExplanation.Enabled = True
        DisableNavigationButtons()
        EnableNavigationButtons()
    End Sub
#End Region

#Region "Handlers"
    Private Sub Keypad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B0.Click, B1.Click, B2.Click, B3.Click, B4.Click, B5.Click, B6.Click, B7.Click, B8.Click, B9.Click, pt.Click
        Dim key As Char = CType(sender, Button).Text.Chars(0)
        ' SelectedText replaces any selection with the key. The key is inserted only when
        ' IsInvalidDecimalKey returns False for it and the current text.
        If Not IsInvalidDecimalKey(key, txtNumericAnswer.Text) Then txtNumericAnswer.SelectedText = key
    End Sub

    Private Sub minus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minus.Click
        ' Toggles the sign, so "12" becomes "-12" and "-12" becomes "12". The caret then moves to
        ' the end of the text.
        If txtNumericAnswer.Text.StartsWith("-") Then
            txtNumericAnswer.Text = txtNumericAnswer.Text.Substring(1)
        Else
            txtNumericAnswer.Text = "-" & txtNumericAnswer.Text
        End If
        txtNumericAnswer.SelectionStart = txtNumericAnswer.Text.Length
    End Sub

    Private Sub bks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bks.Click
        ' With no selection, the one character left of the caret is selected and then removed. At
        ' position 0 nothing is selected, so setting an empty SelectedText changes nothing.
        If txtNumericAnswer.SelectionLength = 0 AndAlso txtNumericAnswer.SelectionStart > 0 Then
            txtNumericAnswer.Select(txtNumericAnswer.SelectionStart - 1, 1)
        End If
        txtNumericAnswer.SelectedText = ""
    End Sub

    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        txtNumericAnswer.Text = ""
    End Sub

    Private Sub btnMoveLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveLeft.Click
        ' Both caret moves are clamped to the text's bounds, and the zero selection length
        ' collapses any selection.
        txtNumericAnswer.Select(Math.Max(0, txtNumericAnswer.SelectionStart - 1), 0)
    End Sub

    Private Sub btnMoveRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveRight.Click
        txtNumericAnswer.Select(Math.Min(txtNumericAnswer.Text.Length, txtNumericAnswer.SelectionStart + 1), 0)
    End Sub

    ''' <summary>
    ''' One handler serves every navigation control, and the sender decides the target index.
    ''' Network and timeout failures get their own messages, while any other error is logged before
    ''' a general message.
    ''' </summary>
    Private Sub Navigation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click, btnPrevious.Click, btnNext.Click, btnLast.Click, btnGoToQuestion.Click, cmbQuesCount.SelectedIndexChanged
        Try
            If sender Is btnFirst Then
                MoveTo(0)
            ElseIf sender Is btnPrevious Then
                MoveTo(questionIndex - 1)
            ElseIf sender Is btnNext Then
                MoveTo(questionIndex + 1)
            ElseIf sender Is btnLast Then
                MoveTo(CInt(lblQuestionTotalCount.Text) - 1)
            ElseIf sender Is cmbQuesCount Then
                ' Ignored while bIsNewLoading is set, so refilling the page list in MoveTo does
                ' not start another move.
                If Not bIsNewLoading And cmbQuesCount.SelectedIndex >= 0 Then MoveTo(cmbQuesCount.SelectedIndex * 10)
            ElseIf IsNumeric(txtJumpToQuestion.Text) AndAlso Val(txtJumpToQuestion.Text) >= 1 AndAlso Val(txtJumpToQuestion.Text) <= CDbl(lblQuestionTotalCount.Text) Then
                MoveTo(CInt(Val(txtJumpToQuestion.Text)) - 1)
            Else
                MsgBox("Enter a question number from 1 to " & lblQuestionTotalCount.Text, MsgBoxStyle.Information, GetMessageTitle)
            End If
        Catch ex As Net.WebException
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim obj_Webservice As New VelriNix.WebService_Pagination
            obj_Webservice.InsertTAAppError(Me.Name, ex.Message, userID, "Navigation_Click", collegeStreamID)
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    Private Sub txtJumpToQuestion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtJumpToQuestion.KeyDown
        ' Enter reuses the navigation handler with btnGoToQuestion as sender, so the jump branch
        ' is taken.
        If e.KeyCode = Keys.Enter Then Navigation_Click(btnGoToQuestion, e)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            Dim dr As DataRow = dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)
            ' Removal is allowed for the question's owner, for a group owner matching
            ' originalUserID, and for user types 0 and 19. A question whose counter is "1" is
            ' refused for any other positive user type. For example, user type 5 removing its own
            ' question with counter "1" is refused.
            If Not (Convert.ToString(dr("UserID")) = CStr(originalUserID) Or pGroupOwnerID = originalUserID Or userTypeID = 0 Or userTypeID = 19) _
                Or (Convert.ToString(dr("counter")) = "1" And userTypeID > 0 And userTypeID <> 19) Then
                MsgBox("You do not have permission to remove this question", MsgBoxStyle.Information, GetMessageTitle)
            ElseIf MsgBox("Are you sure you want to delete this question?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, GetMessageTitle) = MsgBoxResult.Yes Then
                Control.CheckForIllegalCrossThreadCalls = False
                Dim result As Object = WaitWindow.Show(AddressOf DeleteQuestion)
                Control.CheckForIllegalCrossThreadCalls = True
                MsgBox(result.ToString(), MsgBoxStyle.Information, GetMessageTitle)
                ' Only an exact match with the success text reloads. GTQuesCount still holds the
                ' old total here, so GTQuesCount-2 is the new last index. With 23 questions,
                ' deleting index 22 reloads at 21, and deleting the only question gives Max(0, -1)
                ' = 0.
                If result.ToString() = "Question Deleted Successfully" Then ReloadQuestions(Math.Max(0, Math.Min(questionIndex, GTQuesCount - 2)))
            End If
        Catch ex As Net.WebException
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim obj_Webservice As New VelriNix.WebService_Pagination
            obj_Webservice.InsertTAAppError(Me.Name, ex.Message, userID, "btnRemove_Click", collegeStreamID)
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Drops a pending add or edit and shows again the question that was shown before it.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' A Save caption of "save" in any case sends the form back to the question shown
            ' before previousQuestionNo, clamped at 0. Otherwise the current index is reloaded.
            If btnSave.Text.ToLower = "save" Then questionIndex = Math.Max(0, previousQuestionNo - 1)
            ReloadQuestions(questionIndex)
        Catch ex As Exception
            Dim obj_Webservice As New VelriNix.WebService_Pagination
            obj_Webservice.InsertTAAppError(Me.Name, ex.Message, userID, "btnCancel_Click", collegeStreamID)
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    Private Sub chkIsEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsEnable.CheckedChanged
        grpIsPublic.Visible = chkIsEnable.Checked And chkIsEnable.Visible
    End Sub

    Private Sub chkIsFifth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsFifth.CheckedChanged
        lE.Enabled = chkIsFifth.Checked
        rtfAnswer5.Enabled = chkIsFifth.Checked
        rdbE.Visible = chkIsFifth.Checked
        ' ReadOnly changes only while Save is enabled, so the read-only state ShowQuestion sets in
        ' view mode is kept.
        If btnSave.Enabled Then rtfAnswer5.ReadOnly = Not chkIsFifth.Checked
    End Sub

    Private Sub chkIsNumeric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsNumeric.CheckedChanged
        pnlNumericAnswer.Enabled = chkIsNumeric.Checked
    End Sub

    Private Sub chkisCDQ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkisCDQ.CheckedChanged
        rtfParagraph.Enabled = chkisCDQ.Checked
        txt_ParaID.Enabled = chkisCDQ.Checked
        If btnSave.Enabled Then rtfParagraph.ReadOnly = Not chkisCDQ.Checked
        ' Clearing also runs when ShowQuestion loads a row with IsPara 0, which is why
        ' ShowQuestion sets the box before filling the paragraph.
        If Not chkisCDQ.Checked Then
            rtfParagraph.Text = ""
            txt_ParaID.Text = ""
        End If
    End Sub

    Private Sub Filter_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbAll.CheckedChanged, rdbDemo.CheckedChanged, rdbEnable.CheckedChanged, rdbNotEnabled.CheckedChanged, rdbNumeric.CheckedChanged, cmbMarkTypes.SelectedIndexChanged
        Try
            ' Events raised while bIsNewLoading is set, or while no real topic is chosen, are
            ' ignored.
            If bIsNewLoading Or cmbTopic.SelectedIndex <= 0 Then Exit Sub
            ' Switching radio buttons raises CheckedChanged for both the old and the new button.
            ' Only the newly checked one goes on, so one switch filters once.
            If TypeOf sender Is RadioButton AndAlso Not CType(sender, RadioButton).Checked Then Exit Sub
            ' Clearing every filter reloads from the first question via the server pages.
            ' Otherwise GetFillterQuestionData runs and the question is shown when the topic's
            ' table is present.
            If rdbAll.Checked And cmbMarkTypes.SelectedIndex = 0 Then
                ReloadQuestions(0)
            Else
                GetFillterQuestionData()
                If dsFillterQuestions.Tables.Contains(cmbTopic.Text) Then ShowQuestion()
            End If
        Catch ex As Exception
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    Private Sub cmbSubject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSubject.SelectedIndexChanged
        Try
            ' Index 0 is not treated as a subject, so no topic fetch happens for it. A table
            ' already cached under the same text is still bound below.
            If cmbSubject.SelectedIndex > 0 Then
                Control.CheckForIllegalCrossThreadCalls = False
                WaitWindow.Show(AddressOf GetTopicData)
                Control.CheckForIllegalCrossThreadCalls = True
            End If
            If ds.Tables.Contains(cmbSubject.Text) Then
                ' A new BindingSource is made on each change, sorted on TopicID so that the
                ' placeholder row 0 comes ahead of larger IDs. Setting DataSource and
                ' SelectedIndex can raise cmbTopic_SelectedIndexChanged, and at index 0 MoveTo
                ' fetches nothing and leaves the form empty.
                combinding = New BindingSource(ds, cmbSubject.Text)
                combinding.Sort = "TopicID"
                cmbTopic.DataSource = combinding
                cmbTopic.DisplayMember = "TopicName"
                cmbTopic.ValueMember = "TopicID"
                cmbTopic.SelectedIndex = 0
            End If
        Catch ex As Net.WebException
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    Private Sub cmbTopic_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTopic.SelectedIndexChanged
        Try
            ' Clears the page list and starts the new topic at its first question. At the
            ' placeholder entry, MoveTo finds nothing to show.
            cmbQuesCount.Items.Clear()
            ReloadQuestions(0)
        Catch ex As Net.WebException
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    Private Sub Section_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbStreamName.CheckedChanged, rdbGeneralAptitude.CheckedChanged
        Try
            ' Only the newly checked radio button acts, so switching sections reloads once.
            If Not CType(sender, RadioButton).Checked Then Exit Sub
            section = If(rdbGeneralAptitude.Checked, 2, 1)
            Control.CheckForIllegalCrossThreadCalls = False
            WaitWindow.Show(AddressOf GetSubjectData)
            Control.CheckForIllegalCrossThreadCalls = True
            ' Subjects are refilled for the new section, and the subject handler is then called
            ' directly so that topics are rebound even when cmbSubject's index has not changed.
            FillSubject()
            cmbSubject_SelectedIndexChanged(sender, e)
        Catch ex As Net.WebException
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub
#End Region
End Class
