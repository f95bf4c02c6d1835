''' <summary>"Add & Edit Summary": a topic's summary written, converted through Word and stored.</summary>
Public Class SummaryTests
    Inherits FormTests

    ''' <summary>A new subject of group 1 with one topic; returns {subjectID, topicID}.</summary>
    Private Function NewTopic(ByVal section As Integer, ByVal name As String) As Integer()
        ' Creates the subject and topic directly through the web service proxy rather than the
        ' screens, so the test starts from known IDs. The subject ID returned by InsertSubject
        ' becomes the topic's SubjectID.
        Dim ws As New DradeTro.VelriNix.WebService_Pagination()
        Dim sid = ws.InsertSubject(New DradeTro.VelriNix.SubjectENT With {.SubjectName = name, .GroupID = 1, .Section = section}, 173, "")
        Return {sid, ws.InsertTopic(New DradeTro.VelriNix.TopicENT With {.TopicName = "Topic " & name, .SubjectID = sid, .GroupID = 1, .Section = section}, 173, "")}
    End Function

    Friend Shared Function OpenSummary(ByVal user As String, ByVal password As String) As frmAddSummary
        Dim mdi = Session.SignIn(user, password)
        ' The main window's title must change to this screen's name, and this is checked before
        ' the form is returned.
        mdi.tsmiSummary.PerformClick()
        Ui.Settle()
        Assert.AreEqual("VelriNix :: Add & Edit Summary", mdi.Text)
        Return Session.Screen(Of frmAddSummary)(mdi)
    End Function

    Private Sub Choose(ByVal combo As ComboBox, ByVal id As Integer)
        ' Selects the item whose value member equals the ID. Settle lets the selection handlers
        ' load the next list or the summary.
        combo.SelectedValue = id
        Ui.Settle()
    End Sub

    Private Function Names(ByVal combo As ComboBox, ByVal column As String) As String()
        ' Each item is a DataRowView of the bound table, and the column is read by name, so the
        ' placeholder row is included too.
        Return combo.Items.Cast(Of DataRowView).Select(Function(r) CStr(r(column))).ToArray()
    End Function

    Private Function StoredSummary(ByVal topicID As Integer) As DataRow
        ' Single throws when the topic has no summary or more than one, so a save that added a
        ' duplicate row fails the test.
        Return StandInService.StoredTable("Summaries").Select("TopicID = " & topicID).Single()
    End Function

    <Test> Public Sub ASummaryIsSavedThenUpdatedAndShownAgain()
        Dim name = "Sum " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim ids = NewTopic(1, name)
        Dim form = OpenSummary("admin@institute.example", "admin123")
        Assert.AreEqual("Computer Science", form.rdbStreamName.Text)
        Choose(form.cmbSubject, ids(0))
        ' The topic list holds the placeholder and exactly the one new topic, in that order.
        CollectionAssert.AreEqual({".......Select Topic........", "Topic " & name}, Names(form.cmbTopic, "TopicName"))
        Choose(form.cmbTopic, ids(1))
        Assert.AreEqual("", form.rtfSummary.Text)
        form.rtfSummary.Text = "First line"
        form.btnSaveUpdate.PerformClick()
        Assert.AreEqual("Summary saved successfully", Ui.LastMessage)
        form.rtfSummary.Text = "Second line"
        ' The second save on the same topic must report an update, so after the first save the
        ' screen treats the summary as existing.
        form.btnSaveUpdate.PerformClick()
        Assert.AreEqual("Summary updated successfully", Ui.LastMessage)
        Dim stored = StoredSummary(ids(1))
        ' Empty paragraphs are removed before the comparison, so only the paragraph holding text
        ' counts.
        Assert.AreEqual("<p>Second line</p>", CStr(stored("HtmlSummary")).Replace("<p></p>", ""))
        Assert.AreEqual(1, stored("Counter"))
        form.btnCancel.PerformClick()
        ' Cancel puts both combos back on the placeholder at index 0 and empties the text.
        Assert.AreEqual({0, 0, ""}, {form.cmbSubject.SelectedIndex, form.cmbTopic.SelectedIndex, form.rtfSummary.Text})
        Choose(form.cmbSubject, ids(0))
        Choose(form.cmbTopic, ids(1))
        ' Choosing the subject and topic again reloads the stored summary. Trim allows for
        ' trailing line breaks in the text.
        Assert.AreEqual("Second line", form.rtfSummary.Text.Trim())
    End Sub

    <Test> Public Sub MissingInputsAreAskedForAndGeneralAptitudeListsItsOwnSubjects()
        Dim name = "Apt " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim ids = NewTopic(2, name)
        Dim form = OpenSummary("admin@institute.example", "admin123")
        ' A section-2 subject is absent from the default section's list.
        CollectionAssert.DoesNotContain(Names(form.cmbSubject, "SubjectName"), name)
        form.rdbGeneralAptitude.Checked = True
        Ui.Settle()
        CollectionAssert.Contains(Names(form.cmbSubject, "SubjectName"), name)
        ' Three saves, each with one more input filled in: no subject, then no topic, then no
        ' text. Each save gives its own message, in that order, and nothing is stored.
        form.btnSaveUpdate.PerformClick()
        Choose(form.cmbSubject, ids(0))
        form.btnSaveUpdate.PerformClick()
        Choose(form.cmbTopic, ids(1))
        form.btnSaveUpdate.PerformClick()
        CollectionAssert.AreEqual({"Please select a Subject", "Please select a Topic", "Enter summary."}, Ui.Messages)
        Assert.AreEqual(0, StandInService.StoredTable("Summaries").Select("TopicID = " & ids(1)).Length)
    End Sub

    <Test> Public Sub ImagesOfTheConvertedPageAreUploadedAndRelinked()
        Dim ids = NewTopic(2, "Img " & Guid.NewGuid().ToString("N").Substring(0, 8))
        Dim form = OpenSummary("admin@institute.example", "admin123")
        form.rdbGeneralAptitude.Checked = True
        Ui.Settle()
        Choose(form.cmbSubject, ids(0))
        Choose(form.cmbTopic, ids(1))
        ' What Word writes for a page with a picture: the page and its images folder under HTML.
        Dim page = "APT_Summary_" & ids(0) & "_" & ids(1)
        Dim folder = IO.Path.Combine(DradeTro.My.Application.Info.DirectoryPath, "HTML", page & "_files")
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllBytes(IO.Path.Combine(folder, "image001.png"), {1, 2, 3})
        IO.File.WriteAllText(IO.Path.Combine(folder, "..", page & ".html"),
                             "<html><body><div class=x><p align=center id=p>A<img width=4 src=""" & page & "_files/image001.png""></p></div></body></html>")
        form.rtfSummary.Text = "A"
        form.btnSaveUpdate.PerformClick()
        Assert.AreEqual("Summary saved successfully", Ui.LastMessage)
        ' The page name and the image number are joined without a separator, so IDs 5 and 9 give
        ' /Images/CS/APT_Summary_5_91.png.
        Dim uploaded = "/Images/CS/" & page & "1.png"
        ' In the expected HTML the outer div, the id and the image width are gone, align stays,
        ' and src points to the uploaded path.
        Assert.AreEqual("<p align=center>A<img src=""" & uploaded & """></p>", StoredSummary(ids(1))("HtmlSummary"))
        ' The uploaded file must hold the same three bytes, read from UploadedFiles under the data
        ' folder.
        CollectionAssert.AreEqual({1, 2, 3}, IO.File.ReadAllBytes(StandInService.DataFolder & "/UploadedFiles" & uploaded))
        ' The whole HTML folder must be gone after the save.
        Assert.IsFalse(IO.Directory.Exists(IO.Path.Combine(DradeTro.My.Application.Info.DirectoryPath, "HTML")))
    End Sub

    <Test> Public Sub FailuresAreReportedNotShownAsSuccess()
        Dim first = NewTopic(1, "Up " & Guid.NewGuid().ToString("N").Substring(0, 8))
        Dim second = NewTopic(1, "Down " & Guid.NewGuid().ToString("N").Substring(0, 8))
        Dim form = OpenSummary("admin@institute.example", "admin123")
        Choose(form.cmbSubject, first(0))
        Choose(form.cmbTopic, first(1))
        form.rtfSummary.Text = "Lost"
        ' Another user removes the topic while it is shown.
        Call New DradeTro.VelriNix.WebService_Pagination().DeleteTopic51(New DradeTro.VelriNix.TopicENT With {.TopicID = first(1)}, 173, 1, "")
        form.btnSaveUpdate.PerformClick()
        ' The save must report an error rather than success when the topic no longer exists.
        Assert.AreEqual("Error occured", Ui.LastMessage)
        Ui.Messages.Clear()
        ' Then the service cannot be reached at all.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim closed = "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/WebService_Pagination.asmx"
        probe.Stop()
        ' The current URL is kept so the Finally block can restore it, because later tests read
        ' the same setting.
        Dim url = DradeTro.My.MySettings.Default("VelriNix_VelriNix_WebService_Pagination")
        DradeTro.My.MySettings.Default("VelriNix_VelriNix_WebService_Pagination") = closed
        Try
            ' Saving, choosing a subject and switching the section each reach the service. Each of
            ' them must show the same apology, three in all.
            form.btnSaveUpdate.PerformClick()
            Choose(form.cmbSubject, second(0))
            form.rdbGeneralAptitude.Checked = True
            Ui.Settle()
        Finally
            DradeTro.My.MySettings.Default("VelriNix_VelriNix_WebService_Pagination") = url
        End Try
        CollectionAssert.AreEqual(Enumerable.Repeat("Opps...!!! We are unable to process your request. Please try again.", 3), Ui.Messages)
        ' No summary was stored for the deleted topic.
        Assert.AreEqual(0, StandInService.StoredTable("Summaries").Select("TopicID = " & first(1)).Length)
    End Sub

    <Test> Public Sub ASummarySavedByType0CannotBeChangedByStaff()
        Dim ids = NewTopic(1, "Lock " & Guid.NewGuid().ToString("N").Substring(0, 8))
        ' Stores a summary directly through the web service proxy, so the staff sign-in finds one
        ' already saved.
        Call New DradeTro.VelriNix.WebService_Pagination().InsertUpdateSummaryV2(ids(0), ids(1), "{\rtf1 Locked}", "<p>Locked</p>", 1, 0, 1, 173, "")
        Dim form = OpenSummary("staff@institute.example", "staff123")
        Choose(form.cmbSubject, ids(0))
        Choose(form.cmbTopic, ids(1))
        ' The screen shows the text of the stored RTF.
        Assert.AreEqual("Locked", form.rtfSummary.Text.Trim())
        form.rtfSummary.Text = "Changed"
        form.btnSaveUpdate.PerformClick()
        Assert.AreEqual("You do not have permission to Add/Edit summary for this topic", Ui.LastMessage)
        ' After the refusal the stored HTML is unchanged.
        Assert.AreEqual("<p>Locked</p>", StoredSummary(ids(1))("HtmlSummary"))
    End Sub
End Class
