''' <summary>
''' Runs a worker method while WaitWindowGUI is shown modally. Show returns what the worker put
''' in e.Result, and throws again whatever the worker threw, so the caller's Catch blocks see it.
''' </summary>
Public Class WaitWindow
    Public Delegate Sub MethodInvoker(Of T)(ByVal parameter As T)

    Friend _WorkerMethod As EventHandler(Of WaitWindowEventArgs)
    Friend _Args As New List(Of Object)

    Public Shared Function Show(ByVal workerMethod As EventHandler(Of WaitWindowEventArgs)) As Object
        Dim window As New WaitWindow
        window._WorkerMethod = workerMethod
        Using gui As New WaitWindowGUI(window)
            gui.ShowDialog()
            ' Mono gives the focus back to no control when the dialog closes: put it on the caller's.
            Dim caller As ContainerControl = TryCast(workerMethod.Target, ContainerControl)
            If caller IsNot Nothing AndAlso caller.ActiveControl IsNot Nothing Then caller.ActiveControl.Focus()
            If gui._Error IsNot Nothing Then Throw gui._Error
            Return gui._Result
        End Using
    End Function
End Class
