''' <summary>
''' Drives signing in through Session.SignIn and the login form, then checks the main window it
''' opens, the message for each refused attempt, frmLogin's version check, the side menu, switching
''' groups, signing out and in again, and the photo fetched at sign-in. FormTests resets Ui before
''' each test, so Ui.Messages holds only that test's messages, and it closes the forms after.
''' Private members such as CheckVersion are reached through reflection rather than the UI.
''' </summary>
Public Class LoginTests
    Inherits FormTests

    <Test> Public Sub SigningInOpensTheMainWindowWithTheUsersNameAndGroups()
        Dim mdi = Session.SignIn("staff@institute.example", "staff123")
        ' The collected messages go into the failure text, so a refused sign-in shows its reason.
        Assert.IsNotNull(mdi, String.Join(" | ", Ui.Messages))
        Assert.AreEqual("Ravi S Staff", mdi.lblUserName.Text)
        Dim menu = CType(mdi.flpMenuStrip.Controls("MenuStrip1"), MenuStrip)
        ' Group items are picked out by their tsiGroup_ name prefix. The expected order has
        ' Institute Home before the user's own group, and each item must sit on the strip itself
        ' rather than in its overflow.
        Dim groups = menu.Items.Cast(Of ToolStripItem).Where(Function(i) i.Name.StartsWith("tsiGroup_")).ToList()
        CollectionAssert.AreEqual({"Institute Home", "CS Staff Group"}, groups.Select(Function(i) i.Text).ToArray())
        For Each item In groups
            Assert.AreEqual(ToolStripItemPlacement.Main, item.Placement, item.Text)
        Next
        Assert.IsInstanceOf(Of frmQuestion)(mdi.SplitContainer.Panel1.Controls(0))
    End Sub
    <Test> Public Sub LoginRefusals()
        ' One attempt for each refusal: blank name, blank password, wrong password, unknown user,
        ' and locked account. The unknown user gets the same message as a wrong password.
        For Each attempt In {({"", "x"}), ({"staff@institute.example", ""}), ({"staff@institute.example", "wrong"}), ({"nobody@institute.example", "x"}), ({"locked@institute.example", "locked123"})}
            Assert.IsNull(Session.SignIn(attempt(0), attempt(1)))
        Next
        CollectionAssert.AreEqual({"Enter User Name", "Enter Password", "Incorrect Password, Try Again", "Incorrect Password, Try Again",
                                   "Your account has been locked, please contact to your faculty/HOD to unlock your account."}, Ui.Messages)
        ' The service checks the password: the client gets no row for a wrong one, and never the password.
        Dim ws As New DradeTro.VelriNix.WebService_Pagination
        Assert.AreEqual(0, ws.GetUserDetails7("staff@institute.example", "wrong").Tables(0).Rows.Count)
        Assert.IsFalse(ws.GetUserDetails7("staff@institute.example", "staff123").Tables(0).Columns.Contains("UserPassword"))
    End Sub

    ''' <summary>
    ''' Builds a table with the four columns CheckVersion reads, one row per array, and invokes the
    ''' private method by reflection on a new login form, returning its string.
    ''' </summary>
    Private Function CheckVersion(ByVal ParamArray rows()() As Object) As String
        Dim dt As New DataTable
        For Each column In {"VersionID", "IsActive", "IsMessage", "VersionMessage"}
            dt.Columns.Add(column, If(column = "VersionMessage", GetType(String), GetType(Integer)))
        Next
        For Each row In rows
            dt.Rows.Add(row)
        Next
        Return CStr(GetType(frmLogin).GetMethod("CheckVersion", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(New frmLogin, {dt}))
    End Function

    ''' <summary>
    ''' Traced cases: an active row for version 10 returns "". With rows for 9 (active) and 10
    ''' (inactive), the first row's message "first" comes back. An active 11 gives "old". No rows
    ''' give "Error occured.". IsMessage 1 on an active 10 still returns "" but shows "News" in a
    ''' message box.
    ''' </summary>
    <Test> Public Sub CheckVersionBranches()
        Assert.AreEqual("", CheckVersion({10, 1, 0, "current"}))
        Assert.AreEqual("first", CheckVersion({9, 1, 0, "first"}, {10, 0, 0, "off"}))
        Assert.AreEqual("old", CheckVersion({11, 1, 0, "old"}))
        Assert.AreEqual("Error occured.", CheckVersion())
        Assert.AreEqual("", CheckVersion({10, 1, 1, "News"}))
        Assert.AreEqual("News", Ui.LastMessage)
    End Sub

    ''' <summary>
    ''' Each menu click must replace, not stack, the screen in Panel1. It must set the title to
    ''' "VelriNix :: " plus the screen name and dispose the screen it replaced. previous carries
    ''' each screen into the next pass so its disposal can be checked.
    ''' </summary>
    <Test> Public Sub TheSideMenuOpensEachScreen()
        Dim mdi = Session.SignIn("admin@institute.example", "admin123")
        Dim previous = mdi.SplitContainer.Panel1.Controls(0)
        For Each item In {(mdi.menustripAddSubjects, GetType(frmSubject), "Add & Edit Subject"), (mdi.menustripAddTopic, GetType(frmTopic), "Add & Edit Topic"),
                          (mdi.tsmiSummary, GetType(frmAddSummary), "Add & Edit Summary"), (mdi.menustripAddQuestions, GetType(frmQuestion), "Add & Edit Questions")}
            item.Item1.PerformClick()
            Assert.IsInstanceOf(item.Item2, mdi.SplitContainer.Panel1.Controls(0))
            Assert.AreEqual(1, mdi.SplitContainer.Panel1.Controls.Count)
            Assert.AreEqual("VelriNix :: " & item.Item3, mdi.Text)
            Assert.IsTrue(previous.IsDisposed, "the screen left is closed")
            previous = mdi.SplitContainer.Panel1.Controls(0)
        Next
    End Sub

    ''' <summary>
    ''' Clicking the group item sets both pgroupID and pGroupOwnerID to 2 for this group, and opens
    ''' the question screen under a title that names the group.
    ''' </summary>
    <Test> Public Sub AGroupItemSwitchesTheGroup()
        Dim mdi = Session.SignIn("staff@institute.example", "staff123")
        Dim menu = CType(mdi.flpMenuStrip.Controls("MenuStrip1"), MenuStrip)
        menu.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = "CS Staff Group").PerformClick()
        Assert.AreEqual({2L, 2L}, {common.pgroupID, common.pGroupOwnerID})
        Assert.AreEqual("VelriNix :: CS Staff Group :: Add & Edit Question", mdi.Text)
        Assert.IsInstanceOf(Of frmQuestion)(mdi.SplitContainer.Panel1.Controls(0))
    End Sub

    ''' <summary>
    ''' Signing out either disposes or hides the main window. The visible login form is taken as the
    ''' last visible one among OpenForms, and filling its boxes and pressing OK must give a new
    ''' visible main window showing the other user's name.
    ''' </summary>
    <Test> Public Sub SigningOutAndInAgain()
        Dim mdi = Session.SignIn("staff@institute.example", "staff123")
        mdi.ToolStripButtonSignOut.PerformClick()
        Ui.Settle()
        Assert.IsTrue(mdi.IsDisposed Or Not mdi.Visible)
        Dim login = Application.OpenForms.OfType(Of frmLogin).Last(Function(f) f.Visible)
        login.txtUserName.Text = "admin@institute.example"
        login.txtPassword.Text = "admin123"
        login.btnOK.PerformClick()
        Ui.Settle()
        Dim again = Application.OpenForms.OfType(Of DradeTroMDI).Last(Function(f) f.Visible)
        Assert.AreEqual("Asha K Admin", again.lblUserName.Text)
    End Sub

    ''' <summary>
    ''' The photo is deleted first so that sign-in must fetch it again into UserFiles. Two pixel
    ''' colours of the displayed image then tie it to the fetched picture.
    ''' </summary>
    <Test> Public Sub TheUsersPhotoIsDownloadedFromTheSiteAndShown()
        Dim photo = IO.Path.Combine(Application.StartupPath, "UserFiles", "staff.png")
        IO.File.Delete(photo)
        Dim mdi = Session.SignIn("staff@institute.example", "staff123")
        Assert.IsTrue(IO.File.Exists(photo))
        Dim shown = CType(mdi.picPhoto.Image, Drawing.Bitmap)
        Assert.AreEqual({&HFF9CB3C7, &HFF3B4A5A}, {shown.GetPixel(5, 5).ToArgb(), shown.GetPixel(63, 56).ToArgb()})
    End Sub
End Class
