''' <summary>
''' Answers the program's message boxes and modal forms while a test drives its forms, and keeps
''' the text of each message box, as a user reading them would.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button clicked on a message box that has it; otherwise its first button.</summary>
    Public Answer As String = "Yes"
    ''' <summary>Run once for each other modal form that opens; without it the form is closed.</summary>
    Public OnDialog As Action(Of Form)
    Private WithEvents timer As Timer
    Private ReadOnly handled As New List(Of Form)

    Public Sub Reset()
        Messages.Clear()
        Answer = "Yes"
        OnDialog = Nothing
        If timer Is Nothing Then
            timer = New Timer With {.Interval = 50}
            timer.Start()
        End If
    End Sub

    Public ReadOnly Property LastMessage As String
        Get
            Return If(Messages.Count = 0, Nothing, Messages(Messages.Count - 1))
        End Get
    End Property

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse handled.Contains(f) OrElse TypeOf f Is WaitWindowGUI Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                handled.Add(f)
                Messages.Add(CStr(GetField(f, "msgbox_text")))
                Dim buttons = CType(GetField(f, "buttons"), Button()).Where(Function(b) b IsNot Nothing).ToList()
                Dim choice = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Answer), buttons(0))
                f.BeginInvoke(New MethodInvoker(AddressOf choice.PerformClick))
            ElseIf f.Modal Then
                handled.Add(f)
                Dim action = If(OnDialog, Sub(d As Form) d.Close())
                f.BeginInvoke(New MethodInvoker(Sub() action(f)))
            End If
        Next
    End Sub

    Public Function GetField(ByVal target As Object, ByVal name As String) As Object
        Dim t As Type = target.GetType()
        Do
            Dim field = t.GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
            If field IsNot Nothing Then Return field.GetValue(target)
            t = t.BaseType
        Loop
    End Function

    ''' <summary>Runs xdotool on this display, as a user's mouse and keyboard; returns what it printed.</summary>
    Public Function Xdotool(ByVal args As String) As String
        Dim p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    ''' <summary>Clicks into the box with the mouse and types the text on the keyboard.</summary>
    Public Sub ClickAndType(ByVal box As Control, ByVal text As String)
        Dim centre = box.PointToScreen(New Drawing.Point(box.Width \ 2, box.Height \ 2))
        Xdotool(String.Format("mousemove {0} {1} click 1", centre.X, centre.Y))
        Settle()
        Xdotool("type --delay 50 """ & text & """")
        Settle()
    End Sub

    ''' <summary>Lets the forms handle what is waiting, as the message loop would between clicks.</summary>
    Public Sub Settle()
        For i As Integer = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub
End Module
