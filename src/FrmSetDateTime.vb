Imports System.Runtime.InteropServices

Public Class FrmSetDateTime
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    'set System Date Method: SystemTime Structure
    Private Structure SYSTEMTIME
        ''' <summary>
        ''' Field order and 16-bit size must match the Win32 SYSTEMTIME layout, because the
        ''' structure is passed to SetLocalTime as is.
        ''' </summary>
        Public year As Short
        Public month As Short
        Public dayOfWeek As Short
        Public day As Short
        Public hour As Short
        Public minute As Short
        Public second As Short
        Public milliseconds As Short
    End Structure
    ''' <summary>
    ''' ByRef passes a pointer to the structure, which the call requires.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="SetLocalTime", SetLastError:=True)> _
    Private Shared Function SetLocalTime(ByRef time As SYSTEMTIME) As Boolean
    End Function

    'Set System Date Method: SetDeviceTime
    Public Sub SetDeviceTime(ByVal p_NewDate As DateTime)

        'set the various properties
        Dim st As SYSTEMTIME
        st.year = CShort(p_NewDate.Year)
        st.month = CShort(p_NewDate.Month)
        ' DayOfWeek counts Sunday as 0, as SYSTEMTIME does.
        st.dayOfWeek = CShort(p_NewDate.DayOfWeek)
        st.day = CShort(p_NewDate.Day)
        st.hour = CShort(p_NewDate.Hour)
        st.minute = CShort(p_NewDate.Minute)
        st.second = CShort(p_NewDate.Second)
        st.milliseconds = CShort(p_NewDate.Millisecond)

        'attempt to set the time
        SetLocalTime(st)

    End Sub

    Private Sub btnSetSystemDateTime_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles btnSetSystemDateTime.Click

        Dim newDate As DateTime
        ' The value is set as local time, so the milliseconds field gets 230.
        newDate = Convert.ToDateTime("2014-06-24 04:51:15.230")

        SetDeviceTime(newDate)

    End Sub
End Class
