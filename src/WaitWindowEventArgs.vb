''' <summary>
''' Carries the WaitWindow and its argument list into a worker method, and carries back the worker's
''' Result.
''' </summary>
Public Class WaitWindowEventArgs
    Inherits EventArgs

    Public Sub New(ByVal GUI As WaitWindow, ByVal args As List(Of Object))
        _Window = GUI
        _Arguments = args
    End Sub

    Private _Window As WaitWindow
    Public ReadOnly Property Window() As WaitWindow
        Get
            Return _Window
        End Get
    End Property

    Private _Arguments As List(Of Object)
    Public ReadOnly Property Arguments() As List(Of Object)
        Get
            Return _Arguments
        End Get
    End Property

    Private _Result As Object
    ''' <summary>
    ''' Result starts as Nothing. WaitWindowGUI.DoWork returns whatever the worker assigns here.
    ''' </summary>
    Public Property Result() As Object
        Get
            Return _Result
        End Get
        Set(ByVal value As Object)
            _Result = value
        End Set
    End Property

End Class
