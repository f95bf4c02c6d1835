' Adds and deletes questions for the form's selected subject and topic, running as wait-window
' work that hands a message back through e.Result. InsertQuestion builds a question entity from
' the form's controls and writes each rich-text part to a temporary RTF file. One Word instance
' converts each file to filtered HTML, and HtmlAgilityPack pulls the body divs out of it. The
' question is then sent to the web service, followed by each answer's content once the new ID is
' known. The stored question is fetched back and appended to dsQuestions and dsFillterQuestions
' under the table named by cmbTopic.Text, and questionIndex and savedQuestionIndex are moved.
' DeleteQuestion picks a row of dsFillterQuestions from questionIndex, deletes it on the service
' and then in both data sets; both methods log a failure through the service and rethrow it.
Imports System.IO
Imports Microsoft.Office.Interop
Imports HtmlAgilityPack

Partial Public Class frmQuestion
    Inherits System.Windows.Forms.Form

#Region "Insert Question"
    Private Sub InsertQuestion(sender As Object, e As WaitWindowEventArgs)
        ' One Word application serves every conversion in the loop below; it is created before the
        ' Try so that the Finally can call Quit on it whether the insert succeeds or fails.
        Dim wordapp As New Word.Application()
        Try
            ' Reset at the start; it is set from the insert result and again from the fetched
            ' row's jkuh, and if the insert returns no rows it is still 0 when the question is
            ' read back.
            Me.questionUniqueID = 0
            Dim counter As Integer
            ' Counter is 1 for user type 0 or 19 and 0 for any other user type.
            If common.userTypeID = 0 Or common.userTypeID = 19 Then
                counter = 1
            Else
                counter = 0
            End If
            ' rtfPath, imagepath and htmlpath are form fields; each folder sits under the
            ' application directory, is created when missing and is passed to
            ' common.DeleteDirectory in the Finally.
            rtfPath = My.Application.Info.DirectoryPath & "\\" & "Rtf"
            If Not Directory.Exists(rtfPath) Then
                Directory.CreateDirectory(rtfPath)
            End If
            ' The image folder is kept per college stream, using its short name as the last
            ' folder.
            imagepath = My.Application.Info.DirectoryPath & "\\" & "Images" & "\\" & common.collegeStreamShortName
            If Not Directory.Exists(imagepath) Then
                Directory.CreateDirectory(imagepath)
            End If
            htmlpath = My.Application.Info.DirectoryPath & "\\" & "HTML"
            If Not Directory.Exists(htmlpath) Then
                Directory.CreateDirectory(htmlpath)
            End If
            Dim objQuestionENT As New VelriNix.QuestionENT
            Dim objQuestionContent As New VelriNix.QuestionContent
            ' The question is linked to a single event activity group, common.pgroupID, which is
            ' also set as its GroupID.
            Dim objEventActivityGroupENTs As New List(Of VelriNix.EventActivityGroupENT)
            Dim objEventActivityGroupENT As New VelriNix.EventActivityGroupENT
            objEventActivityGroupENT.GroupID = common.pgroupID
            objEventActivityGroupENTs.Add(objEventActivityGroupENT)
            objQuestionENT.ListEventActivityGroups = objEventActivityGroupENTs.ToArray
            objQuestionENT.Section = Me.section
            objQuestionENT.GroupID = common.pgroupID
            objQuestionENT.SubjectID = cmbSubject.SelectedValue
            objQuestionENT.TopicID = cmbTopic.SelectedValue
            objQuestionENT.CollegeID = common.collegeID
            objQuestionENT.StreamID = common.collegeStreamID
            objQuestionENT.Counter = counter
            objQuestionENT.UserID = common.userID
            objQuestionENT.IsDemo = chkIsDemo.Checked
            objQuestionENT.IsEnable = chkIsEnable.Checked
            objQuestionENT.IsNumeric = chkIsNumeric.Checked
            ' The question and answers carry raw RTF at this point; the HTML is added only after
            ' the conversion loop.
            objQuestionENT.Question = rtfQuestion.Rtf
            objQuestionENT.Answer1 = rtfAnswer1.Rtf
            objQuestionENT.Answer2 = rtfAnswer2.Rtf
            objQuestionENT.Answer3 = rtfAnswer3.Rtf
            objQuestionENT.Answer4 = rtfAnswer4.Rtf
            ' Answer5 and isE both follow chkIsFifth: a checked box sends the fifth answer's RTF
            ' with isE True, otherwise an empty string with isE False.
            If chkIsFifth.Checked = True Then
                objQuestionENT.Answer5 = rtfAnswer5.Rtf

            Else
                objQuestionENT.Answer5 = ""

            End If
            If chkIsFifth.Checked = True Then
                objQuestionENT.isE = True
            Else
                objQuestionENT.isE = False
            End If
            ' For a CDQ question ParaID is set only when its text box is not empty, while the
            ' paragraph RTF is always sent; when chkisCDQ is clear neither field is set.
            If chkisCDQ.Checked = True Then
                If txt_ParaID.Text <> "" Then
                    objQuestionENT.ParaID = txt_ParaID.Text

                End If
                objQuestionENT.ParaDetails = rtfParagraph.Rtf
                objQuestionENT.IsCDQ = True
            Else
                objQuestionENT.IsCDQ = False
            End If
            objQuestionENT.AnswerNumeric = txtNumericAnswer.Text.Trim
            ' A blank lower or upper numeric bound is sent as 0; any other trimmed text is
            ' assigned to the property as it stands.
            If txtNumericAnswerLower.Text.Trim = "" Then
                objQuestionENT.NumAnswerLower = 0
            Else
                objQuestionENT.NumAnswerLower = txtNumericAnswerLower.Text.Trim
            End If
            If txtNumericAnswerUpper.Text.Trim = "" Then
                objQuestionENT.NumAnswerUpper = 0
            Else
                objQuestionENT.NumAnswerUpper = txtNumericAnswerUpper.Text.Trim
            End If
            objQuestionENT.CorrectAnswerOption = optgrpAnswer.Mytext
            ' IsPublic is 2 only when the question is enabled and rdbOnlyForTest is checked; every
            ' other combination gives 1.
            If chkIsEnable.Checked Then
                If rdbOnlyForTest.Checked = True Then
                    objQuestionENT.IsPublic = 2
                Else
                    objQuestionENT.IsPublic = 1
                End If
            Else
                objQuestionENT.IsPublic = 1
            End If
            objQuestionENT.Mark = txtMarks.Text
            Dim fileNamePrefix As String = ""
            Dim content As String = ""
            Dim htmlQuestion As String = ""
            Dim html1 As String = ""
            Dim html2 As String = ""
            Dim html3 As String = ""
            Dim html4 As String = ""
            Dim html5 As String = ""
            Dim htmlParagraph As String = ""
            ' Seven passes over the rich-text parts: 0 is the question, 1 to 5 are the answers and
            ' 6 is the paragraph. When a part is skipped, content and fileNamePrefix keep the
            ' previous pass's values, so that part is converted again under a new name. Its HTML is
            ' then thrown away, because the assignment below checks the same flags.
            For iCnt As Integer = 0 To 6
                ' imgNo, a form field, is set back to 0 at the start of each pass.
                imgNo = 0
                ' Section 1 uses the Tech_ prefixes and any other section uses Apt_; only the Apt_
                ' branch checks chkIsFifth before taking the fifth answer.
                If section = 1 Then
                    If iCnt = 0 Then
                        content = rtfQuestion.Rtf
                        fileNamePrefix = "Tech_Q_"
                    ElseIf iCnt = 1 Then
                        content = rtfAnswer1.Rtf
                        fileNamePrefix = "Tech_A1_"
                    ElseIf iCnt = 2 Then
                        content = rtfAnswer2.Rtf
                        fileNamePrefix = "Tech_A2_"
                    ElseIf iCnt = 3 Then
                        content = rtfAnswer3.Rtf
                        fileNamePrefix = "Tech_A3_"
                    ElseIf iCnt = 4 Then
                        content = rtfAnswer4.Rtf
                        fileNamePrefix = "Tech_A4_"
                    ElseIf iCnt = 5 Then
                        content = rtfAnswer5.Rtf
                        fileNamePrefix = "Tech_A5_"
                    End If
                Else
                    If iCnt = 0 Then
                        content = rtfQuestion.Rtf
                        fileNamePrefix = "Apt_Q_"
                    ElseIf iCnt = 1 Then
                        content = rtfAnswer1.Rtf
                        fileNamePrefix = "Apt_A1_"
                    ElseIf iCnt = 2 Then
                        content = rtfAnswer2.Rtf
                        fileNamePrefix = "Apt_A2_"
                    ElseIf iCnt = 3 Then
                        content = rtfAnswer3.Rtf
                        fileNamePrefix = "Apt_A3_"
                    ElseIf iCnt = 4 Then
                        content = rtfAnswer4.Rtf
                        fileNamePrefix = "Apt_A4_"
                    ElseIf iCnt = 5 Then
                        If chkIsFifth.Checked Then

                            content = rtfAnswer5.Rtf
                            fileNamePrefix = "Apt_A5_"
                        End If
                    End If
                End If
                If iCnt = 6 Then
                    If chkisCDQ.Checked Then
                        content = rtfParagraph.Rtf
                        fileNamePrefix = "Paragraph_"
                    End If
                End If
                ' A new GUID makes every name unique. With fileNamePrefix "Tech_Q_", subject 3 and
                ' topic 7 the name is "Tech_Q__3_7_<guid>". So the File.Exists checks below find
                ' nothing and every part is written and converted.
                strFileName = fileNamePrefix & "_" & objQuestionENT.SubjectID & "_" & objQuestionENT.TopicID & "_" & Guid.NewGuid.ToString
                ' SaveRTFFileName writes the current part's RTF to the file that Word opens next.
                If Not File.Exists(rtfPath & "\\" & strFileName & ".rtf") Then
                    Me.SaveRTFFileName(content, rtfPath & "\\" & strFileName & ".rtf")
                End If
                ' dataExists is True only when the HTML file already exists or Word saved it. A
                ' failed conversion is thrown, so no question is saved without that part.
                Dim dataExists As Boolean = True
                If Not File.Exists(htmlpath & "\\" & strFileName & ".html") Then
                    dataExists = False
                End If

                If Not File.Exists(htmlpath & "\\" & strFileName & ".html") Then
                    Dim wordDocument As Object = Nothing
                    Try
                        ' Word opens the RTF and saves it as filtered HTML with AddBiDiMarks set
                        ' to True; an error here reaches the outer Catch, which logs and rethrows
                        ' it, while the Finally still quits Word and clears the folders.
                        wordDocument = wordapp.Documents.Open(rtfPath & "\\" & strFileName & ".rtf", Format:=Word.WdOpenFormat.wdOpenFormatRTF)
                        wordDocument.SaveAs(htmlpath & "\\" & strFileName & ".html", FileFormat:=Word.WdSaveFormat.wdFormatFilteredHTML, AddBiDiMarks:=True)
                        dataExists = True


                    Catch ed As Exception
                        Throw
                    Finally
                        ' The opened document is closed in every case so it does not stay open in
                        ' the shared Word instance.
                        If wordDocument IsNot Nothing Then wordDocument.Close()
                    End Try
                End If
                If dataExists = True Then


                    ' The saved HTML is loaded back so that only the body's div content is kept
                    ' and the head Word writes is dropped.
                    Dim htmlDoc As New HtmlAgilityPack.HtmlDocument()
                    htmlDoc.Load(htmlpath & "\\" & strFileName & ".html")

                    Dim htmlDocNode As HtmlNode
                    htmlDocNode = htmlDoc.DocumentNode.SelectSingleNode("/html/body")
                    Dim sb As String = ""

                    Dim cnt As Integer
                    ' Only div children of the body are used; text and other nodes fall into the
                    ' empty Else.
                    For cnt = 0 To htmlDocNode.ChildNodes.Count - 1
                        If htmlDocNode.ChildNodes.Item(cnt).Name = "div" Then
                            If htmlDocNode.ChildNodes.Item(cnt).HasChildNodes Then
                                ' RemoveAttributes receives the div's children before their HTML
                                ' is read, so whatever it strips is absent from the stored HTML.
                                RemoveAttributes(htmlDocNode.ChildNodes.Item(cnt).ChildNodes)
                            End If

                            ' sb gathers the HTML of every div of the body. Empty paragraphs of
                            ' the form <p><span>&nbsp;</span></p> are removed first.
                            sb = sb & htmlDocNode.ChildNodes.Item(cnt).InnerHtml.Replace("<p><span>&nbsp;</span></p>", "")
                            ' The part's variable is overwritten after each div with the growing
                            ' sb, so it ends up holding all divs joined; for two divs A and B,
                            ' htmlQuestion is first A and then A followed by B.
                            If iCnt = 0 Then
                                htmlQuestion = sb
                            ElseIf iCnt = 1 Then
                                html1 = sb
                            ElseIf iCnt = 2 Then
                                html2 = sb
                            ElseIf iCnt = 3 Then
                                html3 = sb
                            ElseIf iCnt = 4 Then
                                html4 = sb
                            ElseIf iCnt = 5 Then
                                If chkIsFifth.Checked Then

                                    html5 = sb
                                End If
                            End If
                            If iCnt = 6 Then
                                If chkisCDQ.Checked Then
                                    htmlParagraph = sb
                                End If
                            End If
                        Else
                        End If
                    Next


                End If
            Next
            ' Only the question and paragraph HTML go with the insert; the answer HTML is sent
            ' afterwards through UpdateHtmlContent under the new ID.
            objQuestionENT.HtmlQuestion = htmlQuestion
            objQuestionENT.parahtmlFormat = htmlParagraph
            'add for data integrity
            objQuestionENT.Answer1 = ""
            objQuestionENT.Answer2 = ""
            objQuestionENT.Answer3 = ""
            objQuestionENT.Answer4 = ""
            objQuestionENT.Answer5 = ""
            Dim ws As VelriNix.WebService_Pagination = New VelriNix.WebService_Pagination()
            ws.Timeout = 2000000
            ' The first row of the returned table supplies QuestionUniqueID; a missing or empty
            ' table skips every answer upload.
            Dim dt As DataTable = ws.InsertQuestionV2(objQuestionENT, common.collegeStreamID, common.key, common.userTypeID)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                questionUniqueID = CType(dt.Rows(0)("QuestionUniqueID"), Long)
                objQuestionContent.Section = objQuestionENT.Section
                objQuestionContent.TopicID = objQuestionENT.TopicID
                objQuestionContent.SubjectID = objQuestionENT.SubjectID
                objQuestionContent.QuestionUniqueID = Me.questionUniqueID
                ' One content object is reused for all answers, changing only RTFContent,
                ' HtmlContent and ContentType, with ContentType 1 to 5 matching answers 1 to 5;
                ' the fifth is sent only when chkIsFifth is checked.
                Dim wsContent As New VelriNix.WebService_Pagination()
                objQuestionContent.RTFContent = rtfAnswer1.Rtf
                objQuestionContent.HtmlContent = html1
                objQuestionContent.ContentType = 1
                wsContent.UpdateHtmlContent(objQuestionContent, common.collegeStreamID, "")
                objQuestionContent.RTFContent = rtfAnswer2.Rtf
                objQuestionContent.HtmlContent = html2
                objQuestionContent.ContentType = 2
                wsContent.UpdateHtmlContent(objQuestionContent, common.collegeStreamID, "")
                objQuestionContent.RTFContent = rtfAnswer3.Rtf
                objQuestionContent.HtmlContent = html3
                objQuestionContent.ContentType = 3
                wsContent.UpdateHtmlContent(objQuestionContent, common.collegeStreamID, "")
                objQuestionContent.RTFContent = rtfAnswer4.Rtf
                objQuestionContent.HtmlContent = html4
                objQuestionContent.ContentType = 4
                wsContent.UpdateHtmlContent(objQuestionContent, common.collegeStreamID, "")
                If chkIsFifth.Checked Then
                    objQuestionContent.RTFContent = rtfAnswer5.Rtf
                    objQuestionContent.HtmlContent = html5
                    objQuestionContent.ContentType = 5
                    wsContent.UpdateHtmlContent(objQuestionContent, common.collegeStreamID, "")
                End If

            End If

            ' The question is read back from the service by subject, topic, questionUniqueID,
            ' section and stream, so the local tables get the row as stored.
            dt = ws.GetQuestionByID(objQuestionENT.SubjectID, objQuestionENT.TopicID, questionUniqueID, objQuestionENT.Section, common.collegeStreamID)
            ' Cross-thread checks are switched off while this worker touches form controls and
            ' data sets, and switched back on in the Finally.
            Control.CheckForIllegalCrossThreadCalls = False
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ' When neither data set has a table yet, the fetched table is named after the
                ' topic and added to dsFillterQuestions, and a copy goes to dsQuestions, because a
                ' DataTable can belong to only one DataSet.
                If dsFillterQuestions.Tables.Count = 0 And dsQuestions.Tables.Count = 0 Then


                    dt.TableName = cmbTopic.Text
                    Dim dtclone As DataTable = dt.Copy

                    dsQuestions.Tables.Add(dtclone)
                    dsFillterQuestions.Tables.Add(dt)
                Else
                    ' Otherwise one new row is built for each data set, column by column, from the
                    ' fetched row; both tables must already exist under cmbTopic.Text and have
                    ' these columns.
                    Dim dr As DataRow = dsFillterQuestions.Tables(cmbTopic.Text).NewRow
                    Dim drqs As DataRow = dsQuestions.Tables(cmbTopic.Text).NewRow
                    drqs("SELECTED") = dt.Rows(0)("SELECTED")
                    dr("SELECTED") = dt.Rows(0)("SELECTED")
                    drqs("roduc") = dt.Rows(0)("roduc")
                    dr("roduc") = dt.Rows(0)("roduc")
                    drqs("erfo") = dt.Rows(0)("erfo")
                    dr("erfo") = dt.Rows(0)("erfo")
                    drqs("grasi") = dt.Rows(0)("grasi")
                    dr("grasi") = dt.Rows(0)("grasi")
                    drqs("hereo") = dt.Rows(0)("hereo")
                    dr("hereo") = dt.Rows(0)("hereo")
                    drqs("misu") = dt.Rows(0)("misu")
                    dr("misu") = dt.Rows(0)("misu")
                    drqs("jkuh") = dt.Rows(0)("jkuh")
                    dr("jkuh") = dt.Rows(0)("jkuh")
                    drqs("counter") = dt.Rows(0)("counter")
                    dr("counter") = dt.Rows(0)("counter")
                    drqs("UserID") = dt.Rows(0)("UserID")
                    dr("UserID") = dt.Rows(0)("UserID")
                    drqs("IsDemo") = dt.Rows(0)("IsDemo")
                    dr("IsDemo") = dt.Rows(0)("IsDemo")
                    drqs("IsEnable") = dt.Rows(0)("IsEnable")
                    dr("IsEnable") = dt.Rows(0)("IsEnable")
                    drqs("IsNum") = dt.Rows(0)("IsNum")
                    dr("IsNum") = dt.Rows(0)("IsNum")
                    drqs("CollegeID") = dt.Rows(0)("CollegeID")
                    dr("CollegeID") = dt.Rows(0)("CollegeID")
                    drqs("Answer1") = dt.Rows(0)("Answer1")
                    dr("Answer1") = dt.Rows(0)("Answer1")
                    drqs("Answer2") = dt.Rows(0)("Answer2")
                    dr("Answer2") = dt.Rows(0)("Answer2")
                    drqs("Answer3") = dt.Rows(0)("Answer3")
                    dr("Answer3") = dt.Rows(0)("Answer3")
                    drqs("Answer4") = dt.Rows(0)("Answer4")
                    dr("Answer4") = dt.Rows(0)("Answer4")
                    drqs("Answer5") = dt.Rows(0)("Answer5")
                    dr("Answer5") = dt.Rows(0)("Answer5")
                    drqs("IsE") = dt.Rows(0)("IsE")
                    dr("IsE") = dt.Rows(0)("IsE")
                    drqs("IsPara") = dt.Rows(0)("IsPara")
                    dr("IsPara") = dt.Rows(0)("IsPara")
                    drqs("ParaID") = dt.Rows(0)("ParaID")
                    dr("ParaID") = dt.Rows(0)("ParaID")
                    ' A DBNull paraDetails is stored as an empty string in both rows, while every
                    ' other column is copied as it comes.
                    drqs("paraDetails") = IIf(IsDBNull(dt.Rows(0)("paraDetails")) = True, "", dt.Rows(0)("paraDetails"))
                    dr("paraDetails") = IIf(IsDBNull(dt.Rows(0)("paraDetails")) = True, "", dt.Rows(0)("paraDetails"))
                    drqs("AnswerNumeric") = dt.Rows(0)("AnswerNumeric")
                    dr("AnswerNumeric") = dt.Rows(0)("AnswerNumeric")
                    drqs("NumAnswerLower") = dt.Rows(0)("NumAnswerLower")
                    dr("NumAnswerLower") = dt.Rows(0)("NumAnswerLower")
                    drqs("NumAnswerUpper") = dt.Rows(0)("NumAnswerUpper")
                    dr("NumAnswerUpper") = dt.Rows(0)("NumAnswerUpper")
                    drqs("Marks") = dt.Rows(0)("Marks")
                    dr("Marks") = dt.Rows(0)("Marks")
                    drqs("IsPublic") = dt.Rows(0)("IsPublic")
                    dr("IsPublic") = dt.Rows(0)("IsPublic")
                    txt_jkuh.Text = Convert.ToString(dt.Rows(0)("jkuh"))
                    dsFillterQuestions.Tables(cmbTopic.Text).Rows.Add(dr)
                    dsQuestions.Tables(cmbTopic.Text).Rows.Add(drqs)
                End If
                ' qid, questionUniqueID, subjectID and topicID are taken from the fetched row's
                ' roduc, jkuh, erfo and grasi columns, so these form fields refer to the new
                ' question.
                qid = dt.Rows(0)("roduc")
                Me.questionUniqueID = Convert.ToInt32(dt.Rows(0)("jkuh"))
                subjectID = Convert.ToInt32(dt.Rows(0)("erfo"))
                topicID = Convert.ToInt32(dt.Rows(0)("grasi"))
                ' questionIndex takes the previous savedQuestionIndex, then savedQuestionIndex becomes
                ' the index of the last filtered row. For example, 5 rows after the add gives
                ' savedQuestionIndex = 4.
                questionIndex = savedQuestionIndex
                savedQuestionIndex = dsFillterQuestions.Tables(cmbTopic.Text).Rows.Count - 1
                ' The success message is set only when the read-back returns a row; an empty
                ' read-back gives the error message even if the insert itself returned an ID.
                e.Result = "New Question Added Successfully"

            Else
                e.Result = "Error occured"
            End If

        Catch ex As Exception
            ' A new proxy is created for logging because ws from the Try is out of scope here; the
            ' error is logged under the method name InsertQuestion and then rethrown unchanged.
            Dim ws As VelriNix.WebService_Pagination = New VelriNix.WebService_Pagination
            ws.InsertTAAppError(Me.Name, ex.Message, common.userID, "InsertQuestion", common.collegeStreamID)
            Throw
        Finally
            ' Runs after success or failure: Word is quit first, then the three working folders
            ' are passed to common.DeleteDirectory, and cross-thread checks are turned back on.
            wordapp.Quit()
            common.DeleteDirectory(rtfPath)
            common.DeleteDirectory(imagepath)
            common.DeleteDirectory(htmlpath)
            Control.CheckForIllegalCrossThreadCalls = True
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Deletes the question at the row picked from questionIndex, first on the service and then in both
    ''' local data sets.
    ''' </summary>
    Private Sub DeleteQuestion(sender As Object, e As WaitWindowEventArgs)
        Try

            ' Maps questionIndex to a row index in the filtered table. For example, 7 gives 7, 10 gives
            ' 0 and 23 gives 3.
            Dim rowIndex As Long = questionIndex Mod 10
            Dim objQuestionENT As New VelriNix.QuestionENT
            ' QuestionUniqueID and QuestionNo come from the row's jkuh and roduc columns, the same
            ' columns InsertQuestion fills from the fetched row.
            objQuestionENT.QuestionUniqueID = Convert.ToInt32(dsFillterQuestions.Tables(cmbTopic.Text).Rows(rowIndex)("jkuh"))
            objQuestionENT.QuestionNo = Convert.ToInt32(dsFillterQuestions.Tables(cmbTopic.Text).Rows(rowIndex)("roduc"))
            objQuestionENT.SubjectID = cmbSubject.SelectedValue
            objQuestionENT.TopicID = cmbTopic.SelectedValue
            objQuestionENT.Section = section
            objQuestionENT.UpdatedBy = common.userID
            Dim ws As VelriNix.WebService_Pagination = New VelriNix.WebService_Pagination()
            ws.Timeout = 2000000
            ' The local data sets change only when the service reports success; on False both sets
            ' stay as they were and e.Result gets the error message.
            If ws.DeleteQuestion(objQuestionENT, common.collegeStreamID, common.key) Then
                e.Result = "Question Deleted Successfully"
                ' Delete marks each matching row in dsQuestions as Deleted, or drops it at once if
                ' it is still in the Added state, while the filtered row below is removed from its
                ' collection outright.
                If Not dsQuestions Is Nothing AndAlso dsQuestions.Tables.Count > 0 Then
                    Dim dr() As DataRow
                    ' This reads row rowIndex's jkuh before RemoveAt below drops that row, so the order
                    ' of these steps matters. Matching rows in dsQuestions are deleted through
                    ' DataRow.Delete.
                    dr = dsQuestions.Tables(cmbTopic.Text).Select("jkuh=" & dsFillterQuestions.Tables(cmbTopic.Text).Rows(rowIndex)("jkuh"))
                    Dim i As Integer
                    For i = 0 To dr.Length - 1
                        dr(i).Delete()
                    Next
                End If
                dsFillterQuestions.Tables(cmbTopic.Text).Rows.RemoveAt(rowIndex)
                ' questionIndex is lowered only when the deleted index was above 0.
                If rowIndex > 0 Then
                    ' For example, questionIndex 23 gives row 3 and becomes 22, while 10 gives row
                    ' 0 and stays 10.
                    questionIndex = questionIndex - 1
                End If
                ' savedQuestionIndex follows the adjusted questionIndex, and the next
                ' InsertQuestion copies it into questionIndex.
                savedQuestionIndex = questionIndex
                ' The count label is read as a number, lowered by one and written back as text.
                lblQuestionTotalCount.Text = CDbl(lblQuestionTotalCount.Text) - 1
            Else
                e.Result = "Error occured"
            End If

        Catch ex As Exception
            ' Logged the same way as in InsertQuestion but under the method name DeleteQuestion,
            ' then rethrown unchanged.
            Dim ws As VelriNix.WebService_Pagination = New VelriNix.WebService_Pagination
            ws.InsertTAAppError(Me.Name, ex.Message, common.userID, "DeleteQuestion", common.collegeStreamID)
            Throw
        End Try
    End Sub
End Class
