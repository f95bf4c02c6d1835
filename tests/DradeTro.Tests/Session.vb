''' <summary>
''' Signs in through frmLogin and closes what a test opened, without letting the program's End
''' statements end the test run.
''' </summary>
Public Module Session
    Public Function SignIn(ByVal user As String, ByVal password As String) As DradeTroMDI
        Dim login As New frmLogin
        login.Show()
        login.txtUserName.Text = user
        login.txtPassword.Text = password
        login.btnOK.PerformClick()
        Ui.Settle()
        Return Application.OpenForms.OfType(Of DradeTroMDI).LastOrDefault(Function(f) f.Visible)
    End Function

    Public Function Screen(Of T As Form)(ByVal mdi As DradeTroMDI) As T
        Return CType(mdi.SplitContainer.Panel1.Controls(0), T)
    End Function

    Public Sub CloseAll()
        common.intlogin = 1
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is DradeTroMDI Then CType(f, DradeTroMDI).isMDIForm = False
            If f.TopLevel Then f.Dispose()
        Next
        Ui.Settle()
    End Sub
End Module
