''' <summary>The group items of the main window's side menu.</summary>
Public Class MenuTests
    Inherits FormTests

    ''' <summary>
    ''' AddRemoveMenustrips reads the shared friends-wall flag, so it is cleared after each test to
    ''' keep a leftover True out of later menus.
    ''' </summary>
    <TearDown> Public Sub LeaveTheFriendsWall()
        common.pisFriendsWall = False
    End Sub

    ''' <summary>
    ''' Items after the first seven on the strip are taken as the group items.
    ''' </summary>
    Private Function GroupItems(ByVal mdi As DradeTroMDI) As ToolStripItem()
        Dim menu = CType(mdi.flpMenuStrip.Controls("MenuStrip1"), MenuStrip)
        Return menu.Items.Cast(Of ToolStripItem).Skip(7).ToArray()
    End Function

    <Test> Public Sub AFriendsWallListsOnlyTheFriendsGroupsAndAGroupClickOpensIt()
        Dim mdi = Session.SignIn("staff@institute.example", "staff123")
        common.pdtFriendGroups = common.pdtGroups.Clone()
        common.pdtFriendGroups.Rows.Add(9, "Friend's Algorithms Circle", 0, DBNull.Value)
        common.pisFriendsWall = True
        mdi.AddRemoveMenustrips()
        Dim item = GroupItems(mdi).Single()
        ' With the friends wall on, only the row added to pdtFriendGroups becomes an item. Its
        ' text is cut to 21 characters plus "...", while the tooltip keeps the full name.
        Assert.AreEqual({"tsiGroup_0_9_0_0", "Friend's Algorithms C...", "Friend's Algorithms Circle"}, {item.Name, item.Text, item.ToolTipText})
        item.PerformClick()
        Ui.Settle()
        ' Opening a friend's group sets pgroupID to 9 and leaves isDefaultGroup and pGroupOwnerID
        ' at 0.
        Assert.AreEqual({9L, 0L, 0L}, {common.pgroupID, common.isDefaultGroup, common.pGroupOwnerID})
        Assert.AreEqual("VelriNix :: Friend's Algorithms C... :: Add & Edit Question", mdi.Text)
        Assert.IsInstanceOf(Of frmQuestion)(mdi.SplitContainer.Panel1.Controls.Cast(Of Control).Single())
        common.pisFriendsWall = False
        mdi.AddRemoveMenustrips()
        ' Turning the wall off and rebuilding brings back the user's own two groups.
        CollectionAssert.AreEqual({"tsiGroup_0_1_1_0", "tsiGroup_1_2_0_2"}, GroupItems(mdi).Select(Function(i) i.Name))
    End Sub

    ''' <summary>
    ''' The added row "Hidden", with 1 in its last column, gives a third item for user types 0 and
    ''' 5. It is left out, leaving 2 items, for types 1 and 4.
    ''' </summary>
    <Test> Public Sub HiddenGroupsAreLeftOutOnlyForUserTypes1To4()
        Dim mdi = Session.SignIn("staff@institute.example", "staff123")
        common.pdtGroups.Rows.Add(5, "Hidden", 2, 1)
        Dim counts As New List(Of Integer)
        For Each type As Integer In {0, 1, 4, 5}
            common.userTypeID = type
            mdi.AddRemoveMenustrips()
            counts.Add(GroupItems(mdi).Length)
        Next
        CollectionAssert.AreEqual({3, 2, 2, 3}, counts)
    End Sub
End Class
