' Adds and saves questions on the question form. The Add New button clears the editor, unlocks it
' and numbers the new question; the Save button checks the fields and then inserts or updates
' according to Save's caption. Both handlers share paging state with the rest of the class:
' questionIndex is the absolute 0-based position, rows of the loaded topic table are addressed
' with questionIndex Mod 10, and GTQuesCount is the running total. Inserts and updates run through
' WaitWindow.Show, and the exact message string they return decides whether the form switches to
' its saved state.
Imports System.Threading.Thread
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports System.Drawing.Printing
Imports DradeTro.VelriNix.WebService_Pagination
Imports DradeTro.VelriNix
Partial Public Class frmQuestion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the four navigation buttons from questionIndex and the total-count label. First and
    ''' Previous turn on past position 0 and are turned off again at every multiple of ten, e.g.
    ''' questionIndex 10 or 20; at position 0 they keep whatever state they already had.
    ''' </summary>
    Private Sub EnableNavigationButtons()
        If questionIndex > 0 Then
            btnFirst.Enabled = True
            btnPrevious.Enabled = True
        End If
        If questionIndex >= 10 Then
            If questionIndex Mod 10 = 0 Then
                btnFirst.Enabled = False
                btnPrevious.Enabled = False
            End If
        End If
        ' Next and Last need a loaded table for the current topic with at least two rows; with no
        ' dataset or a single row, both are disabled.
        If dsFillterQuestions IsNot Nothing AndAlso dsFillterQuestions.Tables(cmbTopic.Text).Rows.Count - 1 > 0 Then
            ' The label must hold a number, or CDbl throws. Next and Last are disabled at the last
            ' 0-based position, e.g. questionIndex 25 of 26.
            If questionIndex = CDbl(lblQuestionTotalCount.Text) - 1 Then
                btnNext.Enabled = False
                btnLast.Enabled = False
            Else
                btnNext.Enabled = True
                btnLast.Enabled = True
            End If
        Else
            btnNext.Enabled = False
            btnLast.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Blanks the question, the five options, the numeric answer and its bounds, and the two author
    ''' links, and unticks the numeric and fifth-option boxes.
    ''' </summary>
    Private Sub ClearFields()
        Try
            rtfQuestion.Text = String.Empty
            rtfAnswer1.Text = String.Empty
            rtfAnswer2.Text = String.Empty
            rtfAnswer3.Text = String.Empty
            rtfAnswer4.Text = String.Empty
            rtfAnswer5.Text = String.Empty
            lnkAddedBy.Text = String.Empty
            lnkEnabledBy.Text = String.Empty
            lnkAddedBy.Enabled = False
            lnkEnabledBy.Enabled = False
            chkIsNumeric.Checked = False
            chkIsFifth.Checked = False
            txtNumericAnswer.Text = ""
            txtNumericAnswerLower.Text = ""
            txtNumericAnswerUpper.Text = ""
        Catch ex As Exception
            ' Any failure here is logged through InsertTAAppError, tagged with the form name and
            ' this method's name, before the generic message is shown.
            Dim obj_Webservice As New VelriNix.WebService_Pagination
            obj_Webservice.InsertTAAppError(Me.Name, ex.Message, userID, "ClearFields", collegeStreamID)
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub
    ''' <summary>
    ''' Unchecks all five answer buttons. The selected answer itself is tracked separately in
    ''' optgrpAnswer.Mytext, which callers reset on their own.
    ''' </summary>
    Private Sub UncheckedAllRadioButtons()
        rdbD.Checked = False
        rdbC.Checked = False
        rdbB.Checked = False
        rdbA.Checked = False
        rdbE.Checked = False
    End Sub
    ''' <summary>
    ''' Puts the form into add mode. It clears the editor, unlocks editing, disables navigation, and
    ''' sets Save's caption to "Save" so that btnSave_Click takes the insert branch. It then sets
    ''' the number shown for the new question and the indexes that go with it.
    ''' </summary>
    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        Try
            ' Cross-thread checks are off only while this handler runs; Finally turns them back on
            ' on every exit path.
            Control.CheckForIllegalCrossThreadCalls = False
            ClearFields()
            ' A Mytext of 0 means no answer is chosen, and btnSave_Click refuses an option
            ' question while it stays 0.
            optgrpAnswer.Mytext = 0
            UncheckedAllRadioButtons()
            DisableReadOnlyTextboxes()
            DisableNavigationButtons()
            RadioButtonEnable()
            rtfParagraph.ReadOnly = True
            ' For a paragraph question with paragraph text, paraID comes from txt_ParaID, and a
            ' blank box gives 0. Non-numeric text makes CInt throw into the general catch.
            If chkisCDQ.Checked = True And rtfParagraph.Text.Trim() <> "" Then
                If txt_ParaID.Text.Trim = "" Then
                    paraID = 0
                Else
                    paraID = CInt(txt_ParaID.Text)
                End If
            End If
            If chkIsFifth.Checked = True Then
                rtfAnswer5.ReadOnly = False
            End If
            ' Keeps the number that was shown before this handler replaces it below.
            previousQuestionNo = CInt(lblQuestionCount.Text)
            optgrpAnswer.Enabled = True
            btnAddNew.Enabled = False
            btnSave.Text = "Save"
            btnSave.Enabled = True
            btnRemove.Enabled = False
            btnExplanation.Enabled = False
            btnEdit.Enabled = False
            ' With no dataset, or a dataset with no tables, the else branch starts counting from
            ' zero: both labels read "0" and both indexes are 0.
            If dsFillterQuestions IsNot Nothing AndAlso dsFillterQuestions.Tables.Count > 0 Then
                If GTQuesCount <= 10 Then
                    ' A topic of at most ten questions is loaded whole, so the new number is one
                    ' past the rows already loaded.
                    lblQuestionCount.Text = dsFillterQuestions.Tables(cmbTopic.Text).Rows.Count + 1
                Else

                    ' Past ten questions, numbering follows the running total. questionIndex
                    ' becomes the new 0-based index, e.g. GTQuesCount 25 gives label 26 and
                    ' questionIndex 25.
                    lblQuestionCount.Text = GTQuesCount + 1
                    questionIndex = CDbl(lblQuestionCount.Text) - 1
                End If
                ' Both branches copy questionIndex, and a negative questionIndex leaves
                ' savedQuestionIndex unchanged.
                If questionIndex > 0 Then
                    savedQuestionIndex = questionIndex
                ElseIf questionIndex = 0 Then
                    savedQuestionIndex = questionIndex
                End If
                btnSave.Enabled = True
            Else
                lblQuestionCount.Text = "0"
                lblQuestionTotalCount.Text = "0"
                questionIndex = 0
                savedQuestionIndex = questionIndex
            End If
        Catch ex As Net.WebException
            ' Web and timeout failures only show a message. Only the general catch below also logs
            ' the error.
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim obj_Webservice As New VelriNix.WebService_Pagination
            obj_Webservice.InsertTAAppError(Me.Name, ex.Message, userID, "btnAddNew_Click", collegeStreamID)
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    ''' <summary>
    ''' Checks the input in this order: question text, then either the numeric answer or options A
    ''' to D, E when enabled, and a chosen answer, then the paragraph. Each failure shows a message
    ''' and exits before any service call. If Save's caption is "save" in any letter case, it
    ''' inserts; any other caption updates the current row.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Len counts spaces, so a question made only of whitespace passes this check. The
            ' numeric answer below is trimmed first.
            If Len(rtfQuestion.Text) = 0 Then
                MsgBox("Please enter Question", MsgBoxStyle.Information, GetMessageTitle)
                Exit Sub
            Else
                ' A numeric question skips every option check and the answer-choice check. Only
                ' txtNumericAnswer must be non-blank, and the lower and upper bounds are not
                ' checked here.
                If chkIsNumeric.Checked = True Then
                    If txtNumericAnswer.Text.Trim = String.Empty Then
                        MsgBox("Please enter numeric answer for the Question", MsgBoxStyle.Information, GetMessageTitle)
                        Exit Sub
                    End If
                Else
                    If Len(rtfAnswer1.Text) = 0 Then
                        MsgBox("Please enter option A for the Question", MsgBoxStyle.Information, GetMessageTitle)
                        Exit Sub
                    Else
                        If Len(rtfAnswer2.Text) = 0 Then
                            MsgBox("Please enter option B for the Question", MsgBoxStyle.Information, GetMessageTitle)
                            Exit Sub
                        Else
                            If Len(rtfAnswer3.Text) = 0 Then
                                MsgBox("Please enter option C for the Question", MsgBoxStyle.Information, GetMessageTitle)
                                Exit Sub
                            Else
                                If Len(rtfAnswer4.Text) = 0 Then
                                    MsgBox("Please enter option D for the Question", MsgBoxStyle.Information, GetMessageTitle)
                                    Exit Sub
                                Else
                                    If chkIsFifth.Checked = True Then
                                        If Len(rtfAnswer5.Text) = 0 Then
                                            MsgBox("Please enter option E for the Question", MsgBoxStyle.Information, GetMessageTitle)
                                            Exit Sub
                                        End If
                                    End If

                                    If optgrpAnswer.Mytext = 0 Then
                                        MsgBox("Please Select Right Answer Option", MsgBoxStyle.Information, GetMessageTitle)
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' A paragraph question must have paragraph text whatever its answer type.
            If chkisCDQ.Checked = True Then
                If rtfParagraph.Text.Trim = String.Empty Then
                    MsgBox("Please enter paragraph for the Question", MsgBoxStyle.Information, GetMessageTitle)
                    Exit Sub
                End If
            End If
            Control.CheckForIllegalCrossThreadCalls = False
            If btnSave.Text.ToLower = "save" Then
                ' WaitWindow.Show runs InsertQuestion and returns its result. Success is decided
                ' by matching the text exactly, so the string here must stay identical to what
                ' InsertQuestion returns.
                Dim result As Object = WaitWindow.Show(AddressOf InsertQuestion)
                MsgBox(result.ToString(), MsgBoxStyle.Information, GetMessageTitle)
                If result.ToString() = "New Question Added Successfully" Then
                    ' questionIndex takes the old total before the increment, so it points at the new
                    ' question, e.g. 25 existing questions give questionIndex 25 and a total of 26.
                    questionIndex = GTQuesCount
                    GTQuesCount = GTQuesCount + 1
                    lblQuestionTotalCount.Text = CStr(GTQuesCount)
                    ' After an insert, Save is disabled until Add New or another path enables it
                    ' again. Explanation, Remove, Add New and Edit become available for the new
                    ' question.
                    btnSave.Enabled = False
                    btnExplanation.Enabled = True
                    btnRemove.Enabled = True
                    btnAddNew.Enabled = True
                    btnEdit.Enabled = True
                    RadioButtonDisable()
                    ' The explanation dialog opens modally for the new question. It uses the
                    ' selected subject and topic values and the qid, questionUniqueID and section
                    ' fields. CInt throws if either combo has no usable selected value.
                    Dim frmExplanation As New frmExplanation
                    frmExplanation.StartPosition = FormStartPosition.CenterScreen
                    frmExplanation.Text = "Explanation"
                    frmExplanation.sid = CInt(cmbSubject.SelectedValue.ToString())
                    frmExplanation.tid = CInt(cmbTopic.SelectedValue.ToString())
                    frmExplanation.qid = qid
                    frmExplanation.questionUniqueID = questionUniqueID
                    frmExplanation.section = section
                    frmExplanation.btnUpdate.Text = "Save"
                    frmExplanation.btnUpdate.Enabled = True
                    frmExplanation.StartPosition = FormStartPosition.CenterParent
                    frmExplanation.ShowDialog()
                    ' ShowDialog blocks, so navigation is refreshed only after the explanation
                    ' dialog closes.
                    EnableNavigationButtons()
                End If
            Else

                ' Rows(questionIndex Mod 10) maps the absolute 0-based position to a row of the loaded
                ' table, e.g. questionIndex 23 reads row 3. A counter of 1 blocks every user type above
                ' 0 except 19.
                If dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("counter").ToString = 1 And userTypeID > 0 And userTypeID <> 19 Then
                    MsgBox("You do not have permission to remove this question", MsgBoxStyle.Information, GetMessageTitle)
                    Exit Sub
                End If
                Dim uid As Long
                ' A DBNull owner in the current row is treated as user 0.
                If Not IsDBNull(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("UserID")) Then
                    uid = Convert.ToInt64(dsFillterQuestions.Tables(cmbTopic.Text).Rows(questionIndex Mod 10)("UserID"))
                Else
                    uid = 0
                End If
                ' An update is allowed when the row's owner or pGroupOwnerID equals
                ' originalUserID, or when userTypeID is 0 or 19. VB's Or evaluates all four
                ' comparisons, which is harmless here because none has side effects.
                If uid = originalUserID Or pGroupOwnerID = originalUserID Or userTypeID = 0 Or userTypeID = 19 Then
                    ' This follows the same pattern as the insert: UpdateQuestion runs under
                    ' WaitWindow and is judged by an exact match on its returned text.
                    Dim result As Object = WaitWindow.Show(AddressOf UpdateQuestion)
                    MsgBox(result.ToString(), MsgBoxStyle.Information, GetMessageTitle)
                    If result.ToString() = "Question updated successfully" Then
                        ' savedQuestionIndex is the row within the loaded table. Below ten it equals
                        ' questionIndex.
                        If questionIndex < 10 Then
                            savedQuestionIndex = questionIndex
                        Else
                            savedQuestionIndex = questionIndex Mod 10
                        End If
                        btnExplanation.Enabled = True
                        RadioButtonDisable()
                        EnableReadOnlyTextboxes()
                        EnableNavigationButtons()
                        btnEdit.Enabled = True
                        btnExplanation.Enabled = True
                        btnRemove.Enabled = True
                        btnSave.Enabled = False
                        btnAddNew.Enabled = True
                        ' The explanation handler is called directly with Save's own sender and
                        ' arguments. After it returns, FillUpdatedData refreshes the form, and the
                        ' caption goes back to "Save" last, so a later Save click inserts unless
                        ' something else changes the caption.
                        btnExplanation_Click(sender, e)
                        FillUpdatedData()
                        btnSave.Text = "Save"
                    End If
                Else
                    MsgBox("You do not have permission to update this question", MsgBoxStyle.Information, GetMessageTitle)
                End If

            End If
        Catch ex As Net.WebException
            ' The catches match those in btnAddNew_Click. Only the general one logs, tagged
            ' "btnSave_Click".
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim obj_Webservice As New VelriNix.WebService_Pagination
            obj_Webservice.InsertTAAppError(Me.Name, ex.Message, userID, "btnSave_Click", collegeStreamID)
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Finally
            ' Cross-thread checks come back on whether the save succeeded, was refused or failed.
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub
    ''' <summary>
    ''' Locks all five answer buttons together, so the chosen answer stays fixed after a successful
    ''' save.
    ''' </summary>
    Private Sub RadioButtonDisable()
        rdbA.Enabled = False
        rdbB.Enabled = False
        rdbC.Enabled = False
        rdbD.Enabled = False
        rdbE.Enabled = False
    End Sub
    ''' <summary>
    ''' Unlocks all five answer buttons together, including E even when the fifth option is not in
    ''' use.
    ''' </summary>
    Private Sub RadioButtonEnable()
        rdbA.Enabled = True
        rdbB.Enabled = True
        rdbC.Enabled = True
        rdbD.Enabled = True
        rdbE.Enabled = True
    End Sub
End Class
