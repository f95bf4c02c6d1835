''' <summary>
''' Checks both directions of OptionGroup.Mytext: setting it checks the radio button whose Tag
''' equals the value, and clicking a button sets it to that Tag. The group is shown on a form first.
''' A value matching no tag, such as 0, unchecks all the buttons, and clicking an untagged button
''' leaves Mytext unchanged.
''' </summary>
Public Class OptionGroupTests
    <Test> Public Sub MytextChecksTheTaggedButtonAndAClickSetsIt()
        Dim group As New OptionGroup
        Dim a As New RadioButton With {.Tag = "1", .Top = 10}
        Dim b As New RadioButton With {.Tag = "2", .Top = 40}
        Dim untagged As New RadioButton With {.Top = 70}
        group.Controls.AddRange({a, b, untagged})
        Using form As New Form
            form.Controls.Add(group)
            form.Show()
            group.Mytext = "2"
            Assert.AreEqual({False, True}, {a.Checked, b.Checked})
            group.Mytext = 0
            Assert.AreEqual({False, False}, {a.Checked, b.Checked})
            a.PerformClick()
            Assert.AreEqual("1", group.Mytext)
            untagged.PerformClick()
            Assert.AreEqual("1", group.Mytext)
        End Using
    End Sub
End Class
