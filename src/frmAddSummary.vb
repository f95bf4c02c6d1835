' Lets the user pick a section, a subject and a topic, loads that topic's summary from a web
' service into a rich text editor, and sends the edited summary back. Each step runs its service
' call through WaitWindow.Show and then fills a combo box, so a fetch method and its fill method
' must run in that order. The fetched data is kept in shared fields: dtSubject, the topic cache
' ds, and section, which every call sends. Selecting a topic decides isUpdateEnable, and the save
' button reads it. Saving writes the RTF to disk, has Word turn it into filtered HTML, trims that
' HTML, and sends both texts to the service.
Imports HtmlAgilityPack

Public Class frmAddSummary
    Public sid As Integer '29 Dec 2011
    Public tid As Integer
    Public qid As Integer
    Public questionUniqueID As Integer
    ''' <summary>
    ''' 1 when the stream radio is checked and 2 for general aptitude. Every service call sends it,
    ''' and it picks the file name prefix in SaveUpdateSummary.
    ''' </summary>
    Public section As Integer = 1
    ''' <summary>
    ''' SaveUpdateSummary sets this from the service result, and btnSaveUpdate_Click reads it after
    ''' WaitWindow.Show returns.
    ''' </summary>
    Dim isSuccess As Integer = 0
    ''' <summary>
    ''' Load sets this to 1 when common.userTypeID is 0 and to 0 otherwise. The save call sends it,
    ''' and the KeyUp handler checks it.
    ''' </summary>
    Dim counter As Integer = 0 '04 Jan 2012
    Private combinding As BindingSource

    ''' <summary>
    ''' The three folder paths and the file name are set at the start of each save, and the folders
    ''' are deleted in its Finally block. They are fields so that RemoveAttributes can pass them to
    ''' common.RemoveAttributes.
    ''' </summary>
    Dim rtfPath As String
    Dim imagepath As String
    Dim htmlpath As String
    Dim strFileName As String
    Dim subjectID As Long
    Dim topicID As Long
    Dim imgNo As Integer = 0

    ''' <summary>
    ''' Holds one topic table per subject, keyed by TableName set to the subject's display text.
    ''' Tables are only added in this form, so picking the same subject again reuses its table
    ''' without a service call.
    ''' </summary>
    Dim ds As New DataSet
    Dim dtTopic As DataTable '05 Jan 2012
    Dim dtSubject As DataTable
    ''' <summary>
    ''' Cleared on every topic change and set True only after the summary lookup allows editing.
    ''' btnSaveUpdate_Click will not save while it is False.
    ''' </summary>
    Dim isUpdateEnable As Boolean = False '07 Jan 2012

    Private Sub frmAddSummary_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp    '04 Feb 2012

        If (common.userTypeID > 0) And (counter = 1) Then
            If e.KeyCode = Keys.ControlKey And (Keys.C) Then
                Clipboard.Clear()
                Clipboard.SetText("Copyright(c) " & DateTime.Now.Year & "-" & (DateTime.Now.Year + 1) & " NORTHWIND LEARNING PVT. LTD. " & _
                                  "VelriNix is protected by copyright law. Unauthorized reproduction or distribution of it or any portion of it may result in Severe civil and criminal penalties and will be prosecuted to the maximum extent possible under law.")
            End If

            'for disable printscreen
            If e.KeyCode = Keys.PrintScreen Then
                Clipboard.Clear()
                Clipboard.SetText("Copyright(c) " & DateTime.Now.Year & "-" & (DateTime.Now.Year + 1) & " NORTHWIND LEARNING PVT. LTD. " & _
                                  "VelriNix is protected by copyright law. Unauthorized reproduction or distribution of it or any portion of it may result in Severe civil and criminal penalties and will be prosecuted to the maximum extent possible under law.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checks run in this order: subject, topic, then text. Index 0 in each combo is the
    ''' placeholder row, so index 0 means nothing has been chosen.
    ''' </summary>
    Private Sub btnSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveUpdate.Click
        Try
            'validation

            If cmbSubject.SelectedIndex = 0 Then
                MsgBox("Please select a Subject", MsgBoxStyle.Information, common.GetMessageTitle) '04 Jan 2012
                cmbSubject.Focus()
                Exit Sub
            End If

            If cmbTopic.SelectedIndex = 0 Then
                MsgBox("Please select a Topic", MsgBoxStyle.Information, common.GetMessageTitle) '04 Jan 2012
                cmbTopic.Focus()
                Exit Sub
            End If

            ' The check uses the plain Text, so an editor with only whitespace is rejected even if
            ' its RTF holds formatting.
            If rtfSummary.Text.Trim = String.Empty Then
                MsgBox("Enter summary.", MsgBoxStyle.Information, common.GetMessageTitle) '04 Jan 2012
                rtfSummary.Focus()
                Exit Sub
            End If

            ' Reset before each save so a value from an earlier save cannot produce a success
            ' message.
            isSuccess = 0 '04 Jan 2012
            If isUpdateEnable Then '07 Jan 2012
                ' SaveUpdateSummary reads the editor and the combo boxes. The cross-thread check
                ' is turned off around the call, and Finally turns it back on.
                Control.CheckForIllegalCrossThreadCalls = False
                WaitWindow.Show(AddressOf SaveUpdateSummary)
                If isSuccess = 1 Then
                    MsgBox("Summary saved successfully", MsgBoxStyle.Information, common.GetMessageTitle) '04 Jan 2012
                ElseIf isSuccess > 0 Then
                    MsgBox("Summary updated successfully", MsgBoxStyle.Information, common.GetMessageTitle) '04 Jan 2012
                Else
                    MsgBox("Error occured", MsgBoxStyle.Information, common.GetMessageTitle)
                End If
            Else
                ' Reached when no topic lookup has succeeded, or when the existing row has Counter
                ' 1 and the user type is above 0.
                MsgBox("You do not have permission to Add/Edit summary for this topic", MsgBoxStyle.Information, common.GetMessageTitle) '07 Jan 2012
            End If

        Catch ex As System.Net.WebException
            ' These handlers only show a message. Nothing is rolled back, so the editor and the
            ' combo boxes stay as they were.
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
            Exit Sub
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)    '09 Apr 2010
            Exit Sub
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub


    Private Sub rdbGeneralAptitude_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbGeneralAptitude.CheckedChanged
        Try
            ' Unchecking the other radio also raises its own CheckedChanged, but only the radio
            ' that becomes checked reloads the subjects.
            If rdbGeneralAptitude.Checked = True Then
                section = 2 '04 Jan 2012
                Control.CheckForIllegalCrossThreadCalls = False
                WaitWindow.Show(AddressOf GetSubjectData)
                FillSubject()
            End If
        Catch ex As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
            Exit Sub
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
            Exit Sub
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub


    Private Sub rdbStreamName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbStreamName.CheckedChanged
        Try
            If rdbStreamName.Checked = True Then
                section = 1 '04 jan 2012
                Control.CheckForIllegalCrossThreadCalls = False
                WaitWindow.Show(AddressOf GetSubjectData)
                FillSubject()
            End If
        Catch ex As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
            Exit Sub
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)    '09 Apr 2010
            Exit Sub
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    ''' <summary>
    ''' Stores its table in dtSubject rather than e.Result, so FillSubject must run after it to show
    ''' the result. The service call uses section as it stands at call time.
    ''' </summary>
    Private Sub GetSubjectData(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try

            Dim ws As New VelriNix.WebService_Pagination
            dtSubject = ws.GetAllSubjectsByGroupID51(common.pgroupID, common.isDefaultGroup, common.collegeID, common.userID, common.isIndividual, section, common.collegeStreamID, common.key)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' If dtSubject is Nothing, Clone throws, and the combo silently keeps its previous list.
    ''' </summary>
    Private Sub FillSubject()
        Try


            ' Clone copies only the columns, so the placeholder with SubjectID 0 becomes row 0 and
            ' the fetched rows follow in service order. The validation and
            ' cmbSubject_SelectedIndexChanged rely on index 0 being this placeholder.
            Dim dt As DataTable = dtSubject.Clone
            Dim drow As DataRow = dt.NewRow
            drow("SubjectID") = 0
            drow("SubjectName") = "...............Select Subject............"
            dt.Rows.Add(drow)

            If dt.Rows.Count > 0 Then
                For Each dr As System.Data.DataRow In dtSubject.Rows
                    dt.ImportRow(dr)
                Next
            End If

            cmbSubject.DataSource = dt
            cmbSubject.DisplayMember = "SubjectName"
            cmbSubject.ValueMember = "SubjectID"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the cache by the subject's display text and calls the service only when no table
    ''' with that name exists. The fetched table is renamed to the subject text so the next lookup
    ''' and FillTopic can find it.
    ''' </summary>
    Private Sub GetTopicData(ByVal sender As Object, ByVal e As WaitWindowEventArgs) '05 Jan 2012
        Try
            Dim isCached As Boolean = False
            Dim i As Integer = 0
            For i = 0 To ds.Tables.Count - 1
                If ds.Tables(i).TableName = cmbSubject.Text Then
                    isCached = True
                    Exit For
                End If
            Next
            If isCached = False Then

                Dim ws As New VelriNix.WebService_Pagination
                dtTopic = ws.GetAllTopicsBySubjectAndGroupID51(common.collegeID, Convert.ToInt32(cmbSubject.SelectedValue), common.userID, common.isIndividual, common.pgroupID, common.isDefaultGroup, section, common.collegeStreamID, common.key)
                dtTopic.TableName = cmbSubject.Text
                Dim drow As System.Data.DataRow = dtTopic.NewRow
                drow("TopicID") = 0
                drow("TopicName") = ".......Select Topic........"
                ' The placeholder is added after the fetched rows. FillTopic sorts by TopicID, so
                ' with fetched IDs 12 and 7 the order becomes 0, 7, 12, and the placeholder sits
                ' at index 0.
                dtTopic.Rows.Add(drow)
                ds.Tables.Add(dtTopic)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Binds to the cached table whose name equals the current subject text, so GetTopicData must
    ''' have added that table first. Any error here is swallowed, and the combo keeps its previous
    ''' list.
    ''' </summary>
    Private Sub FillTopic()
        Try
            combinding = New BindingSource(ds, cmbSubject.Text)
            combinding.Sort = "TopicID"
            cmbTopic.DataSource = combinding
            cmbTopic.DisplayMember = "TopicName"
            cmbTopic.ValueMember = "TopicID"
            ' Selects the placeholder, so no topic is chosen right after a subject change.
            cmbTopic.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSubject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSubject.SelectedIndexChanged
        Try
            ' A real subject loads its topics through the cache. Index 0 instead gets a
            ' placeholder-only table built here, leaving nothing selectable.
            If cmbSubject.SelectedIndex > 0 Then
                Control.CheckForIllegalCrossThreadCalls = False '05 Jan 2012
                WaitWindow.Show(AddressOf GetTopicData)
                FillTopic()
            Else '05 Jan 2012
                Dim dt As New DataTable
                dt.Columns.Add("TopicName", Type.GetType("System.String"))
                dt.Columns.Add("TopicID", Type.GetType("System.Int32"))
                Dim dr As DataRow = dt.NewRow
                dr("TopicName") = "...............Select Topic.............."
                dr("TopicID") = 0
                dt.Rows.Add(dr)

                cmbTopic.DataSource = dt
                cmbTopic.DisplayMember = "TopicName"
                cmbTopic.ValueMember = "TopicID"
                cmbTopic.SelectedIndex = 0
            End If
            ' The editor is cleared in both branches, so text from the previous topic cannot be
            ' saved under a new subject.
            rtfSummary.Rtf = "" '04 Feb 2012
        Catch ex As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
            Exit Sub
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
            Exit Sub
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    Private Sub frmAddSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If common.userTypeID = 0 Then '04 Jan 2012
                counter = 1
            Else
                counter = 0
            End If

            ' The stream radio is labelled with the branch name. Checking it sets section to 1
            ' before the subjects are fetched below.
            rdbStreamName.Text = common.branchName '06 Jan 2012
            rdbStreamName.Checked = True
            Control.CheckForIllegalCrossThreadCalls = False
            WaitWindow.Show(AddressOf GetSubjectData)
            FillSubject()
        Catch ex As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting the subject back to index 0 raises its SelectedIndexChanged, which swaps in the
        ' placeholder-only topic list.
        cmbSubject.SelectedIndex = 0
        cmbTopic.SelectedIndex = 0
        rtfSummary.Rtf = "" '04 Feb 2012
    End Sub

    Private Sub cmbTopic_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTopic.SelectedIndexChanged

        Try
            ' Cleared first, so a failed or empty lookup leaves saving blocked.
            isUpdateEnable = False '07 Jan 2012
            If cmbTopic.SelectedIndex > 0 Then
                Control.CheckForIllegalCrossThreadCalls = False '28 Dec 2011
                Dim obj As Object = WaitWindow.Show(AddressOf GetSummaryData)
                ' GetSummaryData throws its errors, so Nothing here means the service sent no
                ' table. The editor then keeps its previous text.
                If Not obj Is Nothing Then
                    Dim dt As DataTable = CType(obj, DataTable)

                    If dt.Rows.Count > 0 Then
                        rtfSummary.Rtf = Convert.ToString(dt.Rows(0)("Summary"))
                    Else
                        rtfSummary.Rtf = ""
                    End If

                    If dt.Rows.Count > 0 Then '04 Jan 2012
                        ' For example, Counter 1 with userTypeID 2 blocks editing. Counter 0, or
                        ' userTypeID 0, allows it. With no row at all, editing is allowed and a
                        ' new summary can be saved.
                        If Convert.ToInt32(dt.Rows(0)("Counter")) = 1 And common.userTypeID > 0 Then
                            isUpdateEnable = False '07 Jan 2012
                        Else
                            isUpdateEnable = True '07 Jan 2012
                        End If
                    Else
                        isUpdateEnable = True '07 Jan 2012
                    End If
                End If
            Else
                rtfSummary.Rtf = "" '04 Feb 2012
            End If

        Catch ex As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
            Exit Sub
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
            Exit Sub
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other fetch methods, this one returns its table through e.Result, and
    ''' cmbTopic_SelectedIndexChanged receives it as the return value of WaitWindow.Show.
    ''' </summary>
    Private Sub GetSummaryData(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim ws As New VelriNix.WebService_Pagination
            Dim dt As DataTable = ws.GetSummaryByID51(common.collegeID, common.userID, common.isIndividual, Convert.ToInt32(cmbSubject.SelectedValue), Convert.ToInt32(cmbTopic.SelectedValue), section, common.collegeStreamID, common.key)
            e.Result = dt
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "Save Summary"

    ''' <summary>
    ''' Uses the path, file name and image number fields set in SaveUpdateSummary, so it only makes
    ''' sense during a save.
    ''' </summary>
    Private Sub RemoveAttributes(ByRef nodes As HtmlNodeCollection)
        common.RemoveAttributes(nodes, htmlpath, imagepath, strFileName, imgNo)
    End Sub
    ''' <summary>
    ''' Loads the RTF string into an off-screen RichTextBox and writes it with SaveFile, which saves
    ''' in RTF format by default.
    ''' </summary>
    Public Sub SaveRTFFileName(ByVal richText As String, ByVal rtfFileName As String)
        Try


            Dim rtb As New RichTextBox()
            rtb.Rtf = richText

            rtb.SaveFile(rtfFileName)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Deletes the folder with everything in it. A folder that does not exist is skipped, so this
    ''' can run even when a save stopped before creating it.
    ''' </summary>
    Public Function DeleteDirectory(ByVal directoryPath As String) As Object
        If IO.Directory.Exists(directoryPath) Then
            IO.Directory.Delete(directoryPath, True)
        End If
    End Function

    Private Sub SaveUpdateSummary(ByVal sender As Object, ByVal e As WaitWindowEventArgs) '07 Jan 2012

        ' Created before Try so that Finally can always quit Word, even when a step fails.
        Dim WordApp As New Microsoft.Office.Interop.Word.Application
        Try
            imgNo = 0
            rtfPath = My.Application.Info.DirectoryPath + "\\Rtf"
            If Not IO.Directory.Exists(rtfPath) Then
                IO.Directory.CreateDirectory(rtfPath)
            End If

            ' Images go in a subfolder named after the college stream's short name.
            imagepath = My.Application.Info.DirectoryPath + "\\Images\\" + common.collegeStreamShortName
            If Not IO.Directory.Exists(imagepath) Then
                IO.Directory.CreateDirectory(imagepath) 'for save image on batchimages buffer
            End If

            htmlpath = My.Application.Info.DirectoryPath + "\\HTML"
            If Not IO.Directory.Exists(htmlpath) Then
                IO.Directory.CreateDirectory(htmlpath)
            End If


            Dim summaryRtf As String = ""
            Dim summaryHtml As String = ""
            Dim summaryType As String = ""

            summaryRtf = rtfSummary.Rtf

            If section = 1 Then
                summaryType = "Tech_Summary_"
            Else
                summaryType = "APT_Summary_"
            End If

            subjectID = Convert.ToInt32(cmbSubject.SelectedValue)
            topicID = Convert.ToInt32(cmbTopic.SelectedValue)
            ' For example, section 1 with subject 5 and topic 9 gives "Tech_Summary_5_9", used for
            ' both the .rtf and the .html file.
            strFileName = summaryType & subjectID & "_" & topicID

            ' Finally deletes the folders after each save, so the file is normally missing and is
            ' written fresh from the current editor text.
            If Not System.IO.File.Exists(rtfPath & "\\" & strFileName & ".rtf") Then
                SaveRTFFileName(summaryRtf, rtfPath & "\\" & strFileName & ".rtf")
            End If

            Dim isSave As Boolean = True
            ' isSave stays False until Word's conversion finishes. If an HTML file already exists,
            ' the conversion is skipped and that file is read.
            If Not System.IO.File.Exists(htmlpath & "\\" & strFileName & ".html") Then
                isSave = False
                Dim docrtf As Object = Nothing
                Try
                    With WordApp
                        docrtf = .Documents.Open(rtfPath & "\\" & strFileName & ".rtf", Format:=Microsoft.Office.Interop.Word.WdOpenFormat.wdOpenFormatRTF)

                        docrtf.SaveAs(htmlpath & "\\" & strFileName & ".html", FileFormat:=Microsoft.Office.Interop.Word.WdSaveFormat.wdFormatFilteredHTML, AddBiDiMarks:=True) 'BatchImage htmlFile
                        isSave = True
                    End With
                Catch ex As Exception
                    ' A failed conversion is thrown, so no summary is saved without its HTML.
                    Throw
                Finally
                    ' The document is closed even on failure, so Word lets go of the file before
                    ' the folders are deleted.
                    If docrtf IsNot Nothing Then docrtf.Close()
                End Try
            End If

            If isSave Then
                Dim doc As New HtmlDocument
                doc.Load(htmlpath & "\\" & strFileName & ".html")

                Dim bodyNode As HtmlAgilityPack.HtmlNode = doc.DocumentNode.SelectSingleNode("/html/body")
                Dim rr As Integer = 0
                ' Only the body's direct div children count. Each div's child nodes go through
                ' RemoveAttributes before its InnerHtml is taken, empty "&nbsp;" paragraphs are
                ' removed, and any content outside the divs is dropped.
                For rr = 0 To bodyNode.ChildNodes.Count - 1
                    If bodyNode.ChildNodes(rr).Name = "div" Then
                        If bodyNode.ChildNodes(rr).HasChildNodes Then
                            RemoveAttributes(bodyNode.ChildNodes(rr).ChildNodes)
                        End If
                        summaryHtml = summaryHtml & bodyNode.ChildNodes(rr).InnerHtml.Replace("<p><span>&nbsp;</span></p>", "")
                    End If
                Next

            End If

            ' The service gets both the original RTF and the trimmed HTML, along with counter from
            ' Load and the current section.
            Dim ws As New VelriNix.WebService_Pagination

            ' The returned value decides the message in btnSaveUpdate_Click: 1 shows "saved",
            ' another positive value "updated", and 0 or less an error.
            isSuccess = ws.InsertUpdateSummaryV2(subjectID, topicID, summaryRtf, summaryHtml, counter, common.isIndividual, section, common.collegeStreamID, common.key)
        Catch ex As Exception
            Throw
        Finally
            ' Word is quit and all three working folders are deleted whether or not the save
            ' succeeded, so no files carry over to the next save.
            WordApp.Quit(System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value)
            DeleteDirectory(rtfPath)
            DeleteDirectory(imagepath)
            DeleteDirectory(htmlpath)
        End Try

    End Sub

#End Region

End Class
