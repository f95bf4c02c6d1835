Public Class LoginTests
    <SetUp> Public Sub SetUp()
        Ui.Reset()
    End Sub

    <TearDown> Public Sub TearDown()
        Session.CloseAll()
    End Sub

    <Test> Public Sub SigningInOpensTheMainWindowWithTheUsersNameAndGroups()
        Dim mdi = Session.SignIn("staff@institute.example", "staff123")
        Assert.IsNotNull(mdi, String.Join(" | ", Ui.Messages))
        Assert.AreEqual("Ravi S Staff", mdi.lblUserName.Text)
        Dim menu = CType(mdi.flpMenuStrip.Controls("MenuStrip1"), MenuStrip)
        Dim groups = menu.Items.Cast(Of ToolStripItem).Where(Function(i) i.Name.StartsWith("tsiGroup_")).ToList()
        CollectionAssert.AreEqual({"Institute Home", "CS Staff Group"}, groups.Select(Function(i) i.Text).ToArray())
        For Each item In groups
            Assert.AreEqual(ToolStripItemPlacement.Main, item.Placement, item.Text)
        Next
        Assert.IsInstanceOf(Of frmQuestion)(mdi.SplitContainer.Panel1.Controls(0))
    End Sub
End Class
