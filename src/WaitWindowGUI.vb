''' <summary>
''' A small form near the top right of the primary screen that runs its parent WaitWindow's worker
''' method off the UI thread once shown, then closes. OnShown starts DoWork through an async
''' delegate. DoWork hands the parent's _Args to the worker in a WaitWindowEventArgs and returns its
''' Result. WorkComplete returns to the UI thread, stores the value in _Result or the worker's
''' exception in _Error, and closes the form.
''' </summary>
Friend Class WaitWindowGUI

    Public Sub New(ByVal parent As WaitWindow)
        InitializeComponent()

        _Parent = parent

        Me.Top = Screen.PrimaryScreen.WorkingArea.Top + 32
        Me.Left = Screen.PrimaryScreen.WorkingArea.Right - Me.Width - 32
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        ControlPaint.DrawBorder3D(e.Graphics, Me.ClientRectangle, Border3DStyle.Raised)

    End Sub


    Private _Parent As WaitWindow
    Friend _Result As Object
    Friend _Error As Exception

    Private threadResult As IAsyncResult
    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)

        Dim caller As FunctionInvoker(Of Object) = AddressOf DoWork

        threadResult = caller.BeginInvoke(AddressOf WorkComplete, caller)

    End Sub

    Friend Function DoWork() As Object
        Dim args As New WaitWindowEventArgs(_Parent, _Parent._Args)

        If _Parent._WorkerMethod IsNot Nothing Then
            _Parent._WorkerMethod(Me, args)
        End If

        Return args.Result
    End Function


    Private Sub WorkComplete(ByVal results As IAsyncResult)
        ' If the form is already disposed, it stops before any Invoke is attempted.
        If Me.IsDisposed Then Return

        If Me.InvokeRequired Then
            Me.Invoke(New WaitWindow.MethodInvoker(Of IAsyncResult)(AddressOf WorkComplete), results)
        Else

            Try
                ' EndInvoke rethrows an exception raised by the worker, so that exception ends up
                ' in _Error.
                _Result = DirectCast(results.AsyncState, FunctionInvoker(Of Object)).EndInvoke(results)
            Catch ex As Exception
                _Error = ex
            End Try

            Me.Close()
        End If

    End Sub

    Friend Sub SetMessage(ByVal message As String)
    End Sub

    Friend Sub Cancel()
        Me.Invoke(New MethodInvoker(AddressOf Close))
    End Sub

    Private Delegate Function FunctionInvoker(Of T)() As T

End Class
