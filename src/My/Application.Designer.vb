Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DradeTro.frmLogin
        End Sub
    End Class
End Namespace
