Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' Under Mono a web service call made on the UI thread can wait forever for a WinForms
            ' synchronization context that the blocked UI thread never pumps, so none is installed.
            System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = False
            Me.MainForm = Global.DradeTro.frmLogin
        End Sub
    End Class
End Namespace
