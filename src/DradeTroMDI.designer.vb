<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DradeTroMDI
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim MenuStrip1 As System.Windows.Forms.MenuStrip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DradeTroMDI))
        Me.InterestsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menustripAddSubjects = New System.Windows.Forms.ToolStripMenuItem
        Me.menustripAddTopic = New System.Windows.Forms.ToolStripMenuItem
        Me.menustripAddQuestions = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.StudyGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAddNewGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonSignOut = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer = New System.Windows.Forms.SplitContainer
        Me.lblTimer = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.picPhoto = New System.Windows.Forms.PictureBox
        Me.flpMenuStrip = New System.Windows.Forms.FlowLayoutPanel
        Me.lblUserName = New System.Windows.Forms.Label
        Me.TimerMain = New System.Windows.Forms.Timer(Me.components)
        MenuStrip1 = New System.Windows.Forms.MenuStrip
        MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer.Panel2.SuspendLayout()
        Me.SplitContainer.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flpMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(252, Byte), Integer))
        MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        MenuStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InterestsToolStripMenuItem, Me.menustripAddSubjects, Me.menustripAddTopic, Me.menustripAddQuestions, Me.tsmiSummary, Me.StudyGroupsToolStripMenuItem, Me.tsmiAddNewGroup})
        MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        MenuStrip1.Location = New System.Drawing.Point(0, 184)
        MenuStrip1.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Padding = New System.Windows.Forms.Padding(6, 5, 0, 2)
        MenuStrip1.ShowItemToolTips = True
        MenuStrip1.Size = New System.Drawing.Size(158, 174)
        MenuStrip1.TabIndex = 34
        MenuStrip1.Text = "MenuStrip1"
        '
        'InterestsToolStripMenuItem
        '
        Me.InterestsToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InterestsToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.InterestsToolStripMenuItem.Name = "InterestsToolStripMenuItem"
        Me.InterestsToolStripMenuItem.Size = New System.Drawing.Size(151, 20)
        Me.InterestsToolStripMenuItem.Text = "Interests"
        Me.InterestsToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'menustripAddSubjects
        '
        Me.menustripAddSubjects.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menustripAddSubjects.Image = CType(resources.GetObject("menustripAddSubjects.Image"), System.Drawing.Image)
        Me.menustripAddSubjects.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.menustripAddSubjects.Name = "menustripAddSubjects"
        Me.menustripAddSubjects.Size = New System.Drawing.Size(151, 20)
        Me.menustripAddSubjects.Text = "Add && Edit Subjects"
        Me.menustripAddSubjects.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'menustripAddTopic
        '
        Me.menustripAddTopic.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menustripAddTopic.Image = CType(resources.GetObject("menustripAddTopic.Image"), System.Drawing.Image)
        Me.menustripAddTopic.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.menustripAddTopic.Name = "menustripAddTopic"
        Me.menustripAddTopic.Size = New System.Drawing.Size(151, 20)
        Me.menustripAddTopic.Text = "Add && Edit Topics"
        Me.menustripAddTopic.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'menustripAddQuestions
        '
        Me.menustripAddQuestions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menustripAddQuestions.Image = CType(resources.GetObject("menustripAddQuestions.Image"), System.Drawing.Image)
        Me.menustripAddQuestions.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.menustripAddQuestions.Name = "menustripAddQuestions"
        Me.menustripAddQuestions.Size = New System.Drawing.Size(151, 20)
        Me.menustripAddQuestions.Text = "Add && Edit Questions"
        Me.menustripAddQuestions.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'tsmiSummary
        '
        Me.tsmiSummary.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiSummary.Image = CType(resources.GetObject("tsmiSummary.Image"), System.Drawing.Image)
        Me.tsmiSummary.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.tsmiSummary.Name = "tsmiSummary"
        Me.tsmiSummary.Size = New System.Drawing.Size(151, 20)
        Me.tsmiSummary.Text = "Add && Edit Summary"
        Me.tsmiSummary.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'StudyGroupsToolStripMenuItem
        '
        Me.StudyGroupsToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StudyGroupsToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.StudyGroupsToolStripMenuItem.Name = "StudyGroupsToolStripMenuItem"
        Me.StudyGroupsToolStripMenuItem.Size = New System.Drawing.Size(151, 20)
        Me.StudyGroupsToolStripMenuItem.Text = "Study Groups"
        Me.StudyGroupsToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'tsmiAddNewGroup
        '
        Me.tsmiAddNewGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAddNewGroup.Name = "tsmiAddNewGroup"
        Me.tsmiAddNewGroup.Size = New System.Drawing.Size(151, 17)
        Me.tsmiAddNewGroup.Text = "Add New Group"
        Me.tsmiAddNewGroup.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.tsmiAddNewGroup.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowItemReorder = True
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonSignOut})
        Me.ToolStrip1.Location = New System.Drawing.Point(194, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(822, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip"
        '
        'ToolStripButtonSignOut
        '
        Me.ToolStripButtonSignOut.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonSignOut.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ToolStripButtonSignOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonSignOut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButtonSignOut.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ToolStripButtonSignOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSignOut.Name = "ToolStripButtonSignOut"
        Me.ToolStripButtonSignOut.Size = New System.Drawing.Size(54, 22)
        Me.ToolStripButtonSignOut.Text = "Signout"
        Me.ToolStripButtonSignOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripButtonSignOut.ToolTipText = "Signout"
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer.IsSplitterFixed = True
        Me.SplitContainer.Location = New System.Drawing.Point(194, 25)
        Me.SplitContainer.Name = "SplitContainer"
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.AutoScroll = True
        Me.SplitContainer.Panel1.BackColor = System.Drawing.SystemColors.HighlightText
        '
        'SplitContainer.Panel2
        '
        Me.SplitContainer.Panel2.BackColor = System.Drawing.SystemColors.GrayText
        Me.SplitContainer.Panel2.Controls.Add(Me.lblTimer)
        Me.SplitContainer.Panel2.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.SplitContainer.Size = New System.Drawing.Size(822, 700)
        Me.SplitContainer.SplitterDistance = 740
        Me.SplitContainer.TabIndex = 18
        '
        'lblTimer
        '
        Me.lblTimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimer.AutoSize = True
        Me.lblTimer.BackColor = System.Drawing.Color.Transparent
        Me.lblTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimer.ForeColor = System.Drawing.Color.Transparent
        Me.lblTimer.Location = New System.Drawing.Point(-66, 10)
        Me.lblTimer.Name = "lblTimer"
        Me.lblTimer.Size = New System.Drawing.Size(104, 25)
        Me.lblTimer.TabIndex = 10
        Me.lblTimer.Text = "00:00:00"
        Me.lblTimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTimer.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(194, 680)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(822, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'picPhoto
        '
        Me.picPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picPhoto.Enabled = False
        Me.picPhoto.ErrorImage = CType(resources.GetObject("picPhoto.ErrorImage"), System.Drawing.Image)
        Me.picPhoto.Image = CType(resources.GetObject("picPhoto.Image"), System.Drawing.Image)
        Me.picPhoto.InitialImage = CType(resources.GetObject("picPhoto.InitialImage"), System.Drawing.Image)
        Me.picPhoto.Location = New System.Drawing.Point(3, 3)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(128, 150)
        Me.picPhoto.TabIndex = 35
        Me.picPhoto.TabStop = False
        '
        'flpMenuStrip
        '
        Me.flpMenuStrip.AutoScroll = True
        Me.flpMenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.flpMenuStrip.Controls.Add(Me.picPhoto)
        Me.flpMenuStrip.Controls.Add(Me.lblUserName)
        Me.flpMenuStrip.Controls.Add(MenuStrip1)
        Me.flpMenuStrip.Dock = System.Windows.Forms.DockStyle.Left
        Me.flpMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.flpMenuStrip.Name = "flpMenuStrip"
        Me.flpMenuStrip.Size = New System.Drawing.Size(194, 702)
        Me.flpMenuStrip.TabIndex = 0
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblUserName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblUserName.Enabled = False
        Me.lblUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.ForeColor = System.Drawing.Color.Navy
        Me.lblUserName.Location = New System.Drawing.Point(3, 166)
        Me.lblUserName.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(69, 13)
        Me.lblUserName.TabIndex = 38
        Me.lblUserName.Text = "User Name"
        '
        'TimerMain
        '
        Me.TimerMain.Enabled = True
        Me.TimerMain.Interval = 1000
        '
        'DradeTroMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 702)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.flpMenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(20, 0)
        Me.Name = "DradeTroMDI"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "VelriNix"
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer.Panel2.ResumeLayout(False)
        Me.SplitContainer.Panel2.PerformLayout()
        Me.SplitContainer.ResumeLayout(False)
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flpMenuStrip.ResumeLayout(False)
        Me.flpMenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripButtonSignOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents flpMenuStrip As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblTimer As System.Windows.Forms.Label
    Friend WithEvents TimerMain As System.Windows.Forms.Timer
    Friend WithEvents InterestsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menustripAddSubjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menustripAddTopic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menustripAddQuestions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StudyGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAddNewGroup As System.Windows.Forms.ToolStripMenuItem
End Class
