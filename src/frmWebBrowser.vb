''' <summary>
''' Declares a class whose body is empty, so it defines no members or behavior.
''' </summary>
Public Class frmWebBrowser

End Class
