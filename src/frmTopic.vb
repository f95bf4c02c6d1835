''' <summary>
''' Lets a user list, add, rename and remove topics under subjects for one of two sections, chosen
''' by the rdbStreamName (section 1) and rdbGeneralAptitude (section 2) radio buttons. Checking a
''' radio button fetches a subject table and a topic table from the web service through
''' GetDataFromServer inside a WaitWindow, and FillDropDownLists then binds them: cmb_subject lists
''' the subjects, while dgvTopic and txttopic show the selected subject's topics through a
''' DataRelation. Save, update and remove run InsertTopic, UpdateTopic or DeleteTopic inside a
''' WaitWindow; on success each sets isSuccess and refetches both tables, and the button handler
''' then rebinds or refreshes the form. Edit and remove are refused unless dgvTopic_CellContentClick
''' has set isUpdateEnable for the current grid row.
''' </summary>
Public Class frmTopic
    Dim subjectSource As BindingSource
    Dim topicSource As BindingSource
    Dim dtTopic As DataTable
    Dim dtSubject As DataTable
    ''' <summary>
    ''' Replaced by a new DataSet on each FillDropDownLists, so it only ever holds the tables and
    ''' relation from the latest fetch.
    ''' </summary>
    Dim dsSubjectTopic As New DataSet
    ''' <summary>
    ''' Reset to False by each button handler before its worker runs, and set True by the worker
    ''' only when the server reports success, so the handler can tell whether to rebind.
    ''' </summary>
    Dim isSuccess As Boolean = False
    ''' <summary>
    ''' Subject of the last deleted topic, recorded by DeleteTopic so btn_remove_Click can reselect
    ''' that subject after rebinding.
    ''' </summary>
    Dim intSubjectID As Integer
    Dim isUpdateEnable As Boolean = False
    ''' <summary>
    ''' 1 while rdbStreamName is checked and 2 while rdbGeneralAptitude is checked; it is passed to
    ''' every fetch, insert, update and delete.
    ''' </summary>
    Dim section As Integer

    Private Sub frmTopic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Setting Checked raises rdbStreamName_CheckedChanged when it changes the state, and
            ' that handler loads the section 1 lists.
            rdbStreamName.Text = branchName
            rdbStreamName.Checked = True
            ' With pisFriendsWall set, every editing button is hidden, so the form only displays
            ' subjects and topics.
            If pisFriendsWall Then
                btn_addnew.Visible = False
                btn_save.Visible = False
                btn_edit.Visible = False
                btn_update.Visible = False
                btn_remove.Visible = False
                btn_cancel.Visible = False
            Else
                btn_addnew.Visible = True
                btn_save.Visible = True
                btn_edit.Visible = True
                btn_update.Visible = True
                btn_remove.Visible = True
                btn_cancel.Visible = True
            End If
            ' User type 19 keeps Add New and Update visible but loses Edit, Save, Remove and
            ' Cancel, which hides any way of saving a new topic or entering edit mode from this
            ' form.
            If userTypeID = 19 Then
                btn_edit.Visible = False
                btn_save.Visible = False
                btn_remove.Visible = False
                btn_cancel.Visible = False
            End If
        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "frmTopic_Load", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Finally
            ' Runs on every exit from Load, restoring the cross-thread check that the radio button
            ' handler may have turned off.
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    ''' <summary>
    ''' Has the signature WaitWindow.Show needs, so the fetch can run behind the wait window; errors
    ''' are logged and rethrown to the radio button handler.
    ''' </summary>
    Private Sub GetDropDownListData(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            GetDataFromServer()
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "GetDropDownListData", collegeStreamID)
            Throw
        End Try
    End Sub

    Private Sub GetDataFromServer()
        Try
            Dim objServer As New VelriNix.WebService_Pagination
            ' Only the dtSubject and dtTopic fields change here; nothing on the form shows the new
            ' rows until FillDropDownLists binds them.
            dtSubject = objServer.GetAllSubjectsByGroupID51(pgroupID, isDefaultGroup, collegeID, userID, isIndividual, section, collegeStreamID, key)
            dtTopic = objServer.GetAllTopicsByGroupID51(pgroupID, isDefaultGroup, collegeID, userID, section, isIndividual, collegeStreamID, key)
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "GetDataFromServer", collegeStreamID)
            Throw
        End Try
    End Sub

    Private Sub FillDropDownLists()
        Try
            btnDisable()
            btn_addnew.Enabled = True

            ' Both tables are added to a fresh DataSet, since a DataTable can belong to only one
            ' DataSet; each call therefore needs tables fetched after the previous bind.
            dsSubjectTopic = New DataSet
            dsSubjectTopic.Tables.Add(dtSubject)
            dsSubjectTopic.Tables(0).TableName = "Subject"
            dsSubjectTopic.Tables.Add(dtTopic)
            dsSubjectTopic.Tables(1).TableName = "Topic"
            ' Subjects become the parent list; their current row drives cmb_subject and, through
            ' the relation, the topic list.
            subjectSource = New BindingSource(dsSubjectTopic, dsSubjectTopic.Tables("Subject").TableName)

            ' Removes the old TopicName binding, because adding a second binding for the text
            ' property of the same control throws.
            If txttopic.DataBindings.Count > 0 Then
                txttopic.DataBindings.RemoveAt(0)
            End If

            If dsSubjectTopic.Relations.IndexOf("relation1") < 0 Then
                ' Links Subject.SubjectID to Topic.SubjectID without constraints, so topic rows
                ' with no matching subject do not cause an error; they are just never listed. On a
                ' fresh DataSet the IndexOf test always finds no relation.
                Dim relation1 As New DataRelation("relation1", dsSubjectTopic.Tables("Subject").Columns("SubjectID"), dsSubjectTopic.Tables("Topic").Columns("SubjectID"), False)
                dsSubjectTopic.Relations.Add(relation1)
            End If

            ' Binding through the relation limits the grid and the text box to the topics of the
            ' subject selected in cmb_subject. DataSource is set as a property so the list follows
            ' the chosen subject. Before the subject changes, the name box is cleared (a subject
            ' without topics leaves it empty) and the first topic is made current, so the grid's
            ' current row is never past the end of the new list.
            topicSource = New BindingSource With {.DataSource = subjectSource, .DataMember = "relation1"}
            AddHandler subjectSource.CurrentChanged, Sub()
                                                         txttopic.Text = ""
                                                         topicSource.Position = 0
                                                     End Sub

            cmb_subject.DisplayMember = "SubjectName"
            cmb_subject.ValueMember = "SubjectID"
            ' DisplayMember and ValueMember are set before DataSource so the combo shows names and
            ' SelectedValue yields SubjectID, which InsertTopic and UpdateTopic read.
            cmb_subject.DataSource = subjectSource

            ' The text box shows the current topic's TopicName, so moving through the grid changes
            ' the text box too.
            txttopic.DataBindings.Add("text", topicSource, "TopicName")
            ' Only the designer columns appear; the three DataPropertyName lines map them to the
            ' topic columns, and dgvTopic_CellContentClick reads cUserID and cCounter by column
            ' name.
            dgvTopic.AutoGenerateColumns = False
            dgvTopic.DataSource = topicSource
            cTopicName.DataPropertyName = "TopicName"
            cUserID.DataPropertyName = "UserID"
            cCounter.DataPropertyName = "Counter"
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "FillDropDownLists", collegeStreamID)
            Throw
        End Try
    End Sub

    Private Sub clear()
        txttopic.Text = ""
        cmb_subject.Text = ""
    End Sub

    Private Sub Disable()
        txttopic.Enabled = False
    End Sub

    Private Sub Enable()
        txttopic.Enabled = True
        cmb_subject.Enabled = True
    End Sub

    Private Sub btnDisable()
        btn_cancel.Enabled = False
        btn_update.Enabled = False
        btn_save.Enabled = False
    End Sub

    Private Sub btn_addnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_addnew.Click
        ' txttopic is still bound to the current topic row, so clearing and typing here may start
        ' an edit of that row, which Cancel discards with CancelEdit.
        Enable()
        txttopic.Text = ""
        btn_addnew.Enabled = False
        btn_cancel.Enabled = True
        btn_save.Enabled = True
        btn_edit.Enabled = False
        btn_remove.Enabled = False
        txttopic.ReadOnly = False
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Discards any pending change the bound text box made to the current topic row, restoring
        ' its name in the grid.
        topicSource.CancelEdit()
        Disable()
        btn_edit.Enabled = True
        btn_addnew.Enabled = True
        btn_remove.Enabled = True
        btn_cancel.Enabled = False
        btn_save.Enabled = False
        btn_update.Enabled = False
        txttopic.ReadOnly = True
    End Sub

    Private Sub btn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit.Click
        Try
            ' isUpdateEnable is set in dgvTopic_CellContentClick for the current row. It starts
            ' False, before any row of the grid is current.
            If isUpdateEnable Then
                Enable()
                btn_cancel.Enabled = True
                btn_edit.Enabled = False
                btn_remove.Enabled = False
                btn_update.Enabled = True
                btn_addnew.Enabled = False
                txttopic.ReadOnly = False
            Else
                MsgBox("You do not have permission to update this Topic", MsgBoxStyle.Information, GetMessageTitle)
                Exit Sub
            End If
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "btn_edit_Click", collegeStreamID)
            MsgBox(ex.ToString, MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        End Try
    End Sub

    Private Sub btn_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_remove.Click
        Try
            Control.CheckForIllegalCrossThreadCalls = False
            If isUpdateEnable Then
                ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
                If (MsgBox("Are you sure want to delete Topic? If you delete this Topic related questions will be deleted", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, GetMessageTitle)) = MsgBoxResult.Yes Then
                    isSuccess = False
                    ' The message shown is the text DeleteTopic placed in e.Result.
                    MsgBox(WaitWindow.Show(AddressOf DeleteTopic).ToString, MsgBoxStyle.Information, GetMessageTitle)
                    If isSuccess Then
                        ' Clears the old binding chain before FillDropDownLists builds a new one
                        ' from the tables DeleteTopic refetched.
                        dsSubjectTopic.Relations.Clear()
                        dsSubjectTopic.Tables("Topic").Clear()
                        dsSubjectTopic.Tables("Subject").Clear()
                        cmb_subject.DataSource = Nothing
                        txttopic.DataBindings.Clear()
                        FillDropDownLists()
                        ' After rebinding, the subject source starts at its first row; this moves
                        ' the combo back to the subject whose topic was just deleted.
                        cmb_subject.SelectedValue = intSubjectID
                    End If
                End If
            Else
                MsgBox("You do not have permission to remove this Topic", MsgBoxStyle.Information, GetMessageTitle)
                Exit Sub
            End If
        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "btn_remove_Click", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Try
            Control.CheckForIllegalCrossThreadCalls = False
            ' Whitespace-only names count as empty, because the length is taken after Trim.
            If Len(txttopic.Text.Trim) = 0 Then
                MsgBox("Enter Topic Name", MsgBoxStyle.Information, GetMessageTitle)
                txttopic.Focus()
                Exit Sub
            Else
                isSuccess = False
                ' InsertTopic reads cmb_subject and txttopic from the worker, which is why the
                ' cross-thread check is off until Finally.
                MsgBox(WaitWindow.Show(AddressOf InsertTopic).ToString, MsgBoxStyle.Information, GetMessageTitle)
                If isSuccess = True Then
                    btn_save.Enabled = False
                    btn_cancel.Enabled = False
                    btn_addnew.Enabled = True
                    ' Empties the bound tables, then FillDropDownLists rebinds the tables
                    ' InsertTopic refetched. Unlike remove, no subject is reselected, so the combo
                    ' returns to the first subject.
                    dsSubjectTopic.Tables("Topic").Clear()
                    dsSubjectTopic.Tables("Subject").Clear()
                    cmb_subject.DataSource = Nothing
                    txttopic.DataBindings.Clear()
                    FillDropDownLists()
                    btn_save.Enabled = False
                    btn_cancel.Enabled = False
                    btn_addnew.Enabled = True
                    btn_edit.Enabled = True
                    btn_remove.Enabled = True
                    txttopic.ReadOnly = True
                End If
            End If
        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "btn_save_Click", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Try
            Control.CheckForIllegalCrossThreadCalls = False
            If Trim(txttopic.Text).Length = 0 Then
                MsgBox("Please Enter Topic Name", MsgBoxStyle.Information, GetMessageTitle)
                txttopic.Focus()
                Exit Sub
            End If
            isSuccess = False
            ' The message shown is the text UpdateTopic placed in e.Result.
            MsgBox(WaitWindow.Show(AddressOf UpdateTopic).ToString, MsgBoxStyle.Information, GetMessageTitle)
            If isSuccess = True Then
                txttopic.Enabled = False
                cmb_subject.Enabled = False
                btn_addnew.Enabled = True
                btn_cancel.Enabled = False
                btn_update.Enabled = False
                ' No rebind happens here: the grid keeps the tables already bound, whose current
                ' row already carries the new name typed into the bound text box.
                dgvTopic.Refresh()
                txttopic.Enabled = True
                cmb_subject.Enabled = True
                btn_remove.Enabled = True
                btn_edit.Enabled = True
                txttopic.ReadOnly = True
            End If
        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "btn_update_Click", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Finally
            Control.CheckForIllegalCrossThreadCalls = True
        End Try
    End Sub

    Private Sub InsertTopic(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim counter As Integer
            ' Topics added by user type 0 or 19 get Counter 1. In dgvTopic_CellContentClick such a
            ' row is locked for any user type above 0 except 19; for example a type 7 user gets
            ' isUpdateEnable False on it, while a type 0 user does not.
            If userTypeID = 0 Or userTypeID = 19 Then
                counter = 1
            Else
                counter = 0
            End If
            Dim objTopicENT As New VelriNix.TopicENT
            Dim lstEventActivityGroupENT As New List(Of VelriNix.EventActivityGroupENT)
            Dim objEventActivityGroupENT As New VelriNix.EventActivityGroupENT

            ' The topic carries a one-entry group list holding pgroupID, besides its own GroupID
            ' field.
            objEventActivityGroupENT.GroupID = pgroupID
            lstEventActivityGroupENT.Add(objEventActivityGroupENT)
            objTopicENT.ListEventActivityGroups = lstEventActivityGroupENT.ToArray

            objTopicENT.Section = section
            objTopicENT.GroupID = pgroupID
            objTopicENT.CollegeID = collegeID
            objTopicENT.UserID = userID
            objTopicENT.Counter = counter
            ' The subject comes from the combo's SelectedValue, which is the SubjectID given by
            ' ValueMember.
            objTopicENT.SubjectID = Convert.ToInt32(cmb_subject.SelectedValue)
            objTopicENT.TopicName = txttopic.Text.Trim
            Dim objserver As New VelriNix.WebService_Pagination
            Dim result As Integer = objserver.InsertTopic(objTopicENT, collegeStreamID, key)
            ' Any positive result counts as success; zero or negative shows "Error occured" and
            ' leaves isSuccess False.
            If result > 0 Then
                isSuccess = True
                ' Refetching here, inside the worker, lets btn_save_Click rebind the new tables as
                ' soon as the wait window closes.
                GetDataFromServer()
                e.Result = "New Topic Added Successfully"
            Else
                e.Result = "Error occured"
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub UpdateTopic(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim result As Integer
            Dim topicID As Integer = 0
            ' With no topics under the selected subject, TopicID stays 0 and the update is still
            ' sent with it.
            If topicSource.List.Count <> 0 Then
                topicID = topicSource(topicSource.Position).item("TopicID")
            End If
            Dim objTopicENT As New VelriNix.TopicENT
            ' SubjectID is taken from the combo, not from the topic row, while TopicID comes from
            ' the current row of topicSource.
            objTopicENT.SubjectID = Convert.ToInt32(cmb_subject.SelectedValue)
            objTopicENT.TopicID = topicID
            objTopicENT.Section = section
            objTopicENT.TopicName = txttopic.Text.Trim
            objTopicENT.GroupID = pgroupID
            Dim objServer As New VelriNix.WebService_Pagination
            result = objServer.UpdateTopic(objTopicENT, collegeStreamID, key)
            If result > 0 Then
                isSuccess = True
                GetDataFromServer()
                e.Result = "Topic name updated successfully!"
            Else
                e.Result = "Error occured"
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub DeleteTopic(ByVal sender As Object, ByVal e As WaitWindowEventArgs)
        Try
            Dim result As Integer
            Dim objTopicENT As New VelriNix.TopicENT
            ' This needs a current topic row. With no topics under the subject, the lookup fails
            ' and the Catch below throws it to btn_remove_Click.
            objTopicENT.SubjectID = Convert.ToInt32(topicSource(topicSource.Position).item("SubjectID"))
            objTopicENT.TopicID = CInt(topicSource(topicSource.Position).item("TopicID"))
            objTopicENT.CollegeID = collegeID
            objTopicENT.Section = section
            objTopicENT.UserID = userID
            ' Recorded before the server call, so the value is kept even if the call fails.
            intSubjectID = objTopicENT.SubjectID
            objTopicENT.GroupID = pgroupID
            objTopicENT.UserTypeID = userTypeID
            Dim objServer As New VelriNix.WebService_Pagination
            ' DeleteTopic51 returns a Boolean, which is mapped to 1 for True and 0 for False.
            result = If(objServer.DeleteTopic51(objTopicENT, collegeStreamID, section, key), 1, 0)
            If result = 1 Then
                isSuccess = True
                e.Result = "Topic Removed Successfully"
                GetDataFromServer()
            ElseIf result = 2 Then
                e.Result = "You can not delete this topic"
            Else
                e.Result = "Error Occured"
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' CellContentClick fires when the content of a cell is clicked, and CellEnter whenever a row
    ''' becomes current, by mouse or keyboard. A RowIndex of -1 is the header row, so it is ignored.
    ''' </summary>
    Private Sub dgvTopic_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTopic.CellContentClick, dgvTopic.CellEnter
        Try
            If e.RowIndex > -1 Then
                ' The row is editable when its UserID equals originalUserID, the group owner is
                ' originalUserID, or the user type is 0, 19, 7 or 10. Or does not short-circuit,
                ' so the cell conversion always runs for the row.
                If Convert.ToInt64(dgvTopic.Rows(e.RowIndex).Cells("cUserID").Value) = originalUserID Or pGroupOwnerID = originalUserID Or userTypeID = 0 Or userTypeID = 19 Or userTypeID = 7 Or userTypeID = 10 Then
                    ' A row with Counter 1 is locked for every user type above 0 except 19. Type 0
                    ' passes because 0 > 0 is False, so its flag is True.
                    If Convert.ToInt32(dgvTopic.Rows(e.RowIndex).Cells("cCounter").Value) = 1 And userTypeID > 0 And Not userTypeID = 19 Then
                        isUpdateEnable = False
                    Else
                        isUpdateEnable = True
                    End If
                Else
                    isUpdateEnable = False
                End If
            End If
        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "dgvTopic_CellContentClick", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        End Try
    End Sub

    Private Sub rdbGeneralAptitude_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbGeneralAptitude.CheckedChanged
        Try
            If rdbGeneralAptitude.Checked Then
                Try
                    ' Section 2 must be set before the fetch, since GetDataFromServer passes it to
                    ' both server calls.
                    section = 2
                    txttopic.Text = ""
                    Control.CheckForIllegalCrossThreadCalls = False
                    ' The fetch runs behind the wait window; binding follows on the form, and the
                    ' two calls must keep this order because FillDropDownLists uses the tables the
                    ' fetch stores.
                    WaitWindow.Show(AddressOf GetDropDownListData)
                    FillDropDownLists()
                Catch ex As Exception
                    ' The inner Catch handles any reload failure and shows the raw message, so the
                    ' outer WebException and TimeoutException branches only see errors raised
                    ' outside it.
                    MsgBox(ex.Message, MsgBoxStyle.Information, GetMessageTitle)
                    Exit Sub
                End Try
            End If
        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "rdbGeneralAptitude_CheckedChanged", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        End Try
    End Sub

    Private Sub rdbStreamName_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbStreamName.CheckedChanged
        Try
            If rdbStreamName.Checked Then
                Try
                    ' Section 1 selects the stream lists; the steps below match the General
                    ' Aptitude handler, including fetching before binding.
                    section = 1
                    txttopic.Text = ""
                    Control.CheckForIllegalCrossThreadCalls = False
                    WaitWindow.Show(AddressOf GetDropDownListData)
                    FillDropDownLists()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Information, GetMessageTitle)
                    Exit Sub
                End Try
            End If
        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As System.TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        Catch ex As Exception
            Dim objServer As New VelriNix.WebService_Pagination
            objServer.InsertTAAppError(Me.Name, ex.Message, userID, "rdbStreamName_CheckedChanged", collegeStreamID)
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
            Exit Sub
        End Try
    End Sub
End Class
