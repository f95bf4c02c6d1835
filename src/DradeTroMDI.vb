' Runs the main window after login: it hosts one borderless child form at a time inside the left
' panel of SplitContainer and swaps it when a menu item is clicked. Load sizes the window, builds
' the group menu through AddRemoveMenustrips and shows frmQuestion first. Group menu items pack
' their IDs into the item Name, and tsiGroup_Click splits that name back into the shared group
' variables before reopening frmQuestion. The isMDIForm flag links sign-out to FormClosed,
' deciding whether closing the window ends the whole application. Mouse handlers collect points
' into mousePath, and the wheel handler shifts that path.
Imports System.Diagnostics
Imports System.Drawing
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Imports System.Data.SqlClient

Public Class DradeTroMDI
    ''' <summary>
    ''' Created in Load; MouseDown and MouseMove append points to it, and MouseWheel translates it
    ''' vertically.
    ''' </summary>
    Dim mousePath As System.Drawing.Drawing2D.GraphicsPath
    Dim isUsagesUdate As Boolean = False
    Public sw As New System.Diagnostics.Stopwatch()
    ''' <summary>
    ''' When True, FormClosed calls End and the whole application stops; sign-out sets it False
    ''' first so the new login form stays open.
    ''' </summary>
    Public isMDIForm As Boolean = True
    Private m_ChildFormNumber As Integer

    ''' <summary>
    ''' End runs only while isMDIForm is True, so closing the window any other way than sign-out
    ''' terminates the process.
    ''' </summary>
    Private Sub DradeTroMDI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If isMDIForm Then
                End
            End If

        Catch ex As Net.WebException
            ' The three Catch tiers only change the message text; the first matching Catch wins,
            ' so the specific WebException and TimeoutException must stay ahead of the general
            ' Exception.
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub
    Private Sub DradeTroMDI_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub DradeTroMDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Hides the default frmLogin instance, which stays loaded behind this window.
            frmLogin.Hide()
            'VelriNix will be on maximize state if the resolution is less then 1024
            If Screen.PrimaryScreen.Bounds.Width <= 1024 Then
                Me.WindowState = FormWindowState.Maximized
            Else
                ' On screens wider than 1024 the window keeps its normal state at a fixed width
                ' instead of maximizing.
                Me.Width = 1030
            End If

            Me.SplitContainer.Panel1.HorizontalScroll.Enabled = True

            Me.mousePath = New System.Drawing.Drawing2D.GraphicsPath()
            ' A userTypeID of 19 skips rebuilding the group items, so only the designer-defined
            ' menu items remain.
            If userTypeID <> 19 Then AddRemoveMenustrips()

            ' Reset to True here because sign-out leaves it False before a later login reopens
            ' this window.
            isMDIForm = True

            ' The splitter is set to 82% of the container width. With Width 1030, the container
            ' gets 855 and the splitter 855 * 82 / 100 = 701.1, stored as 701.
            Me.SplitContainer.Width = Me.Width - 175
            Me.SplitContainer.SplitterDistance = Me.SplitContainer.Width * 82 / 100
            Me.sw.Start()

            ' Panel1 is treated as holding one hosted form at index 0; it is disposed before the
            ' replacement is added.
            If SplitContainer.Panel1.Controls.Count > 0 Then
                SplitContainer.Panel1.Controls(0).Dispose()
            End If

            ''isDefaultGroup
            ''0 --> Not Default Group, Created By User
            ''1 --> Default Group, It should be shown as Home
            ''2 --> Default Group, It should not be shown as Home
            If isDefaultGroup = 1 Then
                ' isDefaultGroup is the shared value written by tsiGroup_Click; a value of 1 gives
                ' the "Home" header and any other value gives "Updates".
                Me.Text = GetHeaderText("Home")
            Else
                Me.Text = GetHeaderText("Updates")
            End If

            ' The start view is frmQuestion hosted as a child control. TopLevel must be False
            ' before a Form can be parented into a panel.
            Dim child As New frmQuestion()
            child.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            child.TopLevel = False
            child.Parent = SplitContainer.Panel1
            SplitContainer.Panel1.Controls.Add(child)

            child.Show()

        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub
    ''' <summary>
    ''' Repeats Load's layout math whenever the window is resized, then stretches the hosted form to
    ''' fill Panel1, because that form is not resized with the panel on its own.
    ''' </summary>
    Private Sub DradeTroMDI_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Try
            ' Below 201 pixels, Width - 175 would leave the container 25 pixels wide or less, so
            ' layout is skipped.
            If Me.Width > 200 Then
                Me.SplitContainer.Width = Me.Width - 175
                Me.SplitContainer.SplitterDistance = Me.SplitContainer.Width * 82 / 100

                If SplitContainer.Panel1.Controls.Count > 0 Then
                    Me.SplitContainer.Panel1.Controls(0).Size = New Size(SplitContainer.Panel1.Width, SplitContainer.Panel1.Height)
                End If
            End If
        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub


#Region "AddEdit & Delete Menus"
    ''' <summary>
    ''' Each menu handler follows the same swap: dispose the current hosted form, make the new one
    ''' borderless and non-top-level, parent it to Panel1, show it, set the title, then add it to
    ''' Panel1's controls.
    ''' </summary>
    Private Sub menustripAddSubjects_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menustripAddSubjects.Click
        Try
            If SplitContainer.Panel1.Controls.Count > 0 Then
                SplitContainer.Panel1.Controls(0).Dispose()
            End If

            Dim child As New frmSubject()

            child.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            child.TopLevel = False
            child.Parent = SplitContainer.Panel1
            child.Show()
            Me.Text = GetHeaderText("Add & Edit Subject")
            SplitContainer.Panel1.Controls.Add(child)

        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub
    ''' <summary>
    ''' Same swap as the subject menu, hosting frmTopic.
    ''' </summary>
    Private Sub menustripAddTopic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menustripAddTopic.Click
        Try
            If SplitContainer.Panel1.Controls.Count > 0 Then
                SplitContainer.Panel1.Controls(0).Dispose()
            End If

            Dim child As New frmTopic()
            child.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            child.TopLevel = False
            child.Parent = SplitContainer.Panel1
            child.Show()
            Me.Text = GetHeaderText("Add & Edit Topic")
            SplitContainer.Panel1.Controls.Add(child)

        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Same swap, hosting frmQuestion with the current shared group values.
    ''' </summary>
    Private Sub menustripAddQuestions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menustripAddQuestions.Click
        Try

            If SplitContainer.Panel1.Controls.Count > 0 Then
                SplitContainer.Panel1.Controls(0).Dispose()
            End If

            Dim child As New frmQuestion()
            child.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            child.TopLevel = False
            child.Parent = SplitContainer.Panel1
            child.Show()
            Me.Text = GetHeaderText("Add & Edit Questions")
            SplitContainer.Panel1.Controls.Add(child)

        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

#End Region

#Region "Sign out"
    ''' <summary>
    ''' Hover and leave swap the button text between black and white as a highlight.
    ''' </summary>
    Private Sub ToolStripButtonSignOut_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSignOut.MouseHover
        ToolStripButtonSignOut.ForeColor = Color.Black
    End Sub
    Private Sub ToolStripButtonSignOut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSignOut.MouseLeave
        ToolStripButtonSignOut.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Signing out clears pisFriendsWall, so the next AddRemoveMenustrips builds from pdtGroups. It
    ''' also zeroes intlogin and drops isMDIForm before Close, so FormClosed does not call End and
    ''' the new login form survives.
    ''' </summary>
    Private Sub ToolStripButtonSignOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSignOut.Click
        Try
            pisFriendsWall = False

            isMDIForm = False
            intlogin = 0

            Dim objLoginForm As New frmLogin()
            objLoginForm.ShowInTaskbar = True
            objLoginForm.StartPosition = FormStartPosition.CenterScreen
            objLoginForm.Show()
            Me.Close()
        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Handles clicks on the runtime group items from AddRemoveMenustrips. Their Name is
    ''' "tsiGroup_{index}_{GroupID}_{IsDefaultGroup}_{CreatedBy}", so "tsiGroup_3_42_1_7" sets
    ''' pgroupID 42, isDefaultGroup 1 and pGroupOwnerID 7. A name that does not split into numeric
    ''' parts at indexes 2 to 4 throws, and the general Catch reports it.
    ''' </summary>
    Public Sub tsiGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tsi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)

            Dim IDs() As String = tsi.Name.Split(New Char() {CChar("_")})

            pgroupID = Convert.ToInt64(IDs(2))
            isDefaultGroup = Convert.ToInt32(IDs(3))
            pGroupOwnerID = Convert.ToInt64(IDs(4))

            If SplitContainer.Panel1.Controls.Count > 0 Then
                SplitContainer.Panel1.Controls(0).Dispose()
            End If

            Dim child As New frmQuestion()
            child.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            child.TopLevel = False
            child.Parent = SplitContainer.Panel1
            ' pGroupName takes the displayed text, which passed through GetModifiedString, not the
            ' raw GroupName kept in the tooltip.
            pGroupName = tsi.Text
            Me.Text = GetHeaderText("Add & Edit Question")
            child.Show()
            SplitContainer.Panel1.Controls.Add(child)

        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the group section of MenuStrip1 from pdtFriendGroups or pdtGroups, chosen by
    ''' pisFriendsWall. It also attaches tsiGroup_Click to each new item, so it must run again
    ''' whenever those tables or that flag change.
    ''' </summary>
    Public Sub AddRemoveMenustrips()
        Try
            Dim msAddRemove As MenuStrip = CType(flpMenuStrip.Controls("MenuStrip1"), MenuStrip)
            Dim cntMenus As Integer = msAddRemove.Items.Count

            ' Keeps the 7 designer items and removes the group items added before. The end bound is
            ' fixed when the loop starts, so i is stepped back after each removal and the
            ' i < cntMenus check stops further removals. With 9 items, index 7 is removed twice,
            ' leaving 7.
            For i As Integer = 7 To cntMenus - 1
                If i < cntMenus Then
                    msAddRemove.Items.RemoveAt(i)
                    cntMenus = cntMenus - 1
                    i = i - 1
                End If
            Next i

            If pisFriendsWall Then
                For i As Integer = 0 To pdtFriendGroups.Rows.Count - 1
                    Dim itemGroup As New ToolStripMenuItem()
                    AddHandler itemGroup.Click, AddressOf tsiGroup_Click
                    itemGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    itemGroup.Visible = True
                    itemGroup.TextAlign = System.Drawing.ContentAlignment.TopLeft

                    ' Convert.ToString turns a DBNull GroupName into an empty string rather than
                    ' throwing; the tooltip line uses CType, which has no such fallback.
                    itemGroup.Text = GetModifiedString(Convert.ToString(pdtFriendGroups.Rows(i)("GroupName")))
                    itemGroup.ToolTipText = CType(pdtFriendGroups.Rows(i)("GroupName"), String)
                    ' A blank CreatedBy is written as "0", so tsiGroup_Click always finds a number
                    ' in the fifth part of the name.
                    itemGroup.Name = "tsiGroup_" & i.ToString & "_" & pdtFriendGroups.Rows(i)("GroupID") & "_" _
                                        & pdtFriendGroups.Rows(i)("IsDefaultGroup") & "_" & IIf(Convert.ToString(pdtFriendGroups.Rows(i)("CreatedBy")) = String.Empty, "0", Convert.ToString(pdtFriendGroups.Rows(i)("CreatedBy")))

                    msAddRemove.Items.Add(itemGroup)
                Next i
            Else
                For i As Integer = 0 To pdtGroups.Rows.Count - 1
                    Dim itemGroup As New ToolStripMenuItem()
                    AddHandler itemGroup.Click, AddressOf tsiGroup_Click
                    itemGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    itemGroup.Visible = True
                    itemGroup.TextAlign = System.Drawing.ContentAlignment.TopLeft
                    itemGroup.Text = GetModifiedString(Convert.ToString(pdtGroups.Rows(i)("GroupName")))
                    itemGroup.ToolTipText = CType(pdtGroups.Rows(i)("GroupName"), String)
                    itemGroup.Name = "tsiGroup_" & i.ToString & "_" & pdtGroups.Rows(i)("GroupID") & "_" _
                                        & pdtGroups.Rows(i)("IsDefaultGroup") & "_" & IIf(Convert.ToString(pdtGroups.Rows(i)("CreatedBy")) = String.Empty, "0", Convert.ToString(pdtGroups.Rows(i)("CreatedBy")))

                    ' Groups with IsDefaultGroup 2 are left off the menu for userTypeID 1 through
                    ' 4; for every other user type, and for groups with other IsDefaultGroup
                    ' values, the item is added.
                    If Not (Convert.ToInt32(pdtGroups.Rows(i)("IsDefaultGroup")) = 2 And userTypeID > 0 And userTypeID < 5) Then msAddRemove.Items.Add(itemGroup)
                Next i
            End If
            ' Mono's MenuStrip does not grow with its vertical stack, so its height is set to hold every item.
            msAddRemove.AutoSize = False
            ' The height is the sum of each item's height plus its vertical margin, plus the
            ' strip's vertical padding. For example, 10 items of 22 with margin 2 and padding 4
            ' give 10 * 24 + 4 = 244.
            msAddRemove.Height = msAddRemove.Items.Cast(Of ToolStripItem).Sum(Function(t) t.Height + t.Margin.Vertical) + msAddRemove.Padding.Vertical
        Catch ex As Exception

        End Try
    End Sub

#Region "Mouse Handlers:Resizing"
    ''' <summary>
    ''' Records the click point in mousePath as a zero-length line segment.
    ''' </summary>
    Private Sub DradeTroMDI_MouseDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim point As New System.Drawing.Point(e.X, e.Y)
        Me.mousePath.AddLine(point, point)
        Dim text As String = Nothing
        Dim fontSize As Object = 10
        If Not text Is Nothing Then
            Me.mousePath.AddString(text, _
            FontFamily.GenericSerif, 1, fontSize, point, _
            StringFormat.GenericDefault)
        Else
            Me.mousePath.AddLine(point, point)
        End If
    End Sub
    ''' <summary>
    ''' The scroll amount is Delta times the system scroll-line setting divided by 120, then scaled
    ''' by 10. One notch (Delta 120) with 3 lines gives CInt(3) * 10 = 30 pixels down; Delta -120
    ''' gives -30.
    ''' </summary>
    Private Sub DradeTroMDI_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Dim numberOfTextLinesToMove As Integer = _
        CInt(e.Delta * System.Windows.Forms.SystemInformation.MouseWheelScrollLines / 120) * 10

        If numberOfTextLinesToMove <> 0 Then
            Dim translateMatrix As New System.Drawing.Drawing2D.Matrix
            translateMatrix.Translate(0, numberOfTextLinesToMove)
            Me.mousePath.Transform(translateMatrix)
        End If
        ' Panel1 is repainted even when the shift is zero.
        Me.SplitContainer.Panel1.Invalidate()
    End Sub
    Private Sub DradeTroMDI_MouseMove(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Each move adds a zero-length segment at the cursor, so the path grows by one segment per
        ' MouseMove event.
        Me.mousePath.AddLine(e.X, e.Y, e.X, e.Y)
    End Sub

    Private Sub ToolStripTechnicalSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Process.Start with a web address opens it in the system's default handler for that
        ' scheme.
        System.Diagnostics.Process.Start("http://www.learning-portal.example/ContactUs.aspx")
    End Sub
    ''' <summary>
    ''' Same swap as the other menu handlers, hosting frmAddSummary.
    ''' </summary>
    Private Sub tsmiSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSummary.Click
        Try
            If SplitContainer.Panel1.Controls.Count > 0 Then
                SplitContainer.Panel1.Controls(0).Dispose()
            End If

            Dim child As New frmAddSummary()
            child.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            child.TopLevel = False
            child.Parent = SplitContainer.Panel1
            child.Show()
            Me.Text = GetHeaderText("Add & Edit Summary")
            SplitContainer.Panel1.Controls.Add(child)

        Catch ex As Net.WebException
            MsgBox("Opps...!!! We are unable to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As TimeoutException
            MsgBox("Ohh...!!! Its taking very long time to process your request. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        Catch ex As Exception
            MsgBox("Opps...!!! Error occur. Please try again.", MsgBoxStyle.Information, GetMessageTitle)
        End Try
    End Sub
#End Region
   
    
End Class
