' Sets up the question editor form when it loads. The load handler first shows or hides the
' editing buttons, demo controls and enable/mode controls based on the user's flags and type
' values. It then fetches subject and mark data behind a wait window, copies the subjects into a
' bound combo, and binds the topic combo to a placeholder table. Question_Load must run
' GetSubjectData before FillSubject, because FillSubject clones the dtSubject table that the fetch
' fills. Fetch and fill errors are logged and rethrown, and the load handler's catch blocks then
' report them to the user.
Partial Public Class frmQuestion
    Inherits System.Windows.Forms.Form

    Private Sub Question_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rdbStreamName.Text = Branchname
            If pisFriendsWall Then
                btnAddNew.Visible = False
                btnEdit.Visible = False
                btnSave.Visible = False
                btnRemove.Visible = False
                btnCancel.Visible = False
            Else
                btnAddNew.Visible = True
                btnEdit.Visible = True
                btnSave.Visible = True
                btnRemove.Visible = True
                btnCancel.Visible = True
            End If
            Control.CheckForIllegalCrossThreadCalls = False

            If userTypeID = 0 Or userTypeID = 19 Then
                chkIsDemo.Visible = True
                rdbDemo.Visible = True
            Else
                chkIsDemo.Visible = False
                rdbDemo.Visible = False
            End If
            ' For example, userTypeID 7 with isDefaultGroup 1, who is not the group owner, takes
            ' the Else branch and gets the checkbox hidden and unchecked.
            If userTypeID = 19 Or userTypeID = 0 Or ((userTypeID = 7 Or userTypeID = 10 Or userTypeID = 17 Or userTypeID = 20) And (isDefaultGroup = 2)) Or userID = pGroupOwnerID Then
                chkIsEnable.Visible = True
                chkIsEnable.Checked = True
                grpMode.Visible = True
            Else
                chkIsEnable.Checked = False
                chkIsEnable.Visible = False
                grpMode.Visible = False
            End If
            ' This runs after the visibility choice, so a hidden checkbox can still end up
            ' checked. In the example above, it becomes checked again but stays hidden.
            If isDefaultGroup <> 2 Then
                chkIsEnable.Checked = True
            End If
            If userTypeID = 0 Or userTypeID = 19 Then
                grpMode.Height = 125
            Else
                grpMode.Height = 80
            End If
            ClearFields()
            RadioButtonDisable()
            optgrpAnswer.Enabled = False
            btnAddNew.Enabled = True
            btnRemove.Enabled = True
            btnExplanation.Enabled = True
            btnSave.Enabled = False

            ' Cross-thread checks stay off while the wait window runs the fetch. The Finally block
            ' sets them back to True on every exit path.
            Control.CheckForIllegalCrossThreadCalls = False
            WaitWindow.Show(AddressOf GetSubjectData)
            FillSubject()
            dtTopic = New DataTable(".......Select Subject........")
            dtTopic.Columns.Add("TopicID")
            dtTopic.Columns.Add("TopicName")
            Dim drt As DataRow = dtTopic.NewRow()
            drt.Item("TopicID") = 0
            drt.Item("TopicName") = ".......Select Topic........"
            dtTopic.Rows.Add(drt)
            ds.Tables.Add(dtTopic)
            ' This replaces the BindingSource that FillSubject stored in combinding. cmbSubject
            ' keeps using its own source through DataSource.
            combinding = New BindingSource(ds, Me.cmbSubject.Text)
            combinding.Sort = "TopicID"
            cmbTopic.DataSource = combinding
            cmbTopic.DisplayMember = "TopicName"
            cmbTopic.ValueMember = "TopicID"
            cmbTopic.SelectedIndex = 0
            cmbSubject.Focus()
            rdbAll.Checked = True
            grpAction.Enabled = True
            cmbMarkTypes.SelectedIndex = 0
            btnEdit.Enabled = False
            btnExplanation.Enabled = False
            btnRemove.Enabled = False
            rdbStreamName.Checked = True
            If userTypeID = 0 Or userTypeID = 7 Or userTypeID = 10 Or userTypeID = 17 Or userTypeID = 20 Or userTypeID = 19 Then
                rdbOnlyForTest.Checked = True
                rdbEverywhere.Checked = False
            Else
                rdbOnlyForTest.Checked = False
                rdbEverywhere.Checked = True
            End If

            ' grpIsPublic is only ever shown here, never hidden, so it keeps its designer
            ' visibility unless both conditions hold.
            If chkIsEnable.Checked = True And chkIsEnable.Visible = True Then
                grpIsPublic.Visible = True
            End If
        Catch wex As System.Net.WebException
            MsgBox("Oops...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch tex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Catch ex As Exception
            Dim obj As New VelriNix.WebService_Pagination
            obj.InsertTAAppError(Me.Name, ex.Message, userID, "Question Load", common.collegeStreamID)
            MsgBox("Oops...!!! Error occur. Please try again.", MsgBoxStyle.Information, common.GetMessageTitle)
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    Private Sub GetSubjectData(ByVal sender As System.Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim obj As New VelriNix.WebService_Pagination()
            dtSubject = obj.GetAllSubjectsByGroupID51(pgroupID, isDefaultGroup, collegeID, userID, isIndividual, section, collegeStreamID, key)
            ' The timeout is set after the subjects call, so it affects only GetMarksList.
            obj.Timeout = 2000000
            dtMarks = obj.GetMarksList(common.collegeStreamID, common.key)
        Catch ex As Exception
            Dim obj As New VelriNix.WebService_Pagination
            obj.InsertTAAppError(Me.Name, ex.Message, userID, "GetSubjectData", common.collegeStreamID)
            ' The error is logged and then rethrown, leaving the reaction to the caller.
            Throw
        End Try
    End Sub

    Private Sub FillSubject()
        Try
            dsSubject = New DataSet
            ' Clone copies only the schema. The placeholder row with SubjectID 0 goes in first,
            ' and ImportRow then copies each fetched row.
            Dim dtSubjectList As DataTable = dtSubject.Clone()
            dtSubjectList.TableName = "Subject"
            Dim drow As DataRow = dtSubjectList.NewRow()
            drow.Item("SubjectID") = 0
            drow.Item("SubjectName") = ".......Select Subject........"
            dtSubjectList.Rows.Add(drow)
            For Each row As DataRow In dtSubject.Rows
                dtSubjectList.ImportRow(row)
            Next
            dsSubject.Tables.Add(dtSubjectList)
            combinding = New BindingSource(dsSubject, "Subject")
            ' Sorting by SubjectID is meant to keep the placeholder, with ID 0, ahead of the real
            ' subjects.
            combinding.Sort = "SubjectID"
            cmbSubject.DataSource = combinding
            cmbSubject.DisplayMember = "SubjectName"
            cmbSubject.ValueMember = "SubjectID"

        Catch ex As Exception
            Dim obj As New VelriNix.WebService_Pagination
            obj.InsertTAAppError(Me.Name, ex.Message, userID, "FillSubject", common.collegeStreamID)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Despite the name, this makes the boxes editable by setting ReadOnly to False.
    ''' </summary>
    Private Sub DisableReadOnlyTextboxes()
        rtfQuestion.ReadOnly = False
        rtfAnswer1.ReadOnly = False
        rtfAnswer2.ReadOnly = False
        rtfAnswer3.ReadOnly = False
        rtfAnswer4.ReadOnly = False
        ' The paragraph box is only changed when chkisCDQ is checked. Otherwise it keeps whatever
        ' ReadOnly state it had.
        If chkisCDQ.Checked Then
            rtfParagraph.ReadOnly = False
        End If
        ' The same applies to the fifth answer box, which is only changed when chkIsFifth is
        ' checked.
        If chkIsFifth.Checked Then
            rtfAnswer5.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' This is the reverse of DisableReadOnlyTextboxes and locks the same boxes under the same
    ''' checkbox conditions.
    ''' </summary>
    Private Sub EnableReadOnlyTextboxes()
        rtfQuestion.ReadOnly = True
        rtfAnswer1.ReadOnly = True
        rtfAnswer2.ReadOnly = True
        rtfAnswer3.ReadOnly = True
        rtfAnswer4.ReadOnly = True
        If chkisCDQ.Checked Then
            rtfParagraph.ReadOnly = True
        End If
        If chkIsFifth.Checked Then
            rtfAnswer5.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' All four record navigation buttons are turned off together. Nothing here turns them back on.
    ''' </summary>
    Private Sub DisableNavigationButtons()
        btnFirst.Enabled = False
        btnPrevious.Enabled = False
        btnNext.Enabled = False
        btnLast.Enabled = False
    End Sub

End Class
