' A GroupBox that holds one string value and keeps it in step with its radio buttons through their
' Tag values. Setting Mytext checks every button whose Tag equals the value and unchecks the other
' tagged ones. Checking a button by hand copies its Tag back into the value, through a handler
' attached as each button is added. Untagged buttons are never touched by the setter.
Imports System.ComponentModel

''' <summary>
'''Represents the Radio Groups
''' </summary>
''' <remarks></remarks>
<System.Drawing.ToolboxBitmapAttribute(GetType(System.Windows.Forms.RadioButton))> _
Public Class OptionGroup
    Inherits GroupBox
    Private _myTag As String
    <Bindable(True)> _
    Public Property Mytext() As String
        Get
            Return _myTag
        End Get
        Set(ByVal value As String)
            _myTag = value
            SelectRadioButton()
        End Set
    End Property
    Private Sub SelectRadioButton()
        Dim c As Control
        For Each c In Me.Controls
            If TypeOf c Is RadioButton Then
                Dim rb As RadioButton = CType(c, RadioButton)
                If rb.Tag IsNot Nothing Then
                    ' The comparison uses the Tag's own Equals, so only a string Tag can match; an
                    ' Integer Tag of 1 never equals "1".
                    rb.Checked = rb.Tag.Equals(_myTag)
                End If
            End If
        Next
    End Sub
    Private Sub rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rb As RadioButton = CType(sender, RadioButton)
        Try
            If rb.Checked Then
                ' A checked button with no Tag throws here, and the empty Catch leaves the stored
                ' value unchanged.
                _myTag = rb.Tag.ToString
            End If
        Catch ex As Exception
        End Try
    End Sub
    Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
        MyBase.OnControlAdded(e)
        If TypeOf e.Control Is RadioButton Then
            AddHandler CType(e.Control, RadioButton).CheckedChanged, AddressOf Me.rb_CheckedChanged
        End If
    End Sub
End Class
