' Maintains the list of subjects for the current group and section in a grid, and lets permitted
' users add, rename or delete one. Service calls run through WaitWindow.Show, which is given a
' worker method. Each worker fills e.Result with a message, sets isSuccess and replaces dtSubject
' with a fresh list. After Show returns, the click handler shows that message and, on success,
' rebinds the grid with FillSubject and resets the buttons with btnAddnew. A grid click picks the
' row that update and delete act on and decides whether the current user may change it.
Imports DradeTro.VelriNix
Public Class frmSubject
    ''' <summary>
    ''' Rebuilt on every FillSubject call, so any reference taken before a refresh points at the old
    ''' list.
    ''' </summary>
    Dim combinding As BindingSource
    ''' <summary>
    ''' Written by the worker methods and read afterwards by the UI handlers, which pass it to
    ''' FillSubject.
    ''' </summary>
    Dim dtSubject As DataTable
    ''' <summary>
    ''' Set to True only by a worker whose service call succeeded; each handler resets it to False
    ''' before starting the worker.
    ''' </summary>
    Dim isSuccess As Boolean = False

    Dim dsSubject As DataSet = New DataSet
    ''' <summary>
    ''' Grid row of the last clicked cell, used directly as a position in combinding by
    ''' UpdateSubject and DeleteSubject.
    ''' </summary>
    Dim rowIndex As Integer
    ''' <summary>
    ''' Decided per clicked row in dgvSubject_CellContentClick; it stays False until a row is
    ''' clicked, so update and remove are refused until then.
    ''' </summary>
    Dim isUpdateEnable As Boolean = False
    ''' <summary>
    ''' 1 when the stream radio button is chosen and 2 for general aptitude; it is sent with every
    ''' service call so each section keeps its own subjects.
    ''' </summary>
    Private section As Integer

    Private Sub frmSubject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the radio button was not already checked, setting Checked raises
            ' rdbStreamName_CheckedChanged, which sets section to 1 and loads the grid before the
            ' load below runs.
            rdbStreamName.Text = branchName
            rdbStreamName.Checked = True
            If pisFriendsWall = True Then
                btn_save.Visible = False
                btn_remove.Visible = False
                btn_update.Visible = False
                btn_cancel.Visible = False
            Else
                btn_save.Visible = True
                btn_remove.Visible = True
                btn_update.Visible = True
                btn_cancel.Visible = True
            End If

            ' Lets the worker read form controls while WaitWindow runs it; the Finally block turns
            ' the check back on even when an error occurs.
            Control.CheckForIllegalCrossThreadCalls = False
            WaitWindow.Show(AddressOf GetSubjectData)
            ' Runs after Show returns, so dtSubject already holds whatever GetSubjectData stored.
            FillSubject(dtSubject)
            combinding.CancelEdit()
            btnAddnew()
            ' User type 19 loses all editing buttons here as well, whatever the pisFriendsWall
            ' branch chose above.
            If userTypeID = 19 Then
                btn_update.Visible = False
                btn_save.Visible = False
                btn_remove.Visible = False
                btn_cancel.Visible = False
            End If
        Catch objWebEx As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch objTimeoutEx As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "btnSaveUpdate_Click", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form into add mode: only save is enabled and the name box is cleared, so no grid
    ''' row is treated as selected.
    ''' </summary>
    Private Sub btnAddnew()
        btn_save.Enabled = True
        btn_update.Enabled = False
        btn_remove.Enabled = False
        txtsubname.Text = String.Empty
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            btnAddnew()
        Catch objWebEx As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch objTimeoutEx As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "btn_cancel_Click", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Try
            ' Len of the trimmed text rejects names made only of spaces as well as empty ones.
            If Len(txtsubname.Text.Trim) = 0 Then
                MsgBox("Enter subject name", MsgBoxStyle.Information, GetMessageTitle)
                txtsubname.Focus()
                Exit Sub
            ElseIf combinding.Find("SubjectName", txtsubname.Text.Trim) >= 0 Then
                MsgBox("Subject name is already exists", MsgBoxStyle.Information, GetMessageTitle)
                txtsubname.Focus()
                Exit Sub
            End If
            isSuccess = False
            Control.CheckForIllegalCrossThreadCalls = False
            ' Show's return value is shown as text, so the user sees the message that
            ' InsertSubject put in e.Result.
            MsgBox(WaitWindow.Show(AddressOf InsertSubject).ToString, MsgBoxStyle.Information, GetMessageTitle)
            ' The list is rebound only on success; on failure the grid and the typed name stay as
            ' they were.
            If isSuccess Then
                FillSubject(dtSubject)
                btnAddnew()
            End If
        Catch objWebEx As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch objTimeoutEx As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "btn_save_Click", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Try
            If txtsubname.Text.Trim.Length = 0 Then
                MsgBox("Please enter subject name", MsgBoxStyle.Information, GetMessageTitle)
                txtsubname.Focus()
                Exit Sub
            ElseIf isUpdateEnable = False Then
                MsgBox("You do not have permission to update this subject", MsgBoxStyle.Information, GetMessageTitle)
                Exit Sub
            ElseIf combinding.Find("SubjectName", txtsubname.Text.Trim) >= 0 Then
                MsgBox("Subject name is already exists", MsgBoxStyle.Information, GetMessageTitle)
                txtsubname.Focus()
                Exit Sub
            End If
            isSuccess = False
            Control.CheckForIllegalCrossThreadCalls = False
            MsgBox(WaitWindow.Show(AddressOf UpdateSubject).ToString, MsgBoxStyle.Information, GetMessageTitle)
            If isSuccess Then
                FillSubject(dtSubject)
                btnAddnew()
            End If
        Catch objWebEx As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch objTimeoutEx As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "btn_update_Click", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    Private Sub btn_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_remove.Click
        Try
            If txtsubname.Text = String.Empty Then
                MsgBox("Select subject to remove", MsgBoxStyle.Information, GetMessageTitle)
                Exit Sub
            ElseIf isUpdateEnable = False Then
                MsgBox("You do not have permission to remove this subject", MsgBoxStyle.Information, GetMessageTitle)
                Exit Sub
            ElseIf MsgBox("Are You Sure You Want to Delete Subject? If You Delete Subject Related Topics And Questions will be Deleted", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, GetMessageTitle) = MsgBoxResult.Yes Then
                isSuccess = False
                MsgBox(WaitWindow.Show(AddressOf DeleteSubject).ToString, MsgBoxStyle.Information, GetMessageTitle)
                If isSuccess Then
                    FillSubject(dtSubject)
                    btnAddnew()
                End If
            End If
        Catch objWebEx As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch objTimeoutEx As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "btn_remove_Click", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    Private Sub InsertSubject(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim Counter As Integer
            ' Subjects made by user type 0 or 19 are saved with Counter 1; the grid click later
            ' uses that flag to lock such rows. For example, a user of type 7 who clicks a row
            ' with Counter 1 gets isUpdateEnable False.
            If userTypeID = 0 Or userTypeID = 19 Then
                Counter = 1
            Else
                Counter = 0
            End If

            Dim objEnt As SubjectENT = New SubjectENT
            ' The service takes a list of groups, and here it is a single entry carrying the
            ' current pgroupID.
            Dim lstEventActivity As New List(Of EventActivityGroupENT)
            Dim ent As New EventActivityGroupENT
            ent.GroupID = pgroupID
            lstEventActivity.Add(ent)
            objEnt.ListEventActivityGroups = lstEventActivity.ToArray()
            objEnt.Section = section
            objEnt.GroupID = pgroupID
            objEnt.CollegeID = collegeID
            objEnt.UserID = userID
            objEnt.Counter = Counter
            objEnt.SubjectName = txtsubname.Text.Trim
            Dim objWS As WebService_Pagination = New WebService_Pagination
            ' A result above 0 counts as success; zero or a negative number gives the generic
            ' error message with no refresh.
            If objWS.InsertSubject(objEnt, collegeStreamID, key) > 0 Then
                isSuccess = True
                e.Result = "New Subject Added Successfully"
                ' The list is fetched again inside the worker, so the UI thread only has to rebind
                ' dtSubject afterwards.
                dtSubject = objWS.GetAllSubjectsByGroupID51(pgroupID, isDefaultGroup, collegeID, userID, isIndividual, section, collegeStreamID, key)
            Else
                e.Result = "Error occured"
            End If
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "InsertSubject", collegeStreamID)
            ' The error is logged first and then rethrown rather than swallowed, so isSuccess
            ' stays False.
            Throw
        End Try
    End Sub


    Private Sub UpdateSubject(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim objEnt As SubjectENT = New SubjectENT
            ' Reads the SubjectID of the row picked by the last grid click; this assumes rowIndex
            ' still matches a position in combinding.
            objEnt.SubjectID = combinding.Item(rowIndex).Item("SubjectID")
            objEnt.SubjectName = txtsubname.Text.Trim
            objEnt.Section = section

            Dim objWS As WebService_Pagination = New WebService_Pagination
            ' Only the ID, new name and section are sent; group, college and user are not part of
            ' the update request.
            If objWS.UpdateSubject(objEnt, collegeStreamID, key) > 0 Then
                isSuccess = True
                e.Result = "Subject name updated successfully"
                dtSubject = objWS.GetAllSubjectsByGroupID51(pgroupID, isDefaultGroup, collegeID, userID, isIndividual, section, collegeStreamID, key)
            Else
                e.Result = "Error occured"
            End If
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "UpdateSubject", collegeStreamID)
            Throw
        End Try
    End Sub

    Private Sub DeleteSubject(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim objWS As WebService_Pagination = New WebService_Pagination
            ' Unlike insert and update, success here needs a result of exactly 1; any other value
            ' is reported as an error.
            If objWS.DeleteSubject(combinding.Item(rowIndex).Item("SubjectID"), collegeStreamID, section, userID, pgroupID, userTypeID, key) = 1 Then
                isSuccess = True
                e.Result = "Subject Deleted Successfully"
                dtSubject = objWS.GetAllSubjectsByGroupID51(pgroupID, isDefaultGroup, collegeID, userID, isIndividual, section, collegeStreamID, key)
            Else
                e.Result = "Error occured"
            End If
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "DeleteSubject", collegeStreamID)
            Throw
        End Try
    End Sub

    Private Sub GetSubjectData(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim objWS As WebService_Pagination = New WebService_Pagination
            ' User type 19 reads its list from GetAllVelriNixSubjects, while every other type uses
            ' the same call the workers use to refresh after a change.
            If userTypeID = 19 Then
                dtSubject = objWS.GetAllVelriNixSubjects(pgroupID, isDefaultGroup, collegeID, userID, isIndividual, section, collegeStreamID, key)
            Else
                dtSubject = objWS.GetAllSubjectsByGroupID51(pgroupID, isDefaultGroup, collegeID, userID, isIndividual, section, collegeStreamID, key)
            End If
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "GetSubjectData", collegeStreamID)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Binds a newly fetched table to the grid through a new BindingSource named after the table
    ''' "Subject".
    ''' </summary>
    Private Sub FillSubject(ByVal dtResult As DataTable)
        Try
            ' Emptying the data set first keeps the new table at index 0 and avoids a second table
            ' being named "Subject".
            dsSubject.Tables.Clear()
            txtsubname.DataBindings.Clear()
            ' A DataTable can belong to only one DataSet; each fetch supplies a new table, which
            ' is what allows it to be added here.
            dsSubject.Tables.Add(dtResult)
            dsSubject.Tables(0).TableName = "Subject"
            Me.combinding = New BindingSource(dsSubject, "Subject")
            ' With automatic columns off, only the three designer columns mapped below are shown.
            dgvSubject.AutoGenerateColumns = False
            dgvSubject.DataSource = combinding
            cSubjectName.DataPropertyName = "SubjectName"
            cUserID.DataPropertyName = "UserID"
            cCounter.DataPropertyName = "Counter"
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "FillSubject", collegeStreamID)
            Throw
        End Try
    End Sub


    Private Sub dgvSubject_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSubject.CellContentClick
        Try
            ' A header click gives RowIndex -1 and is ignored, so the selection and permissions
            ' stay as they were.
            If e.RowIndex > -1 Then
                rowIndex = e.RowIndex
                txtsubname.Text = Convert.ToString(dgvSubject.Rows(e.RowIndex).Cells("cSubjectName").Value)

                ' The row can be changed when the current user made it, owns the group, or is of
                ' type 0, 19, 7, 10, 17 or 20. VB Or and And evaluate every part, so the cell
                ' values are converted even when a later test would already decide the result.
                If Convert.ToInt64(dgvSubject.Rows(e.RowIndex).Cells("cUserID").Value) = originalUserID Or pGroupOwnerID = originalUserID Or userTypeID = 0 Or userTypeID = 19 Or userTypeID = 7 Or userTypeID = 10 Or userTypeID = 17 Or userTypeID = 20 Then
                    ' Among those allowed, rows with Counter 1 stay locked for every positive user
                    ' type except 19, so only types 0 and 19 may change them.
                    If Convert.ToInt32(dgvSubject.Rows(e.RowIndex).Cells("cCounter").Value) = 1 And userTypeID > 0 And userTypeID <> 19 Then
                        isUpdateEnable = False
                    Else
                        isUpdateEnable = True
                    End If
                Else
                    isUpdateEnable = False
                End If

                ' Update and remove are enabled even when isUpdateEnable is False; the click
                ' handlers then refuse the action with a permission message.
                btn_save.Enabled = False
                btn_remove.Enabled = True
                btn_update.Enabled = True
            End If
        Catch objWebEx As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch objTimeoutEx As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "dgvSubject_CellContentClick", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    Private Sub rdbGeneralAptitude_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbGeneralAptitude.CheckedChanged
        Try
            ' CheckedChanged fires both when this button is checked and when it is unchecked, so
            ' the reload runs only on the checked side.
            If rdbGeneralAptitude.Checked = True Then
                section = 2
                WaitWindow.Show(AddressOf GetSubjectData)
                ' The grid is unbound first, before FillSubject clears and replaces the table it
                ' was showing.
                dgvSubject.DataSource = Nothing
                FillSubject(dtSubject)
                btnAddnew()
            End If
        Catch objWebEx As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch objTimeoutEx As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "rdbGeneralAptitude_CheckedChanged", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub


    Private Sub rdbStreamName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbStreamName.CheckedChanged
        Try
            ' Same steps as the general aptitude handler, but for section 1; load uses this path
            ' to fill the grid the first time.
            If rdbStreamName.Checked = True Then
                section = 1
                WaitWindow.Show(AddressOf GetSubjectData)
                dgvSubject.DataSource = Nothing
                FillSubject(dtSubject)
                btnAddnew()
            End If
        Catch objWebEx As System.Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch objTimeoutEx As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            Dim objError As WebService_Pagination = New WebService_Pagination
            objError.InsertTAAppError(Me.Name, ex.Message, userID, "rdbStreamName_CheckedChanged", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

End Class
