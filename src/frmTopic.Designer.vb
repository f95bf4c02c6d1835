<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTopic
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTopic))
        Me.dgvTopic = New System.Windows.Forms.DataGridView()
        Me.cTopicName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCounter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUserID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_subject = New System.Windows.Forms.ComboBox()
        Me.txttopic = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_addnew = New System.Windows.Forms.Button()
        Me.btn_edit = New System.Windows.Forms.Button()
        Me.btn_remove = New System.Windows.Forms.Button()
        Me.pnlTopic = New System.Windows.Forms.Panel()
        Me.rdbStreamName = New System.Windows.Forms.RadioButton()
        Me.rdbGeneralAptitude = New System.Windows.Forms.RadioButton()
        Me.grpSection = New System.Windows.Forms.GroupBox()
        CType(Me.dgvTopic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSection.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvTopic
        '
        Me.dgvTopic.AllowUserToAddRows = False
        Me.dgvTopic.AllowUserToDeleteRows = False
        Me.dgvTopic.AllowUserToOrderColumns = True
        Me.dgvTopic.AllowUserToResizeColumns = False
        Me.dgvTopic.AllowUserToResizeRows = False
        Me.dgvTopic.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTopic.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvTopic.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTopic.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cTopicName, Me.cCounter, Me.cUserID})
        Me.dgvTopic.Location = New System.Drawing.Point(137, 185)
        Me.dgvTopic.Name = "dgvTopic"
        Me.dgvTopic.RowHeadersVisible = False
        Me.dgvTopic.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvTopic.Size = New System.Drawing.Size(422, 345)
        Me.dgvTopic.TabIndex = 14
        '
        'cTopicName
        '
        Me.cTopicName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cTopicName.DefaultCellStyle = DataGridViewCellStyle5
        Me.cTopicName.HeaderText = "Topic List"
        Me.cTopicName.Name = "cTopicName"
        Me.cTopicName.ReadOnly = True
        Me.cTopicName.Width = 400
        '
        'cCounter
        '
        Me.cCounter.HeaderText = "Counter"
        Me.cCounter.Name = "cCounter"
        Me.cCounter.Visible = False
        '
        'cUserID
        '
        Me.cUserID.HeaderText = "UserID"
        Me.cUserID.Name = "cUserID"
        Me.cUserID.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(134, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Select Subject"
        '
        'cmb_subject
        '
        Me.cmb_subject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_subject.FormattingEnabled = True
        Me.cmb_subject.Location = New System.Drawing.Point(226, 115)
        Me.cmb_subject.Name = "cmb_subject"
        Me.cmb_subject.Size = New System.Drawing.Size(333, 21)
        Me.cmb_subject.TabIndex = 12
        '
        'txttopic
        '
        Me.txttopic.BackColor = System.Drawing.Color.White
        Me.txttopic.Location = New System.Drawing.Point(225, 149)
        Me.txttopic.Name = "txttopic"
        Me.txttopic.ReadOnly = True
        Me.txttopic.Size = New System.Drawing.Size(334, 20)
        Me.txttopic.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(134, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Topic  Name"
        '
        'btn_save
        '
        Me.btn_save.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Location = New System.Drawing.Point(208, 536)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(67, 23)
        Me.btn_save.TabIndex = 67
        Me.btn_save.Text = "&Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_update
        '
        Me.btn_update.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_update.Location = New System.Drawing.Point(350, 536)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(67, 23)
        Me.btn_update.TabIndex = 68
        Me.btn_update.Text = "&Update"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(492, 536)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(67, 23)
        Me.btn_cancel.TabIndex = 22
        Me.btn_cancel.Text = "&Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_addnew
        '
        Me.btn_addnew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_addnew.Location = New System.Drawing.Point(137, 536)
        Me.btn_addnew.Name = "btn_addnew"
        Me.btn_addnew.Size = New System.Drawing.Size(67, 23)
        Me.btn_addnew.TabIndex = 72
        Me.btn_addnew.Text = "&Add New"
        Me.btn_addnew.UseVisualStyleBackColor = True
        '
        'btn_edit
        '
        Me.btn_edit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_edit.Location = New System.Drawing.Point(279, 536)
        Me.btn_edit.Name = "btn_edit"
        Me.btn_edit.Size = New System.Drawing.Size(67, 23)
        Me.btn_edit.TabIndex = 71
        Me.btn_edit.Text = "&Edit"
        Me.btn_edit.UseVisualStyleBackColor = True
        '
        'btn_remove
        '
        Me.btn_remove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_remove.Location = New System.Drawing.Point(421, 536)
        Me.btn_remove.Name = "btn_remove"
        Me.btn_remove.Size = New System.Drawing.Size(67, 23)
        Me.btn_remove.TabIndex = 70
        Me.btn_remove.Text = "&Remove"
        Me.btn_remove.UseVisualStyleBackColor = True
        '
        'pnlTopic
        '
        Me.pnlTopic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTopic.Location = New System.Drawing.Point(124, 102)
        Me.pnlTopic.Name = "pnlTopic"
        Me.pnlTopic.Size = New System.Drawing.Size(446, 466)
        Me.pnlTopic.TabIndex = 73
        '
        'rdbStreamName
        '
        Me.rdbStreamName.AutoSize = True
        Me.rdbStreamName.Checked = True
        Me.rdbStreamName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbStreamName.Location = New System.Drawing.Point(145, 19)
        Me.rdbStreamName.Name = "rdbStreamName"
        Me.rdbStreamName.Size = New System.Drawing.Size(128, 17)
        Me.rdbStreamName.TabIndex = 75
        Me.rdbStreamName.TabStop = True
        Me.rdbStreamName.Text = "Computer Science"
        Me.rdbStreamName.UseVisualStyleBackColor = True
        '
        'rdbGeneralAptitude
        '
        Me.rdbGeneralAptitude.AutoSize = True
        Me.rdbGeneralAptitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbGeneralAptitude.Location = New System.Drawing.Point(6, 19)
        Me.rdbGeneralAptitude.Name = "rdbGeneralAptitude"
        Me.rdbGeneralAptitude.Size = New System.Drawing.Size(120, 17)
        Me.rdbGeneralAptitude.TabIndex = 74
        Me.rdbGeneralAptitude.Text = "General Aptitude"
        Me.rdbGeneralAptitude.UseVisualStyleBackColor = True
        '
        'grpSection
        '
        Me.grpSection.Controls.Add(Me.rdbGeneralAptitude)
        Me.grpSection.Controls.Add(Me.rdbStreamName)
        Me.grpSection.Location = New System.Drawing.Point(124, 51)
        Me.grpSection.Name = "grpSection"
        Me.grpSection.Size = New System.Drawing.Size(446, 45)
        Me.grpSection.TabIndex = 76
        Me.grpSection.TabStop = False
        Me.grpSection.Text = "Section"
        '
        'frmTopic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(694, 674)
        Me.Controls.Add(Me.grpSection)
        Me.Controls.Add(Me.btn_addnew)
        Me.Controls.Add(Me.btn_edit)
        Me.Controls.Add(Me.btn_remove)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_update)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgvTopic)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_subject)
        Me.Controls.Add(Me.txttopic)
        Me.Controls.Add(Me.pnlTopic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTopic"
        Me.ShowInTaskbar = False
        Me.Text = "Add & Edit Topic"
        CType(Me.dgvTopic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSection.ResumeLayout(False)
        Me.grpSection.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvTopic As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_subject As System.Windows.Forms.ComboBox
    Friend WithEvents txttopic As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_addnew As System.Windows.Forms.Button
    Friend WithEvents btn_edit As System.Windows.Forms.Button
    Friend WithEvents btn_remove As System.Windows.Forms.Button
    Friend WithEvents cTopicName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCounter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUserID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlTopic As System.Windows.Forms.Panel
    Friend WithEvents rdbStreamName As System.Windows.Forms.RadioButton
    Friend WithEvents rdbGeneralAptitude As System.Windows.Forms.RadioButton
    Friend WithEvents grpSection As System.Windows.Forms.GroupBox
End Class
