''' <summary>Add &amp; Edit Topics, opened from the main window's side menu after signing in.</summary>
Public Class TopicTests
    Inherits ScreenTests

    <Test> Public Sub TheChosenSubjectShowsItsTopicsAndEachSectionItsSubjects()
        Dim first = NewName("Subject")
        Dim second = NewName("Subject")
        Dim f = OpenTopics("staff@institute.example", "staff123", first, second)
        ' A lambda, so every call reads the combo's items as they are at that moment. GetItemText
        ' gives each bound item's display text.
        Dim subjects = Function() f.cmb_subject.Items.Cast(Of Object).Select(Function(i) f.cmb_subject.GetItemText(i)).ToArray()
        ' A subset check, since the list also holds subjects added by other tests.
        CollectionAssert.IsSubsetOf({first, second}, subjects())
        AddTopic(f, first, "Topic A")
        AddTopic(f, first, "Topic B")
        AddTopic(f, second, "Topic C")
        SelectSubject(f, first)
        ' Only the first subject's topics are listed, in the order they were added.
        CollectionAssert.AreEqual({"Topic A", "Topic B"}, Names(f.dgvTopic))
        ClickCell(f.dgvTopic, "Topic B")
        Assert.AreEqual("Topic B", f.txttopic.Text)
        SelectSubject(f, second)
        CollectionAssert.AreEqual({"Topic C"}, Names(f.dgvTopic))
        ' Switching subject also loads the new list's first topic into the name box.
        Assert.AreEqual("Topic C", f.txttopic.Text)
        f.rdbGeneralAptitude.Checked = True
        Ui.Settle()
        ' Switching the section reloads the subject list without the default section's subject.
        CollectionAssert.DoesNotContain(subjects(), first)
        ' No message starting with "Opps" appeared, so no service call failed along the way.
        CollectionAssert.IsEmpty(Ui.Messages.Where(Function(m) m.StartsWith("Opps")))
    End Sub

    <Test> Public Sub SaveAddsTheTopicUnderTheChosenSubject()
        Dim subject = NewName("Subject")
        Dim f = OpenTopics("staff@institute.example", "staff123", NewName("Subject"), subject)
        Dim name = NewName("Topic")
        ' Drops the messages left from adding the subjects.
        Ui.Messages.Clear()
        ' The blank name must be refused. The real name is then typed and saved without choosing
        ' the subject again.
        AddTopic(f, subject, " ")
        f.txttopic.Text = name
        f.btn_save.PerformClick()
        Ui.Settle()
        CollectionAssert.AreEqual({"Enter Topic Name", "New Topic Added Successfully"}, Ui.Messages)
        Dim row = Stored("Topics", "TopicName", name)
        ' The stored topic carries the SubjectID of the chosen subject, not that of the first
        ' subject added.
        Assert.AreEqual(Stored("Subjects", "SubjectName", subject)("SubjectID"), row("SubjectID"))
        Assert.AreEqual({1, 2L, 0}, {row("Section"), row("UserID"), row("Counter")})
    End Sub

    <Test> Public Sub EditThenUpdateRenamesTheClickedTopic()
        Dim subject = NewName("Subject")
        Dim f = OpenTopics("staff@institute.example", "staff123", subject)
        Dim name = NewName("Topic")
        AddTopic(f, subject, "Topic A")
        AddTopic(f, subject, name)
        SelectSubject(f, subject)
        ClickCell(f.dgvTopic, name)
        f.btn_edit.PerformClick()
        f.txttopic.Text = ""
        ' Updating with an empty name must be refused before the real rename happens.
        f.btn_update.PerformClick()
        f.txttopic.Text = name & " renamed"
        f.btn_update.PerformClick()
        Ui.Settle()
        ' Compares only the last two messages.
        CollectionAssert.AreEqual({"Please Enter Topic Name", "Topic name updated successfully!"}, Ui.Messages.Skip(Ui.Messages.Count - 2))
        Assert.IsNotNull(Stored("Topics", "TopicName", name & " renamed"))
        ' The other topic keeps its name.
        Assert.IsNotNull(Stored("Topics", "TopicName", "Topic A"))
    End Sub

    <Test> Public Sub RemoveAsksThenDeletesTheTopicAndReselectsItsSubject()
        Dim subject = NewName("Subject")
        Dim f = OpenTopics("staff@institute.example", "staff123", NewName("Subject"), subject)
        Dim name = NewName("Topic")
        AddTopic(f, subject, name)
        SelectSubject(f, subject)
        ClickCell(f.dgvTopic, name)
        Ui.Answer = "No"
        f.btn_remove.PerformClick()
        Assert.IsNotNull(Stored("Topics", "TopicName", name))
        Ui.Answer = "Yes"
        f.btn_remove.PerformClick()
        Ui.Settle()
        Assert.AreEqual("Topic Removed Successfully", Ui.LastMessage)
        Assert.IsNull(Stored("Topics", "TopicName", name))
        ' After the removal the subject stays chosen, its list is empty and the name box is
        ' cleared.
        Assert.AreEqual(subject, f.cmb_subject.Text)
        CollectionAssert.IsEmpty(Names(f.dgvTopic))
        Assert.AreEqual("", f.txttopic.Text)
    End Sub

    <Test> Public Sub CancelUndoesThePendingEdit()
        Dim subject = NewName("Subject")
        Dim f = OpenTopics("staff@institute.example", "staff123", subject)
        AddTopic(f, subject, "Topic A")
        SelectSubject(f, subject)
        ClickCell(f.dgvTopic, "Topic A")
        f.btn_edit.PerformClick()
        f.txttopic.Text = "Topic A changed"
        f.btn_cancel.PerformClick()
        Assert.AreEqual("Topic A", f.txttopic.Text)
        ' Cancel brings back the stored name and makes the box read-only again.
        Assert.IsTrue(f.txttopic.ReadOnly)
        Assert.AreEqual({False, True}, {f.btn_update.Enabled, f.btn_edit.Enabled})
    End Sub

    <Test> Public Sub ClickingATopicGrantsEditRightsByOwnerGroupOwnerTypeAndCounter()
        Dim adminSubject = NewName("Admin subject")
        AddTopic(OpenTopics("admin@institute.example", "admin123", adminSubject), adminSubject, "Admin topic")
        Session.CloseAll()
        Dim subject = NewName("Subject")
        Dim f = OpenTopics("staff@institute.example", "staff123", subject)
        AddTopic(f, subject, "Own topic")
        Ui.Messages.Clear()
        ' Type 7 on a topic added by an administrator (Counter 1): refused.
        SelectSubject(f, adminSubject)
        ClickCell(f.dgvTopic, "Admin topic")
        f.btn_edit.PerformClick()
        f.btn_remove.PerformClick()
        CollectionAssert.AreEqual({"You do not have permission to update this Topic", "You do not have permission to remove this Topic"}, Ui.Messages)
        ' Rights follow the current row: a click on an own topic, then the keyboard onto the administrator's.
        AddTopic(f, adminSubject, "Own topic 2")
        SelectSubject(f, adminSubject)
        ClickCell(f.dgvTopic, "Own topic 2")
        ' Moves the current row without raising a click, as the keyboard would. Remove must still
        ' refuse, so rights are checked against the current row and not only on a click.
        f.dgvTopic.CurrentCell = f.dgvTopic.Rows(Array.IndexOf(Names(f.dgvTopic), "Admin topic")).Cells(0)
        f.btn_remove.PerformClick()
        Assert.AreEqual("You do not have permission to remove this Topic", Ui.LastMessage)
        common.userTypeID = 19
        ' Type 19 gets edit rights on the administrator's topic.
        Assert.IsTrue(CanEdit(f, f.dgvTopic, "Admin topic"))
        SelectSubject(f, subject)
        common.userTypeID = 7
        ' Back under the own subject, type 7 gets edit rights on its own topic.
        Assert.IsTrue(CanEdit(f, f.dgvTopic, "Own topic"))
        ' A type outside the list, on another user's topic; then as that topic's group owner.
        common.userTypeID = 1
        common.originalUserID = 99
        Assert.IsFalse(CanEdit(f, f.dgvTopic, "Own topic"))
        ' pGroupOwnerID is given the same value as originalUserID, which brings the rights back
        ' while the type is still 1.
        common.pGroupOwnerID = 99
        Assert.IsTrue(CanEdit(f, f.dgvTopic, "Own topic"))
    End Sub
End Class
