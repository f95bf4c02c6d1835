Imports System.Net

''' <summary>
''' Login form: it checks that both fields are filled, fetches the user's DataSet from the web
''' service behind a wait window, copies the returned rows into the shared common fields, and then
''' hands over to a new DradeTroMDI form.
''' </summary>
Public Class frmLogin

    ''' <summary>
    ''' The eight Short fields mirror the Win32 SYSTEMTIME layout in order, and SetLocalTime reads
    ''' them by position, so their order must not change.
    ''' </summary>
    Private Structure SYSTEMTIME
        Public year As Short
        Public month As Short
        Public dayOfWeek As Short
        Public day As Short
        Public hour As Short
        Public minute As Short
        Public second As Short
        Public milliseconds As Short
    End Structure
    Private Declare Function SetLocalTime Lib "kernel32.dll" (ByRef time As SYSTEMTIME) As Boolean

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Also called from txtPassword_KeyDown. The DataSet is read by table index: 0 is the user row,
    ''' 1 permissions, 2 key, 3 version details, 4 default group, 5 groups, 6 current group and 7
    ''' time difference.
    ''' </summary>
    Public Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Trim runs before Len, so a whitespace-only entry counts as empty; the user name is
            ' checked first, so only one prompt shows at a time.
            If Len(Trim(txtUserName.Text)) = 0 Then
                MsgBox("Enter User Name", MsgBoxStyle.Information, "VelriNix")
                txtUserName.Focus()
                Exit Sub
            ElseIf Len(Trim(txtPassword.Text)) = 0 Then
                MsgBox("Enter Password", MsgBoxStyle.Information, "VelriNix")
                txtPassword.Focus()
                Exit Sub
            End If

            ' CheckAuthentication is the work passed to WaitWindow.Show; it stores the service
            ' result in e.Result, and ds is whatever Show returns.
            Dim ds As DataSet = WaitWindow.Show(AddressOf CheckAuthentication)


            If ds Is Nothing OrElse ds.Tables.Count = 0 Then
                MsgBox("Error Occured, Please try again", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "VelriNix")
                Exit Sub
            Else
                Dim dt As DataTable = ds.Tables(0)
                ' The version check runs before the password check, so a refused client version
                ' blocks login even with correct credentials.
                Dim retMessage As String = CheckVersion(ds.Tables(3))
                If retMessage <> "" Then
                    MsgBox(retMessage, MsgBoxStyle.Information, "VelriNix")
                    Exit Sub
                End If

                ' The service checks the password and sends no row for a wrong one.
                If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                    MsgBox("Incorrect Password, Try Again", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "VelriNix")
                    Exit Sub
                End If

                If dt.Rows(0)("IsLocked") = "1" Then
                    MsgBox("Your account has been locked, please contact to your faculty/HOD to unlock your account.", MsgBoxStyle.Information, "VelriNix")
                    Exit Sub
                End If

                Dim dr As DataRow = dt.Rows(0)
                ' Each original* copy keeps the logged-in value beside the working one, which
                ' other code may change.
                common.userID = dr("userID") : common.originalUserID = common.userID
                common.strUserContactNo = dr("ContactNo")
                ' Only StateName and CityName are tested for DBNull; the other columns are
                ' assigned directly.
                If Not IsDBNull(dr("StateName")) Then
                    common.strUserState = dr("StateName")
                End If
                If Not IsDBNull(dr("CityName")) Then
                    common.strUserCity = dr("CityName")
                End If

                common.userName = dr("UserName")
                common.userPwd = txtPassword.Text

                common.collegeStreamID = dr("StreamID") : common.collegeStreamShortName = common.GetCollegeStreamShortName(common.collegeStreamID)

                ' The full name is built as First, Middle, Last joined by single spaces, e.g. "A",
                ' "B", "C" gives "A B C".
                common.strUserFirstName = dr("FirstName") : common.strUserFullName = common.strUserFirstName
                common.strUserMiddleName = dr("MiddleName") : common.strUserFullName += " " & common.strUserMiddleName
                common.strUserLastName = dr("LastName") : common.strUserFullName += " " & common.strUserLastName

                common.userTypeID = dr("UserTypeID") : common.originalUserTypeID = common.userTypeID
                common.strPhoto = Convert.ToString(dr("Photo"))
                common.pcollegeName = Convert.ToString(dr("CollegeName"))
                common.pisFriendsWall = False

                ' For user type 0, collegeID becomes 0 and originalCollegeID is left as it was.
                If (common.userTypeID = 0) Then
                    common.collegeID = 0
                Else
                    common.collegeID = dr("CollegeID") : common.originalCollegeID = common.collegeID
                End If

                common.dbID = Convert.ToInt32(dr("StreamID"))

                ' Classification by user type: 1 to 4 give 1; 5, 8, 11 and 14 give 2; anything
                ' else, e.g. 0 or 6, gives 0.
                If (common.userTypeID > 0 And common.userTypeID < 5) Then
                    common.isIndividual = 1
                ElseIf common.userTypeID = 5 Or common.userTypeID = 8 Or common.userTypeID = 11 Or common.userTypeID = 14 Then
                    common.isIndividual = 2
                Else
                    common.isIndividual = 0
                End If

                ' Setting intlogin to 1 tells the FormClosing and FormClosed handlers not to end
                ' the application once this form is hidden or closed.
                common.intlogin = 1


                common.branchName = dr("BranchName")

                common.key = Convert.ToString(ds.Tables(2).Rows(0)(0))
                ' If table 4 has no rows, defaultGroupID and originalDefaultGroupID keep their
                ' earlier values.
                If (ds.Tables(4).Rows.Count > 0) Then
                    common.defaultGroupID = Convert.ToInt64(ds.Tables(4).Rows(0)(0))
                    common.originalDefaultGroupID = common.defaultGroupID
                End If
                If (Not ds.Tables(5) Is Nothing) Then
                    common.pdtGroups = ds.Tables(5)
                End If

                If ds.Tables(6).Rows.Count > 0 Then
                    common.pGroupName = Convert.ToString(ds.Tables(6).Rows(0)("GroupName"))
                    common.isDefaultGroup = Convert.ToInt32(ds.Tables(6).Rows(0)("IsDefaultGroup"))
                    common.pgroupID = Convert.ToInt64(ds.Tables(6).Rows(0)("GroupID"))
                End If

                ' Any failure here, whether a missing table, no rows or a non-numeric cell, falls
                ' back to the same -270 value.
                Try
                    If Not ds.Tables(7) Is Nothing Then
                        common.intTimeDifference = Convert.ToInt32(ds.Tables(7).Rows(0)(0))
                    Else
                        common.intTimeDifference = -270
                    End If
                Catch ex As Exception
                    common.intTimeDifference = -270
                End Try

                Dim objDradeTroMDI As New DradeTroMDI
                objDradeTroMDI.StartPosition = FormStartPosition.WindowsDefaultLocation


                ' Rows(0) needs table 1 to hold at least one row; with none, the exception reaches
                ' the generic Catch and the user sees the general error message.
                common.pdtPermission = ds.Tables(1)
                Dim drUPermission As DataRow = ds.Tables(1).Rows(0)
                objDradeTroMDI.sw.Start()
                objDradeTroMDI.lblTimer.Visible = False
                objDradeTroMDI.lblUserName.Text = common.strUserFullName
                ' An empty photo string leaves picPhoto's image as the MDI form set it.
                If common.strPhoto = String.Empty Then
                Else
                    objDradeTroMDI.picPhoto.Image = common.GetImage(common.strPhoto)
                End If
                Me.Hide()
                objDradeTroMDI.Show()
            End If

        Catch webEx As WebException
            ' These catches must stay ahead of the general Exception catch, which would otherwise
            ' take service and timeout failures before they get their own messages.
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch timeOut As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        End Try
    End Sub


    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the password box runs the same login path as clicking OK.
            btnOK_Click(sender, e)
        End If
    End Sub

    Private Sub frmLogin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' End stops the process at once, but only when no login has completed.
        If common.intlogin = 0 Then
            End
        End If
    End Sub

    Private Sub login_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Application.Exit closes forms with reason ApplicationExitCall, so this test keeps the
        ' handler from calling Exit again for that second close.
        If common.intlogin = 0 And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        ' This closes the default instance of DradeTroMDI, not any form created in btnOK_Click,
        ' and End then ends the process.
        DradeTroMDI.Close()
        End
    End Sub


    ''' <summary>
    ''' The function returns an empty string to let login continue, or the message to show. It looks
    ''' for rows whose VersionID equals currentVersion. For a match, IsActive 0 blocks login with
    ''' row 0's message; otherwise login is allowed, after an optional notice when IsMessage is 1.
    ''' Without a match, login is allowed only if row 0's VersionID equals currentVersion. Example:
    ''' currentVersion 3 and a single row with VersionID 4 returns that row's VersionMessage.
    ''' </summary>
    Private Function CheckVersion(ByVal dtVersionDetail As DataTable) As String
        Try
            ' And evaluates both sides, so a Nothing table throws on Rows.Count; the Catch then
            ' returns the same "Error occured." as an empty table.
            If Not dtVersionDetail Is Nothing And dtVersionDetail.Rows.Count > 0 Then
                ' currentVersion is concatenated into the filter text, e.g. 3 gives "VersionID
                ' =3".
                Dim dr() As DataRow = dtVersionDetail.Select("VersionID =" & common.currentVersion)
                If (Not dr Is Nothing) Then
                    If dr.Length > 0 Then
                        If Convert.ToInt32(dr(0)("IsActive")) = 0 Then
                            ' The blocking message comes from the table's first row, not from the
                            ' matched row.
                            Return Convert.ToString(dtVersionDetail.Rows(0)("VersionMessage"))
                        Else
                            If Convert.ToInt32(dr(0)("IsMessage")) = 1 Then
                                MsgBox(Convert.ToString(dr(0)("VersionMessage")), MsgBoxStyle.Information, common.GetMessageTitle())
                            End If
                            Return ""
                        End If
                    Else
                        If Convert.ToDouble(dtVersionDetail.Rows(0)("VersionID")) <> common.currentVersion Then
                            Return Convert.ToString(dtVersionDetail.Rows(0)("VersionMessage"))
                        Else
                            Return ""
                        End If
                    End If
                Else
                    If Convert.ToInt32(dtVersionDetail.Rows(0)("IsActive")) = 0 Then
                        Return Convert.ToString(dtVersionDetail.Rows(0)("VersionMessage"))
                    Else
                        If Convert.ToDouble(dtVersionDetail.Rows(0)("VersionID")) <> common.currentVersion Then
                            Return Convert.ToString(dtVersionDetail.Rows(0)("VersionMessage"))
                        Else
                            Return ""
                        End If
                    End If
                End If
            Else
                Return "Error occured."
            End If
        Catch ex As Exception
            Return "Error occured."
        End Try
    End Function


    Private Sub CheckAuthentication(ByVal sender As System.Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim objWS As New VelriNix.WebService_Pagination
            ' Both values are trimmed before the call, matching the emptiness checks in
            ' btnOK_Click.
            e.Result = objWS.GetUserDetails7(Trim(txtUserName.Text), Trim(txtPassword.Text))
        Catch ex As Exception
            ' Throw without an argument rethrows the same exception and keeps its original stack
            ' trace.
            Throw

        End Try
    End Sub


    ''' <summary>
    ''' Each part of the DateTime is copied into SYSTEMTIME. DayOfWeek's numbering from Sunday as 0
    ''' matches the Win32 field, and every part fits in a Short, since the year is at most 9999.
    ''' </summary>
    Public Sub SetDeviceTime(ByVal p_NewDate As DateTime)

        Dim st As SYSTEMTIME

        st.year = Convert.ToInt16(p_NewDate.Year)
        st.month = Convert.ToInt16(p_NewDate.Month)
        st.dayOfWeek = Convert.ToInt16(p_NewDate.DayOfWeek)
        st.day = Convert.ToInt16(p_NewDate.Day)
        st.hour = Convert.ToInt16(p_NewDate.Hour)
        st.minute = Convert.ToInt16(p_NewDate.Minute)
        st.second = Convert.ToInt16(p_NewDate.Second)
        st.milliseconds = Convert.ToInt16(p_NewDate.Millisecond)

        ' SetLocalTime takes the fields as local time, not UTC.
        SetLocalTime(st)

    End Sub


End Class
