''' <summary>
''' Ctrl+C and Print Screen in an open form replace the clipboard with the copyright notice, for
''' the users each form's KeyUp handler picks.
''' </summary>
Public Class CopyNoticeTests
    Inherits FormTests

    Private Const Untouched As String = "copied text"

    ''' <summary>
    ''' Releases the key in the focused control as the message loop hands it on, and returns what
    ''' the clipboard then holds.
    ''' </summary>
    Private Function ClipboardAfter(ByVal target As Control, ByVal key As Keys) As String
        Clipboard.SetText(Untouched)
        Dim args As Object() = {Message.Create(target.Handle, &H101, New IntPtr(CInt(key)), IntPtr.Zero)}
        GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, args)
        Ui.Settle()
        Return Clipboard.GetText()
    End Function

    <Test> Public Sub ExplanationAndEnlargedViewShowTheNoticeExceptToDemoAndTrialUsers()
        Dim explanation As New frmExplanation
        Dim enlarged As New frmEnlargedView
        explanation.Show()
        enlarged.Show()
        For Each type As Integer In {0, 7, CommonVariables.UserType.Demo, CommonVariables.UserType.Trial}
            common.userTypeID = type
            For Each box As RichTextBox In {explanation.rtfExplanation, enlarged.rtfEnlarge}
                For Each key As Keys In {Keys.ControlKey, Keys.PrintScreen}
                    Dim text = ClipboardAfter(box, key)
                    If type = CommonVariables.UserType.Demo Or type = CommonVariables.UserType.Trial Then
                        Assert.AreEqual(Untouched, text, type & " " & key.ToString())
                    Else
                        StringAssert.StartsWith("Copyright(c) ", text, type & " " & key.ToString())
                    End If
                Next
            Next
        Next
    End Sub

    <Test> Public Sub SummaryShowsTheNoticeOnlyToAUserAboveType0WithCounter1()
        Dim admin = SummaryTests.OpenSummary("admin@institute.example", "admin123")
        Assert.AreEqual(Untouched, ClipboardAfter(admin.rtfSummary, Keys.ControlKey))
        Session.CloseAll()
        Dim staff = SummaryTests.OpenSummary("staff@institute.example", "staff123")
        Assert.AreEqual(Untouched, ClipboardAfter(staff.rtfSummary, Keys.PrintScreen))
        ' Load gives counter 1 only to type 0, so no user action reaches this branch.
        staff.GetType().GetField("counter", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(staff, 1)
        For Each key As Keys In {Keys.ControlKey, Keys.PrintScreen}
            StringAssert.StartsWith("Copyright(c) " & Now.Year & "-" & (Now.Year + 1), ClipboardAfter(staff.rtfSummary, key))
        Next
    End Sub
End Class
