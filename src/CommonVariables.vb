Public Class CommonVariables
    ''' <summary>
    ''' User types that get no copy notice in frmExplanation and frmEnlargedView.
    ''' </summary>
    Public Enum UserType
        Demo = 6
        Trial = 9
    End Enum
End Class
