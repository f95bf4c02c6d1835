''' <summary>
''' Only users who are neither Demo nor Trial get the clipboard notice; for those two types both
''' keys are left alone.
''' </summary>
Public Class frmEnlargedView
    Private Sub EnlargedView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If (common.userTypeID <> CommonVariables.UserType.Demo) And (common.userTypeID <> CommonVariables.UserType.Trial) Then
            If e.KeyCode = Keys.ControlKey And Keys.C Then

                Clipboard.Clear()
                Clipboard.SetText("Copyright(c) 2014-2015 BRIGHTWAVE LEARNING PVT. LTD. VelriNix is protected by copyright law. Unauthorized reproduction or distribution of it or any portion of it may result in Severe civil and criminal penalties and will be prosecuted to the maximum extent possible under law.")
            End If
            ' Replacing the clipboard here overwrites whatever the copy or screenshot put there
            ' with the notice text.
            If e.KeyCode = Keys.Snapshot Then
                Clipboard.Clear()
                Clipboard.SetText("Copyright(c) 2014-2015 BRIGHTWAVE LEARNING PVT. LTD. VelriNix is protected by copyright law. Unauthorized reproduction or distribution of it or any portion of it may result in Severe civil and criminal penalties and will be prosecuted to the maximum extent possible under law.")

            End If
        End If
    End Sub
End Class
