' Edits an existing question, shows its explanation, saves an update, and rebuilds the filtered
' question list for the selected topic. GetFillterQuestionData copies matching rows from
' dsQuestions into a table in dsFillterQuestions named after cmbTopic.Text. Every later lookup
' reads the row at questionIndex Mod 10 from that table. GetExplanation and UpdateQuestion take
' questionUniqueID and qid from that row's "jkuh" and "roduc" columns and store them in form
' fields shared with ShowExplanation and the file names. UpdateQuestion turns each rich text part
' into filtered HTML through Word, cleans it with HtmlAgilityPack, then sends the question and
' each answer to the web service separately.
Imports System.Data.SqlClient
Imports System.Reflection
Imports HtmlAgilityPack
Imports Microsoft.Office.Interop.Word
Imports System.IO
Partial Public Class frmQuestion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the form into update mode, but only once a filtered dataset with at least one table
    ''' exists. Navigation is locked so questionIndex, which the update later uses to find the row,
    ''' cannot move while the user edits.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Try
            If dsFillterQuestions IsNot Nothing And dsFillterQuestions.Tables.Count > 0 Then

                ' Called first so that the numeric branch below can set the answer boxes back to
                ' read-only afterwards.
                DisableReadOnlyTextboxes()

                ' A numeric question's answer comes from the numeric text fields, so the five
                ' option boxes stay read-only and the option radio buttons are disabled; other
                ' questions get the radio buttons back.
                If chkIsNumeric.Checked = True Then
                    rtfAnswer1.ReadOnly = True
                    rtfAnswer2.ReadOnly = True
                    rtfAnswer3.ReadOnly = True
                    rtfAnswer4.ReadOnly = True
                    rtfAnswer5.ReadOnly = True
                    RadioButtonDisable()
                Else
                    RadioButtonEnable()
                End If

                DisableNavigationButtons()

                ' The same Save button is relabelled "Update" so that it now saves the current
                ' question, and Add New is turned off while in this mode.
                btnSave.Text = "Update"

                btnSave.Enabled = True
                btnAddNew.Enabled = False

                ' Same condition as the outer check, so Save and Explanation are enabled every
                ' time edit mode is entered.
                If dsFillterQuestions IsNot Nothing And dsFillterQuestions.Tables.Count > 0 Then
                    btnSave.Enabled = True
                    btnExplanation.Enabled = True
                End If

            End If
        Catch ex As Net.WebException
            ' Network and timeout failures only show a message; any other exception is also logged
            ' to the server with the form name and the handler name.
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim ws As New VelriNix.WebService_Pagination
            ws.InsertTAAppError(Me.Name, ex.Message, userID, "btnEdit_Click", collegeStreamID)
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)

        End Try
    End Sub

    ''' <summary>
    ''' A general exception rethrown by ShowExplanation has already been logged there under its own
    ''' name, and is logged again here under the handler's name before the message is shown.
    ''' </summary>
    Private Sub btnExplanation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExplanation.Click

        Try
            ShowExplanation()

        Catch ex As Net.WebException
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim ws As New VelriNix.WebService_Pagination
            ws.InsertTAAppError(Me.Name, ex.Message, userID, "btnExplanation_Click", collegeStreamID)
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try

    End Sub
    ''' <summary>
    ''' Fetches the explanation through WaitWindow and opens frmExplanation modally, preloaded with
    ''' the current question's ids. The cross-thread control check is off while this runs so that
    ''' GetExplanation can read cmbTopic and the dataset if WaitWindow runs it off the UI thread;
    ''' Finally turns the check back on at every exit.
    ''' </summary>
    Private Sub ShowExplanation()
        'perform all operation related to explanation

        Try
            Control.CheckForIllegalCrossThreadCalls = False

            ' The table is looked up by cmbTopic.Text, the same name GetFillterQuestionData gives
            ' the filtered table.
            If dsFillterQuestions IsNot Nothing And dsFillterQuestions.Tables(cmbTopic.Text).Rows.Count > 0 Then
                ' Whatever GetExplanation placed in e.Result comes back here and is treated as a
                ' DataTable.
                Dim dt As DataTable = WaitWindow.Show(AddressOf GetExplanation)

                Dim frm As New frmExplanation
                If dt IsNot Nothing And dt.Rows.Count > 0 Then

                    ' The stored explanation is first loaded as RTF; if the RichTextBox rejects it
                    ' as invalid RTF, the same string is shown as plain text instead.
                    Try
                        frm.rtfExplanation.Rtf = Convert.ToString(dt.Rows(0)("Explanation"))
                    Catch ex As Exception
                        frm.rtfExplanation.Text = Convert.ToString(dt.Rows(0)("Explanation"))
                    End Try

                End If
                ' The form opens even when no explanation row came back, with an empty box; the
                ' ids it receives are the ones GetExplanation has just set.
                frm.StartPosition = FormStartPosition.CenterParent
                frm.sid = CInt(cmbSubject.SelectedValue.ToString())
                frm.tid = CInt(cmbTopic.SelectedValue.ToString())
                frm.questionUniqueID = questionUniqueID
                frm.qid = qid
                frm.section = section
                frm.btnUpdate.Text = "Update"
                frm.btnUpdate.Enabled = True
                frm.ShowDialog()

            End If

        Catch ex As Exception
            Dim ws As New VelriNix.WebService_Pagination
            ws.InsertTAAppError(Me.Name, ex.Message, userID, "ShowExplanation", collegeStreamID)
            Throw
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub
    ''' <summary>
    ''' WaitWindow worker for ShowExplanation. The proxy timeout is raised before the long web call,
    ''' and the ids from the current row are stored in form fields before that call uses them.
    ''' </summary>
    Private Sub GetExplanation(ByVal sender As System.Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim ws As New VelriNix.WebService_Pagination
            ws.Timeout = 2000000
            ' The topic table is indexed by questionIndex Mod 10, so questionIndex 23 reads row 3.
            ' Below 10 both branches read the same row. GetExplanation also sets questionUniqueID
            ' and qid, which ShowExplanation passes to the explanation form after this runs.
            If questionIndex < 10 Then
                questionUniqueID = Convert.ToInt64(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex)("jkuh"))
                qid = Convert.ToInt32(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex)("roduc"))
            Else
                questionUniqueID = Convert.ToInt64(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("jkuh"))
                qid = Convert.ToInt32(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("roduc"))
            End If

            ' The explanation is looked up by questionUniqueID together with section,
            ' collegeStreamID and key, and returned to ShowExplanation through e.Result.
            e.Result = ws.GetExplanationByID51(questionUniqueID, section, collegeStreamID, key)

        Catch ex As Exception
            ' The error is logged and rethrown, so ShowExplanation's handler sees it as well.
            Dim ws As New VelriNix.WebService_Pagination
            ws.InsertTAAppError(Me.Name, ex.Message, userID, "GetExplanation", collegeStreamID)
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' WaitWindow worker that builds a QuestionENT from the form, converts each rich text part to
    ''' HTML and saves everything. Word is started before the Try so that Finally can always quit
    ''' it. Errors are logged but not rethrown, so a failed run leaves e.Result unset.
    ''' </summary>
    Private Sub UpdateQuestion(ByVal sender As System.Object, ByVal e As WaitWindowEventArgs)
        Dim wordApplication As New Microsoft.Office.Interop.Word.Application()

        Try
            Dim counter As Integer
            ' User types 0 and 19 get counter 1 and every other type gets 0; for example,
            ' userTypeID 5 gives 0.
            If userTypeID = 0 Or userTypeID = 19 Then
                counter = 1

            Else
                counter = 0
            End If

            Dim question As New VelriNix.QuestionENT

            question.SubjectID = Convert.ToInt32(cmbSubject.SelectedValue)
            ' The form's subjectID and topicID fields are refreshed too, because the file names
            ' built below use them.
            subjectID = question.SubjectID

            question.TopicID = Convert.ToInt32(cmbTopic.SelectedValue)
            topicID = question.TopicID

            question.Question = rtfQuestion.Rtf
            question.CollegeID = collegeID

            question.Counter = counter
            question.UserID = userID
            question.IsDemo = chkIsDemo.Checked
            question.IsEnable = chkIsEnable.Checked
            question.IsNumeric = chkIsNumeric.Checked

            question.Answer1 = rtfAnswer1.Rtf
            question.Answer2 = rtfAnswer2.Rtf
            question.Answer3 = rtfAnswer3.Rtf
            question.Answer4 = rtfAnswer4.Rtf
            ' Answer5 is filled only when the fifth option box is checked; isE ends up equal to
            ' that check box through the If that follows.
            If chkIsFifth.Checked Then
                question.isE = chkIsFifth.Checked
                question.Answer5 = rtfAnswer5.Rtf

            End If

            If chkIsFifth.Checked Then
                question.isE = True
            Else
                question.isE = False
            End If
            ' For a CDQ question, a blank paragraph id becomes 0 and any other text is assigned as
            ' typed, along with the paragraph RTF.
            If chkisCDQ.Checked Then
                If txt_ParaID.Text.Trim = "" Then
                    question.ParaID = 0
                Else
                    question.ParaID = txt_ParaID.Text
                End If

                question.ParaDetails = rtfParagraph.Rtf
                question.IsCDQ = True

            Else
                question.IsCDQ = False
            End If

            ' The numeric answer text is always sent. The lower and upper bounds are 0 unless the
            ' question is numeric and the box is filled; for example, lower "2.5" and upper blank
            ' give 2.5 and 0. Non-numeric text makes Convert.ToDecimal throw, which the outer
            ' Catch logs.
            question.AnswerNumeric = txtNumericAnswer.Text.Trim

            If chkIsNumeric.Checked = False Then

                question.NumAnswerLower = 0

            Else

                If txtNumericAnswerLower.Text.Trim = "" Then

                    question.NumAnswerLower = 0

                Else

                    question.NumAnswerLower = Convert.ToDecimal(txtNumericAnswerLower.Text.Trim)

                End If

            End If

            If chkIsNumeric.Checked = False Then

                question.NumAnswerUpper = 0

            Else

                If txtNumericAnswerUpper.Text.Trim = "" Then

                    question.NumAnswerUpper = 0

                Else

                    question.NumAnswerUpper = Convert.ToDecimal(txtNumericAnswerUpper.Text.Trim)

                End If

            End If

            ' A numeric question keeps the correct option already stored in the row's "misu"
            ' column, and leaves it unset when that value is DBNull. Any other question takes the
            ' option from optgrpAnswer.Mytext.
            If chkIsNumeric.Checked = True Then
                If IsDBNull(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("misu")) = False Then
                    question.CorrectAnswerOption = Convert.ToInt32(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("misu"))

                End If
            Else

                question.CorrectAnswerOption = Convert.ToInt32(optgrpAnswer.Mytext)
            End If


            question.Section = section
            ' The ids are read again from the row at questionIndex Mod 10 (index 17 reads row 7).
            ' QuestionNo gets the same "roduc" value as qid.
            questionUniqueID = Convert.ToInt64(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("jkuh"))
            qid = Convert.ToInt32(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("roduc"))
            question.QuestionNo = Convert.ToInt32(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("roduc"))
            question.QuestionUniqueID = questionUniqueID
            ' Convert.ToInt32 throws on blank or non-integer marks, which ends the update through
            ' the outer Catch.
            question.Mark = Convert.ToInt32(txtMarks.Text)

            ' IsPublic is 2 only when the question is enabled and "only for test" is selected;
            ' every other combination gives 1.
            If chkIsEnable.Checked = True Then

                If rdbOnlyForTest.Checked = True Then

                    question.IsPublic = 2

                Else

                    question.IsPublic = 1

                End If

            Else

                question.IsPublic = 1

            End If

            'save rtf and html to file
            rtfPath = My.Application.Info.DirectoryPath & "\Rtf"

            ' The Rtf, image and HTML working folders under the application directory are created
            ' when missing and deleted again in Finally. The image folder is APT for general
            ' aptitude and the college stream's short name otherwise.
            If Directory.Exists(rtfPath) = False Then
                Directory.CreateDirectory(rtfPath)
            End If

            If rdbGeneralAptitude.Checked Then
                imagepath = My.Application.Info.DirectoryPath & "\\Images\\APT"
            Else
                imagepath = My.Application.Info.DirectoryPath & "\\Images\\" & common.collegeStreamShortName
            End If

            If Directory.Exists(imagepath) = False Then
                Directory.CreateDirectory(imagepath)
            End If

            htmlpath = My.Application.Info.DirectoryPath & "\\HTML"

            If Directory.Exists(htmlpath) = False Then
                Directory.CreateDirectory(htmlpath)
            End If

            Dim fileNamePrefix As String = ""
            Dim content As String = ""
            ' Pass 0 handles the question, passes 1 to 5 handle the answers, and pass 6 handles
            ' the paragraph only for CDQ questions. For pass 6 on a non-CDQ question, content and
            ' fileNamePrefix keep their answer-5 values and no HTML field is assigned.
            For i As Integer = 0 To 6
                imgNo = 0
                'get value for converting reach text to html
                If rdbGeneralAptitude.Checked Then
                    If i = 0 Then
                        content = rtfQuestion.Rtf
                        fileNamePrefix = "Apt_Q_"
                    ElseIf i = 1 Then
                        content = rtfAnswer1.Rtf
                        fileNamePrefix = "Apt_A1_"
                    ElseIf i = 2 Then
                        content = rtfAnswer2.Rtf
                        fileNamePrefix = "Apt_A2_"
                    ElseIf i = 3 Then
                        content = rtfAnswer3.Rtf
                        fileNamePrefix = "Apt_A3_"
                    ElseIf i = 4 Then
                        content = rtfAnswer4.Rtf
                        fileNamePrefix = "Apt_A4_"
                    ElseIf i = 5 Then
                        content = rtfAnswer5.Rtf
                        fileNamePrefix = "Apt_A5_"
                    Else

                    End If
                Else

                    If i = 0 Then
                        content = rtfQuestion.Rtf
                        fileNamePrefix = "Tech_Q_"
                    ElseIf i = 1 Then
                        content = rtfAnswer1.Rtf
                        fileNamePrefix = "Tech_A1_"
                    ElseIf i = 2 Then
                        content = rtfAnswer2.Rtf
                        fileNamePrefix = "Tech_A2_"
                    ElseIf i = 3 Then
                        content = rtfAnswer3.Rtf
                        fileNamePrefix = "Tech_A3_"
                    ElseIf i = 4 Then
                        content = rtfAnswer4.Rtf
                        fileNamePrefix = "Tech_A4_"
                    ElseIf i = 5 Then
                        content = rtfAnswer5.Rtf
                        fileNamePrefix = "Tech_A5_"
                    Else

                    End If
                End If


                If i = 6 AndAlso chkisCDQ.Checked Then
                    content = rtfParagraph.Rtf
                    fileNamePrefix = "Paragraph_"

                End If
                ' For example, prefix "Tech_A2_", qid 12, subject 3, topic 7 and unique id 9001
                ' give "Tech_A2_12_3_7_9001".
                strFileName = fileNamePrefix & qid.ToString() & "_" & subjectID & "_" & topicID & "_" & questionUniqueID.ToString()

                'save rtf file name
                If File.Exists(rtfPath & "\\" & strFileName & ".rtf") = False Then

                    ' The RTF file is written only when no file with that name exists; an existing
                    ' file is reused as it stands.
                    SaveRTFFileName(content, rtfPath & "\\" & strFileName & ".rtf")

                End If
                ' isConvert stays True when the HTML file already exists. Otherwise it becomes
                ' True only after Word succeeds, because a failed conversion rethrows, so it is
                ' True whenever execution continues past this point.
                Dim isConvert As Boolean = True
                'convert rtf file to html file
                If File.Exists(htmlpath & "\\" & strFileName & ".html") = False Then
                    isConvert = False
                End If
                If File.Exists(htmlpath & "\\" & strFileName & ".html") = False Then
                    Dim wordDocument As Object = Nothing

                    Try
                        ' The file is opened explicitly as RTF; every other option passes
                        ' Missing.Value, so Word uses its defaults.
                        wordDocument = wordApplication.Documents.Open(rtfPath & "\\" & strFileName & ".rtf", [ReadOnly]:=Missing.Value, _
                                                                ConfirmConversions:=Missing.Value, AddToRecentFiles:=Missing.Value, PasswordDocument:=Missing.Value, _
                                                                PasswordTemplate:=Missing.Value, Revert:=Missing.Value, WritePasswordDocument:=Missing.Value, _
                                                                WritePasswordTemplate:=Missing.Value, Format:=Microsoft.Office.Interop.Word.WdOpenFormat.wdOpenFormatRTF, _
                                                                Encoding:=Missing.Value, Visible:=Missing.Value, OpenAndRepair:=Missing.Value, DocumentDirection:=Missing.Value, _
                                                                NoEncodingDialog:=Missing.Value)


                        ' Filtered HTML makes Word write the page without its Office-specific
                        ' markup, which leaves simpler tags for the cleanup below.
                        wordDocument.SaveAs(htmlpath & "\\" & strFileName & ".html", FileFormat:=Microsoft.Office.Interop.Word.WdSaveFormat.wdFormatFilteredHTML, AddBiDiMarks:=True)

                        isConvert = True

                    Catch ex As Exception
                        ' The failure is rethrown to the outer Catch, which logs it; Finally still
                        ' closes the document, and Word itself is quit later.
                        Throw
                    Finally
                        'Close the opened Word document, but leave the Word application open.
                        If wordDocument IsNot Nothing Then wordDocument.Close()

                    End Try
                End If

                'replace element and tag as per requirement using html agility
                If isConvert = True Then

                    ' The saved HTML is parsed again and only the body is used. Direct div
                    ' children are processed: their child nodes go through RemoveAttributes, and
                    ' the empty paragraph pattern Word emits is removed.
                    Dim doc As New HtmlDocument()
                    doc.Load(htmlpath & "\\" & strFileName & ".html")

                    Dim xBodyNode As HtmlAgilityPack.HtmlNode = doc.DocumentNode.SelectSingleNode("/html/body")

                    Dim body As String = ""

                    For k As Integer = 0 To xBodyNode.ChildNodes.Count - 1
                        If xBodyNode.ChildNodes(k).Name = "div" Then

                            If xBodyNode.ChildNodes(k).HasChildNodes Then
                                RemoveAttributes(xBodyNode.ChildNodes(k).ChildNodes)

                            End If

                            Dim divHtml As String = xBodyNode.ChildNodes(k).InnerHtml.Replace("<p><span>&nbsp;</span></p>", "")
                            body = body & divHtml

                            ' The field is overwritten after each div with the text gathered so
                            ' far, so it ends up holding the content of all divs in order; for
                            ' example, divs "A" and "B" leave "AB".
                            If i = 0 Then
                                question.HtmlQuestion = body

                            ElseIf i = 1 Then
                                question.HtmlAnswer1 = body

                            ElseIf i = 2 Then
                                question.HtmlAnswer2 = body

                            ElseIf i = 3 Then
                                question.HtmlAnswer3 = body

                            ElseIf i = 4 Then
                                question.HtmlAnswer4 = body

                            ElseIf i = 5 Then
                                question.HtmlAnswer5 = body

                            Else

                            End If

                            If i = 6 AndAlso chkisCDQ.Checked Then
                                question.parahtmlFormat = body
                            End If
                            ' body gathers the HTML of every div of the body.

                        End If
                    Next

                End If
            Next

            ' The answer HTML is copied into locals before the answer fields on objnew are
            ' blanked. UpdateQuestion therefore sends the question without answers, and the
            ' answers follow one by one below.
            Dim objQuestionContent As New VelriNix.QuestionContent
            Dim ws As New VelriNix.WebService_Pagination
            ws.Timeout = 2000000

            Dim objnew As VelriNix.QuestionENT = question
            Dim html1 As String = question.HtmlAnswer1
            Dim html2 As String = question.HtmlAnswer2
            Dim html3 As String = question.HtmlAnswer3
            Dim html4 As String = question.HtmlAnswer4
            Dim html5 As String = question.HtmlAnswer5

            objnew.Answer1 = ""
            objnew.Answer2 = ""
            objnew.Answer3 = ""
            objnew.Answer4 = ""
            objnew.Answer5 = ""

            objnew.HtmlAnswer1 = ""
            objnew.HtmlAnswer2 = ""
            objnew.HtmlAnswer3 = ""
            objnew.HtmlAnswer4 = ""
            objnew.HtmlAnswer5 = ""
            ' A result greater than 0 is the only thing that decides the success message; the
            ' content calls below are not checked.
            Dim res As Integer = ws.UpdateQuestion(objnew, collegeStreamID, key)

            'update html format question content for answer1 start
            objQuestionContent.Section = question.Section
            ' The same content object is reused for each answer, changing only the RTF, the HTML
            ' and ContentType, which matches the answer number 1 to 5.
            objQuestionContent.TopicID = question.TopicID
            objQuestionContent.SubjectID = question.SubjectID

            objQuestionContent.QuestionUniqueID = question.QuestionUniqueID
            Dim wsContent As New VelriNix.WebService_Pagination

            objQuestionContent.RTFContent = rtfAnswer1.Rtf
            objQuestionContent.HtmlContent = html1
            objQuestionContent.ContentType = 1

            wsContent.UpdateHtmlContent(objQuestionContent, collegeStreamID, key)
            '''''''end

            'update html format question content for answer2 start
            objQuestionContent.RTFContent = rtfAnswer2.Rtf
            objQuestionContent.HtmlContent = html2
            objQuestionContent.ContentType = 2

            wsContent.UpdateHtmlContent(objQuestionContent, collegeStreamID, key)
            ''''''''''''''''end

            'update html format question content for answer3 start
            objQuestionContent.RTFContent = rtfAnswer3.Rtf
            objQuestionContent.HtmlContent = html3
            objQuestionContent.ContentType = 3

            wsContent.UpdateHtmlContent(objQuestionContent, collegeStreamID, key)
            ''''''''''''''''end

            'update html format question content for answer4 start
            objQuestionContent.RTFContent = rtfAnswer4.Rtf
            objQuestionContent.HtmlContent = html4
            objQuestionContent.ContentType = 4

            wsContent.UpdateHtmlContent(objQuestionContent, collegeStreamID, key)
            ''''''''''''''''end
            If chkIsFifth.Checked = True Then
                'update html format question content for answer5 start
                objQuestionContent.RTFContent = rtfAnswer5.Rtf
                objQuestionContent.HtmlContent = html5
                objQuestionContent.ContentType = 5

                ' The fifth answer is sent only when the fifth option is enabled, the same rule
                ' used when Answer5 was filled.
                wsContent.UpdateHtmlContent(objQuestionContent, collegeStreamID, key)
                ''''''''''''''''end

            End If
            If res > 0 Then

                ' This string goes back to the caller through WaitWindow as the update's outcome.
                e.Result = "Question updated successfully"

            Else

                e.Result = "Error occured"

            End If

        Catch ex As Exception
            ' The error is logged with the method name and swallowed, so no status string is set
            ' on this path.
            Dim ws As New VelriNix.WebService_Pagination
            ws.InsertTAAppError(Me.Name, ex.Message, userID, "UpdateQuestion", collegeStreamID)
        Finally
            ' Word is quit on every exit, and then all three working folders are deleted, so the
            ' files from this run do not remain.
            wordApplication.Quit(Missing.Value, Missing.Value, Missing.Value)


            DeleteDirectory(rtfPath)
            DeleteDirectory(imagepath)
            DeleteDirectory(htmlpath)

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the current topic's table in dsFillterQuestions from dsQuestions, applying the
    ''' radio filter and the marks filter. It then sets the count labels and navigation buttons for
    ''' the first row.
    ''' </summary>
    Public Sub GetFillterQuestionData()
        Try
            If dsFillterQuestions IsNot Nothing And dsQuestions IsNot Nothing AndAlso dsQuestions.Tables.Count > 0 _
                        AndAlso dsQuestions.Tables(cmbTopic.Text) IsNot Nothing Then

                Dim dtFilter As DataTable
                Dim dt As DataTable = dsQuestions.Tables(cmbTopic.Text)
                ' The old table is removed first because a DataSet cannot hold two tables with the
                ' same name.
                If dsFillterQuestions.Tables.Contains(cmbTopic.Text) Then dsFillterQuestions.Tables.Remove(cmbTopic.Text)
                Dim strNumeric As String = ""
                ' The marks suffix is appended to the radio filters: "one" gives " AND Marks=1",
                ' "two" gives " AND Marks=2", and anything else gives nothing. Demo with "two"
                ' therefore selects "IsDemo=1 AND Marks=2".
                If cmbMarkTypes.Text.ToLower = "one" Then
                    strNumeric = " AND Marks=1"

                ElseIf cmbMarkTypes.Text.ToLower = "two" Then
                    strNumeric = " AND Marks=2"

                End If

                ' With All selected, marks index 0 copies every row with Copy. Otherwise Clone
                ' gives only the schema, and the rows matching the chosen marks are imported.
                If rdbAll.Checked = True Then
                    If cmbMarkTypes.SelectedIndex = 0 Then
                        dtFilter = dt.Copy
                    Else
                        dtFilter = dt.Clone
                        Dim dr() As DataRow
                        If cmbMarkTypes.Text.ToLower = "one" Then
                            dr = dt.Select("Marks=1")

                        ElseIf cmbMarkTypes.Text.ToLower = "two" Then
                            dr = dt.Select("Marks=2")

                        End If
                        For Each row As DataRow In dr
                            dtFilter.ImportRow(row)

                        Next


                    End If

                Else
                    ' The other filters start from an empty clone and import only the rows whose
                    ' flag matches, combined with the marks suffix.
                    dtFilter = dt.Clone

                    Dim dr() As DataRow
                    If rdbDemo.Checked = True Then
                        dr = dt.Select("IsDemo=1" & strNumeric)
                    ElseIf rdbNumeric.Checked = True Then
                        dr = dt.Select("IsNum=1" & strNumeric)
                    ElseIf rdbEnable.Checked = True Then
                        dr = dt.Select("IsEnable=1" & strNumeric)
                    ElseIf rdbNotEnabled.Checked = True Then
                        dr = dt.Select("IsEnable=0" & strNumeric)
                    End If


                    For Each row As DataRow In dr
                        dtFilter.ImportRow(row)
                    Next

                End If

                ' The table is named after the topic text so that every lookup by cmbTopic.Text
                ' finds it.
                dtFilter.TableName = cmbTopic.Text

                ' The table is added only when rows matched, so an empty result leaves no table
                ' for this topic. The labels show the total count and the first row's rowNo.
                If dtFilter.Rows.Count > 0 Then
                    dsFillterQuestions.Tables.Add(dtFilter)
                    lblQuestionTotalCount.Text = dtFilter.Rows.Count
                    lblQuestionCount.Text = dtFilter.Rows(0)("rowNo").ToString()

                    ' With a single row every navigation button is off. Otherwise the list starts
                    ' at the first row, so only Next and Last are on.
                    If dtFilter.Rows.Count = 1 Then
                        btnFirst.Enabled = False
                        btnPrevious.Enabled = False
                        btnLast.Enabled = False
                        btnNext.Enabled = False

                    Else
                        btnFirst.Enabled = False
                        btnPrevious.Enabled = False
                        btnLast.Enabled = True
                        btnNext.Enabled = True

                    End If

                Else
                    ' When nothing matched, the fields are cleared and the explanation, remove and
                    ' navigation buttons are disabled.
                    ClearFields()
                    btnExplanation.Enabled = False
                    btnRemove.Enabled = False
                    DisableNavigationButtons()
                    lblQuestionCount.Text = "0"

                End If

                ' questionIndex is reset so the Mod 10 lookups start at the first row of the rebuilt
                ' table.
                questionIndex = 0

            End If

        Catch ex As Exception
            ' The error is logged under "GetFilterQuestionData" and rethrown to the caller.
            Dim ws As New VelriNix.WebService_Pagination
            ws.InsertTAAppError(Me.Name, ex.Message, userID, "GetFilterQuestionData", collegeStreamID)

            Throw

        End Try

    End Sub

End Class   'frmQuestion
