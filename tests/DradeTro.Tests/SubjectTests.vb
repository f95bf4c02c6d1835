Imports System.Reflection

''' <summary>Set-up and steps shared by the tests of Add &amp; Edit Subjects and Add &amp; Edit Topics.</summary>
Public MustInherit Class ScreenTests
    Inherits FormTests

    ''' <summary>
    ''' Appends the first eight hex digits of a new GUID to the prefix, e.g. "Subject 3f2a9c1b". The
    ''' service's data file lasts the whole test run, so this keeps one test's rows apart from every
    ''' other test's rows.
    ''' </summary>
    Protected Shared Function NewName(ByVal prefix As String) As String
        Return prefix & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Clicks the menu item and lets the resulting UI work finish. It then takes control 0 of the
    ''' main window's Panel1 as the screen, so the opened screen must end up at index 0 of that
    ''' panel.
    ''' </summary>
    Protected Shared Function Open(Of T As Form)(ByVal mdi As DradeTroMDI, ByVal menuItem As ToolStripItem) As T
        menuItem.PerformClick()
        Ui.Settle()
        Return Session.Screen(Of T)(mdi)
    End Function

    ''' <summary>
    ''' Signs in and opens Add &amp; Edit Subjects in one step. The form returned belongs to the
    ''' main window that SignIn found.
    ''' </summary>
    Protected Shared Function OpenSubjects(ByVal user As String, ByVal password As String) As frmSubject
        Dim mdi = Session.SignIn(user, password)
        Return Open(Of frmSubject)(mdi, mdi.menustripAddSubjects)
    End Function

    ''' <summary>Signs in, adds the subjects through Add &amp; Edit Subjects, then opens Add &amp; Edit Topics.</summary>
    Protected Shared Function OpenTopics(ByVal user As String, ByVal password As String, ByVal ParamArray subjects() As String) As frmTopic
        ' Every subject is saved through the Subjects screen before the Topics screen opens, so
        ' the Topics screen's subject list can already offer them.
        Dim mdi = Session.SignIn(user, password)
        Dim f = Open(Of frmSubject)(mdi, mdi.menustripAddSubjects)
        For Each subject In subjects
            AddSubject(f, subject)
        Next
        Return Open(Of frmTopic)(mdi, mdi.menustripAddTopic)
    End Function

    ''' <summary>
    ''' Settle lets the save's message and grid refresh happen before the caller reads Ui.Messages
    ''' or the grid. A blank name such as "   " goes through the same path, so the empty-name
    ''' refusal can be reached.
    ''' </summary>
    Protected Shared Sub AddSubject(ByVal f As frmSubject, ByVal name As String)
        f.txtsubname.Text = name
        f.btn_save.PerformClick()
        Ui.Settle()
    End Sub

    Protected Shared Sub SelectSubject(ByVal f As frmTopic, ByVal subject As String)
        ' FindStringExact returns -1 when no item matches exactly. That index clears the selection
        ' instead of throwing, so a misspelt subject only shows up later as a wrong topic list.
        f.cmb_subject.SelectedIndex = f.cmb_subject.FindStringExact(subject)
        Ui.Settle()
    End Sub

    ''' <summary>
    ''' Follows a user's steps in this order: choose the subject, press Add New, type the name, then
    ''' save.
    ''' </summary>
    Protected Shared Sub AddTopic(ByVal f As frmTopic, ByVal subject As String, ByVal name As String)
        SelectSubject(f, subject)
        f.btn_addnew.PerformClick()
        f.txttopic.Text = name
        f.btn_save.PerformClick()
        Ui.Settle()
    End Sub

    Protected Shared Function Names(ByVal grid As DataGridView) As String()
        ' Reads the first column of each row, in grid order, as a string. Tests compare these
        ' names with the ones they added.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>A user's click on the name of a row: the row becomes current, then the grid reports the click.</summary>
    Protected Shared Sub ClickCell(ByVal grid As DataGridView, ByVal name As String)
        ' Array.IndexOf gives -1 for a name the grid lacks, and Rows(-1) then throws, so a missing
        ' row fails the test at this point.
        Dim row = Array.IndexOf(Names(grid), name)
        ' The row is made current before the click is reported, as with a real mouse click.
        ' Handlers that read the current row depend on this order.
        grid.CurrentCell = grid.Rows(row).Cells(0)
        ' OnCellContentClick is protected, so reflection calls it to raise CellContentClick for
        ' column 0 of the row found above.
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(0, row)})
        Ui.Settle()
    End Sub

    ''' <summary>Whether a click on the row leaves the screen's edit rights on.</summary>
    Protected Shared Function CanEdit(ByVal f As Form, ByVal grid As DataGridView, ByVal name As String) As Boolean
        ' The result comes from the form's private isUpdateEnable field, read through Ui.GetField
        ' after the click, not from the state of the buttons.
        ClickCell(grid, name)
        Return CBool(Ui.GetField(f, "isUpdateEnable"))
    End Function

    Protected Shared Function Stored(ByVal table As String, ByVal column As String, ByVal value As String) As DataRow
        ' Reads the file again on each call, so the result reflects the latest save. The filter
        ' takes the form SubjectName = 'Subject 3f2a9c1b'. FirstOrDefault gives Nothing when no
        ' row matches.
        Return StandInService.StoredTable(table).Select(column & " = '" & value & "'").FirstOrDefault()
    End Function
End Class

''' <summary>Add &amp; Edit Subjects, opened from the main window's side menu after signing in.</summary>
Public Class SubjectTests
    Inherits ScreenTests

    <Test> Public Sub SaveAddsTheSubjectAndRefusesAnEmptyOrListedName()
        Dim f = OpenSubjects("staff@institute.example", "staff123")
        Assert.AreEqual(Drawing.Point.Empty, f.Location, "the screen sits at the top left of the main window's panel")
        Dim name = NewName("Subject")
        ' The three saves are a blank name, a new name and the same name again. The messages must
        ' arrive in exactly this order.
        AddSubject(f, "   ")
        AddSubject(f, name)
        AddSubject(f, name)
        CollectionAssert.AreEqual({"Enter subject name", "New Subject Added Successfully", "Subject name is already exists"}, Ui.Messages)
        CollectionAssert.Contains(Names(f.dgvSubject), name)
        Dim row = Stored("Subjects", "SubjectName", name)
        ' Checks the stored row's section, user, counter and group in a single array comparison.
        Assert.AreEqual({1, 2L, 0, 1L}, {row("Section"), row("UserID"), row("Counter"), row("GroupID")})
    End Sub

    <Test> Public Sub EachSectionListsItsOwnSubjects()
        Dim f = OpenSubjects("staff@institute.example", "staff123")
        Assert.AreEqual("Computer Science", f.rdbStreamName.Text)
        Dim branch = NewName("Branch")
        Dim aptitude = NewName("Aptitude")
        AddSubject(f, branch)
        ' Clicks a row of the default section before switching to General Aptitude. The switch
        ' must then empty the name box and disable Update, so the clicked row does not carry over
        ' into the other section.
        ClickCell(f.dgvSubject, branch)
        f.rdbGeneralAptitude.Checked = True
        Ui.Settle()
        Assert.AreEqual("", f.txtsubname.Text)
        Assert.IsFalse(f.btn_update.Enabled)
        AddSubject(f, aptitude)
        CollectionAssert.Contains(Names(f.dgvSubject), aptitude)
        ' Each section's grid lists only its own subjects.
        CollectionAssert.DoesNotContain(Names(f.dgvSubject), branch)
        f.rdbStreamName.Checked = True
        Ui.Settle()
        CollectionAssert.Contains(Names(f.dgvSubject), branch)
        CollectionAssert.DoesNotContain(Names(f.dgvSubject), aptitude)
        ' The General Aptitude subject is stored with Section 2, where the first test saw 1 for
        ' the default section.
        Assert.AreEqual(2, Stored("Subjects", "SubjectName", aptitude)("Section"))
    End Sub

    <Test> Public Sub UpdateRenamesTheClickedSubject()
        Dim f = OpenSubjects("staff@institute.example", "staff123")
        Dim name = NewName("Subject")
        Dim other = NewName("Subject")
        AddSubject(f, name)
        AddSubject(f, other)
        ClickCell(f.dgvSubject, other)
        ' The click loads the row's name into the text box.
        Assert.AreEqual(other, f.txtsubname.Text)
        f.txtsubname.Text = other & " renamed"
        f.btn_update.PerformClick()
        Ui.Settle()
        Assert.AreEqual("Subject name updated successfully", Ui.LastMessage)
        CollectionAssert.Contains(Names(f.dgvSubject), other & " renamed")
        Assert.IsNotNull(Stored("Subjects", "SubjectName", other & " renamed"))
        ' The other subject is still stored under its old name, so the update changed only the
        ' clicked row.
        Assert.IsNotNull(Stored("Subjects", "SubjectName", name))
    End Sub

    <Test> Public Sub RemoveAsksThenDeletesTheSubjectWithItsTopics()
        Dim name = NewName("Subject")
        Dim topic = NewName("Topic")
        ' Adds a topic under the subject first, so the test can later check that deleting the
        ' subject also deletes its topics.
        AddTopic(OpenTopics("staff@institute.example", "staff123", name), name, topic)
        ' OpenTopics returns only the Topics form, so the main window is found again as the last
        ' open DradeTroMDI.
        Dim mdi = Application.OpenForms.OfType(Of DradeTroMDI).Last()
        Dim f = Open(Of frmSubject)(mdi, mdi.menustripAddSubjects)
        ClickCell(f.dgvSubject, name)
        ' Ui.Answer sets the reply the confirmation question receives. "No" must leave the row
        ' stored.
        Ui.Answer = "No"
        f.btn_remove.PerformClick()
        Ui.Settle()
        Assert.IsNotNull(Stored("Subjects", "SubjectName", name))
        Ui.Answer = "Yes"
        f.btn_remove.PerformClick()
        Ui.Settle()
        Assert.AreEqual("Subject Deleted Successfully", Ui.LastMessage)
        CollectionAssert.DoesNotContain(Names(f.dgvSubject), name)
        Assert.IsNull(Stored("Subjects", "SubjectName", name))
        ' The subject's topic is gone from the stored data as well.
        Assert.IsNull(Stored("Topics", "TopicName", topic))
    End Sub

    <Test> Public Sub CancelClearsTheForm()
        Dim f = OpenSubjects("staff@institute.example", "staff123")
        Dim name = NewName("Subject")
        AddSubject(f, name)
        ClickCell(f.dgvSubject, name)
        ' No Settle follows Cancel, so the cleared box and the button states must be in place as
        ' soon as the click returns.
        f.btn_cancel.PerformClick()
        Assert.AreEqual("", f.txtsubname.Text)
        Assert.AreEqual({True, False, False}, {f.btn_save.Enabled, f.btn_update.Enabled, f.btn_remove.Enabled})
    End Sub

    <Test> Public Sub UserType19ListsTheSubjectsWithoutEditButtons()
        Dim mdi = Session.SignIn("staff@institute.example", "staff123")
        Dim name = NewName("Subject")
        AddSubject(Open(Of frmSubject)(mdi, mdi.menustripAddSubjects), name)
        ' The user type is changed before the screen opens again, so the new instance applies type
        ' 19 when it loads.
        common.userTypeID = 19
        Dim f = Open(Of frmSubject)(mdi, mdi.menustripAddSubjects)
        CollectionAssert.Contains(Names(f.dgvSubject), name)
        Assert.AreEqual({False, False, False, False}, {f.btn_save.Visible, f.btn_update.Visible, f.btn_remove.Visible, f.btn_cancel.Visible})
    End Sub

    <Test> Public Sub ClickingARowGrantsEditRightsByOwnerGroupOwnerTypeAndCounter()
        Dim locked = NewName("Admin subject")
        ' The subject is added under the administrator sign-in. CloseAll then closes every form,
        ' so the staff sign-in that follows starts from a fresh main window.
        AddSubject(OpenSubjects("admin@institute.example", "admin123"), locked)
        Session.CloseAll()
        Dim f = OpenSubjects("staff@institute.example", "staff123")
        Dim own = NewName("Subject")
        AddSubject(f, own)
        ' Clearing here means the next assertion sees only the two refusal messages.
        Ui.Messages.Clear()
        ' Type 7 on a row added by an administrator (Counter 1): refused.
        ClickCell(f.dgvSubject, locked)
        f.btn_update.PerformClick()
        f.btn_remove.PerformClick()
        CollectionAssert.AreEqual({"You do not have permission to update this subject", "You do not have permission to remove this subject"}, Ui.Messages)
        ' The same staff user keeps edit rights on a subject it added itself.
        Assert.IsTrue(CanEdit(f, f.dgvSubject, own))
        ' A type outside the list, on another user's row; then as that row's group owner.
        common.userTypeID = 1
        common.originalUserID = 99
        Assert.IsFalse(CanEdit(f, f.dgvSubject, own))
        ' pGroupOwnerID is given the same value as originalUserID, which brings the rights back
        ' while the type is still 1.
        common.pGroupOwnerID = 99
        Assert.IsTrue(CanEdit(f, f.dgvSubject, own))
        common.userTypeID = 19
        ' Type 19 gets edit rights even on the administrator's row, which type 7 was refused.
        Assert.IsTrue(CanEdit(f, f.dgvSubject, locked))
    End Sub
End Class
