Imports System.IO
Imports HtmlAgilityPack
Imports System.Net
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Lets staff edit a question's explanation as RTF, converts it to HTML through Word, uploads
''' embedded images, and saves both forms through the web service.
''' </summary>
Public Class frmExplanation
    Public sid As Integer
    Public tid As Integer
    Public qid As Integer
    Public questionUniqueID As Integer
    Public section As Integer
    ''' <summary>
    ''' Set by UpdateExplanation inside WaitWindow and read by btnUpdate_Click once WaitWindow.Show
    ''' returns.
    ''' </summary>
    Dim isSuccess As Boolean = False
    Dim imagepath As String
    Dim htmlpath As String
    Dim rtfPath As String
    Dim strFileName As String
    ''' <summary>
    ''' Never reset in this form, so image numbers keep rising across saves made from the same
    ''' instance.
    ''' </summary>
    Dim imgNo As Integer = 0

#Region "KeyUp Event"
    Private Sub frmExplanation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If (common.userTypeID <> CommonVariables.UserType.Demo) And (common.userTypeID <> CommonVariables.UserType.Trial) Then
            If e.KeyCode = Keys.ControlKey And Keys.C Then

                Clipboard.Clear()
                Clipboard.SetText("Copyright(c) 2017-2018 BRIGHTWAVE LEARNING PVT. LTD. VelriNix is protected by copyright law. Unauthorized reproduction or distribution of it or any portion of it may result in Severe civil and criminal penalties and will be prosecuted to the maximum extent possible under law.")
            End If
            If e.KeyCode = Keys.Snapshot Then
                Clipboard.Clear()
                Clipboard.SetText("Copyright(c) 2017-2018 BRIGHTWAVE LEARNING PVT. LTD. VelriNix is protected by copyright law. Unauthorized reproduction or distribution of it or any portion of it may result in Severe civil and criminal penalties and will be prosecuted to the maximum extent possible under law.")

            End If
        End If
    End Sub
#End Region

#Region "Update Explanation to db"

    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            'Exit sub if No text 
            If rtfExplanation.Text.Trim = String.Empty Then
                MsgBox("Enter explanation.", MsgBoxStyle.Information, common.GetMessageTitle)
                rtfExplanation.Focus()
                Exit Sub
            End If

            isSuccess = False
            ' Lets UpdateExplanation read rtfExplanation while WaitWindow runs it; the check is
            ' turned back on in Finally.
            Control.CheckForIllegalCrossThreadCalls = False
            WaitWindow.Show(AddressOf UpdateExplanation)

            If isSuccess Then
                'When explanation is being updated for the frist time then Update button shows "Save" so for that case alert
                'message should be "Explanation saved successfully" else "Explanation updated successfully"
                If btnUpdate.Text.ToLower = "save" Then
                    MsgBox("Explanation saved successfully", MsgBoxStyle.Information, common.GetMessageTitle)
                Else
                    MsgBox("Explanation updated successfully", MsgBoxStyle.Information, common.GetMessageTitle)
                End If
                Me.Close()
            End If

        Catch ex As WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As Exception
            Dim objAdmin As New VelriNix.WebService_Pagination
            objAdmin.InsertTAAppError(Me.Name, ex.Message, common.userID, "btnUpdate_Click", common.collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    ''' <summary>
    ''' Writes RTF to disk through a throwaway RichTextBox; any failure is logged to the server and
    ''' then rethrown to the caller.
    ''' </summary>
    Public Sub SaveRTFFileName(ByVal richText As String, ByVal rtfFileName As String)
        Try
            Dim rtfContent As RichTextBox = New RichTextBox()
            rtfContent.Rtf = richText
            rtfContent.SaveFile(rtfFileName)
        Catch ex As Exception
            Dim objAdmin As New VelriNix.WebService_Pagination
            objAdmin.InsertTAAppError(Me.Name, ex.Message, common.userID, "SaveRTFFileName", common.collegeStreamID)
            Throw ex
        End Try
    End Sub

    'In rtf we can get only width and height of table. Attribute list will be empty so after converting rtf to html
    'and sending to web service html page with width and height will come so to store desired html content we need to remove unrequired 
    'attributes from it.
    'This funcation is removing unrequired attributes
    Private Sub RemoveAttributes(ByRef nodes As HtmlNodeCollection)
        common.RemoveAttributes(nodes, htmlpath, imagepath, strFileName, imgNo)
    End Sub

    ''' <summary>
    ''' Saves the RTF to a file, has Word export it as filtered HTML, strips attributes, uploads
    ''' images, then stores both RTF and HTML.
    ''' </summary>
    Private Sub UpdateExplanation(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        'If the explanation is being updated for the frist time then Update button shows "Save" and for other times button shows
        'button shows "Update". 
        'Open the selected Rtf file into MS Word. Each word document will convert to html format and html will get store in db
        'Content from html file(within div tag) will get store in db
        Dim MS_App As Word.Application = New Word.ApplicationClass
        Try
            Dim explanationENT As New VelriNix.QuestionExplainationENT
            explanationENT.QuestionNo = qid
            explanationENT.QuestionUniqueID = questionUniqueID
            explanationENT.SubjectID = sid
            explanationENT.TopicID = tid
            explanationENT.Explanation = rtfExplanation.Rtf.Trim
            explanationENT.Section = section
            Dim ws As New VelriNix.WebService_Pagination

            ' All three working folders are passed to common.DeleteDirectory in Finally.
            rtfPath = My.Application.Info.DirectoryPath + "\\Rtf"
            If Not System.IO.Directory.Exists(rtfPath) Then
                System.IO.Directory.CreateDirectory(rtfPath)
            End If

            imagepath = My.Application.Info.DirectoryPath + "\\Images\\" + common.collegeStreamShortName
            If Not System.IO.Directory.Exists(imagepath) Then
                System.IO.Directory.CreateDirectory(imagepath)
            End If

            htmlpath = My.Application.Info.DirectoryPath + "\\HTML"
            If Not System.IO.Directory.Exists(htmlpath) Then
                System.IO.Directory.CreateDirectory(htmlpath)
            End If

            ' Section 2 gets the "Apt_E_" prefix and every other section gets "Tech_E_". The same
            ' name is used for the .rtf, the .html and the image names.
            If section = 2 Then
                strFileName = "Apt_E_" + qid.ToString + "_" + sid.ToString + "_" + tid.ToString + "_" + questionUniqueID.ToString
            Else
                strFileName = "Tech_E_" + qid.ToString + "_" + sid.ToString + "_" + tid.ToString + "_" + questionUniqueID.ToString
            End If

            ' An existing .rtf with this name is reused as it is, not rewritten from the editor.
            If Not System.IO.File.Exists(rtfPath + "\\" + strFileName + ".rtf") Then
                SaveRTFFileName(rtfExplanation.Rtf, rtfPath + "\\" + strFileName + ".rtf")
            End If

            ' convert ends up True only if the HTML already exists or Word's export succeeds.
            Dim convert As Boolean = True
            If Not System.IO.File.Exists(htmlpath + "\\" + strFileName + ".html") Then
                convert = False
            End If

            'If html page is exist then no need to convert it.
            If Not System.IO.File.Exists(htmlpath + "\\" + strFileName + ".html") Then
                ' Word's filtered HTML export writes images into a companion folder beside the
                ' .html, and RemoveAttributes reads them from there.
                Dim MS_doc As Object = Nothing
                Try
                    'Open the selected Rtf file into MS Word
                    MS_doc = MS_App.Documents.Open(rtfPath & "\\" & strFileName & ".rtf", Format:=Word.WdOpenFormat.wdOpenFormatRTF)
                    'Each word document will convert to html format and html will get store in db
                    MS_doc.SaveAs(htmlpath & "\\" & strFileName & ".html", FileFormat:=Word.WdSaveFormat.wdFormatFilteredHTML, AddBiDiMarks:=True)
                    convert = True
                Catch ex As Exception
                    convert = False
                    ws.InsertTAAppError(Me.Name, ex.Message, common.userID, "UpdateExplanation", common.collegeStreamID)
                    Throw
                Finally
                    If MS_doc IsNot Nothing Then MS_doc.Close()
                End Try
            End If

            If convert = True Then
                Dim document As New HtmlAgilityPack.HtmlDocument()
                document.Load(htmlpath + "\\" + strFileName + ".html")
                ' Only the body's direct div children are stored.
                Dim node As HtmlNode = document.DocumentNode.SelectSingleNode("/html/body")
                Dim strContent As String
                For i As Integer = 0 To node.ChildNodes.Count - 1
                    'Content from html file(within div tag) will get store in db
                    If node.ChildNodes(i).Name = "div" Then
                        If node.ChildNodes(i).HasChildNodes Then
                            RemoveAttributes(node.ChildNodes(i).ChildNodes)
                        End If
                        ' strContent builds up across divs, and each div triggers a save of
                        ' everything so far. With several divs, the last save holds all of them,
                        ' and isSuccess reflects only that last pair of calls.
                        strContent = strContent & node.ChildNodes(i).InnerHtml.Replace("<p><span>&nbsp;</span></p>", "")
                        explanationENT.HTMLExplanation = strContent
                        ' The HTML is saved only after the RTF save returns a positive value, and
                        ' both must be positive for success.
                        If ws.UpdateExplanation(explanationENT, common.collegeStreamID, common.key) > 0 Then
                            If ws.UpdateHTMLExplanation(explanationENT, common.collegeStreamID, common.key) > 0 Then
                                isSuccess = True
                            Else
                                isSuccess = False
                            End If
                        Else
                            isSuccess = False
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            Dim objAdmin As New VelriNix.WebService_Pagination
            ' On any error while saving a new explanation, if the server reports that one now
            ' exists for questionUniqueID and section, the error is swallowed and treated as
            ' success. Otherwise it is logged and rethrown.
            If btnUpdate.Text.ToLower = "save" AndAlso objAdmin.checkExplnInsertOrNot(questionUniqueID, section, common.collegeStreamID) Then
                isSuccess = True
            End If
            If isSuccess = False Then
                objAdmin.InsertTAAppError(Me.Name, ex.Message, common.userID, "UpdateExplanation", common.collegeStreamID)
                Throw
            End If
        Finally
            'Quit word object even if the error occurs. It will remove the word process
            MS_App.Quit()
            ' Word is quit before the folders are deleted, so it no longer holds the files open.
            common.DeleteDirectory(rtfPath)
            common.DeleteDirectory(imagepath)
            common.DeleteDirectory(htmlpath)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The designer starts with Update disabled and Edit hidden, so the caller decides which of
    ''' them is available.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        rtfExplanation.ReadOnly = False
        rtfExplanation.BackColor = Color.White
        btnUpdate.Enabled = True
        btnEdit.Enabled = False
    End Sub
End Class
