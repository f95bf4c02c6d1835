<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubject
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubject))
        Me.pnlSubject = New System.Windows.Forms.Panel
        Me.btn_remove = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_save = New System.Windows.Forms.Button
        Me.dgvSubject = New System.Windows.Forms.DataGridView
        Me.cSubjectName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCounter = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUserID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_update = New System.Windows.Forms.Button
        Me.txtsubname = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.rdbGeneralAptitude = New System.Windows.Forms.RadioButton
        Me.rdbStreamName = New System.Windows.Forms.RadioButton
        Me.grpSection = New System.Windows.Forms.GroupBox
        Me.pnlSubject.SuspendLayout()
        CType(Me.dgvSubject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSection.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSubject
        '
        Me.pnlSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSubject.Controls.Add(Me.btn_remove)
        Me.pnlSubject.Controls.Add(Me.btn_cancel)
        Me.pnlSubject.Controls.Add(Me.btn_save)
        Me.pnlSubject.Controls.Add(Me.dgvSubject)
        Me.pnlSubject.Controls.Add(Me.btn_update)
        Me.pnlSubject.Controls.Add(Me.txtsubname)
        Me.pnlSubject.Controls.Add(Me.Label2)
        Me.pnlSubject.Location = New System.Drawing.Point(114, 123)
        Me.pnlSubject.Name = "pnlSubject"
        Me.pnlSubject.Size = New System.Drawing.Size(464, 430)
        Me.pnlSubject.TabIndex = 71
        '
        'btn_remove
        '
        Me.btn_remove.FlatAppearance.BorderSize = 0
        Me.btn_remove.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btn_remove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_remove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_remove.Location = New System.Drawing.Point(230, 392)
        Me.btn_remove.Name = "btn_remove"
        Me.btn_remove.Size = New System.Drawing.Size(68, 23)
        Me.btn_remove.TabIndex = 84
        Me.btn_remove.Text = "&Remove"
        Me.btn_remove.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.FlatAppearance.BorderSize = 0
        Me.btn_cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btn_cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_cancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(304, 392)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(61, 23)
        Me.btn_cancel.TabIndex = 81
        Me.btn_cancel.Text = "&Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.FlatAppearance.BorderSize = 0
        Me.btn_save.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btn_save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_save.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_save.Location = New System.Drawing.Point(94, 392)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(61, 23)
        Me.btn_save.TabIndex = 82
        Me.btn_save.Tag = "hi"
        Me.btn_save.Text = "&Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'dgvSubject
        '
        Me.dgvSubject.AllowUserToAddRows = False
        Me.dgvSubject.AllowUserToDeleteRows = False
        Me.dgvSubject.AllowUserToOrderColumns = True
        Me.dgvSubject.AllowUserToResizeColumns = False
        Me.dgvSubject.AllowUserToResizeRows = False
        Me.dgvSubject.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSubject.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSubject.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSubject.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cSubjectName, Me.cCounter, Me.cUserID})
        Me.dgvSubject.Location = New System.Drawing.Point(20, 41)
        Me.dgvSubject.Name = "dgvSubject"
        Me.dgvSubject.RowHeadersVisible = False
        Me.dgvSubject.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSubject.Size = New System.Drawing.Size(431, 345)
        Me.dgvSubject.TabIndex = 80
        '
        'cSubjectName
        '
        Me.cSubjectName.HeaderText = "Subject List"
        Me.cSubjectName.Name = "cSubjectName"
        Me.cSubjectName.ReadOnly = True
        Me.cSubjectName.Width = 425
        '
        'cCounter
        '
        Me.cCounter.HeaderText = "Counter"
        Me.cCounter.Name = "cCounter"
        Me.cCounter.Visible = False
        '
        'cUserID
        '
        Me.cUserID.HeaderText = "User ID"
        Me.cUserID.Name = "cUserID"
        Me.cUserID.Visible = False
        '
        'btn_update
        '
        Me.btn_update.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_update.Location = New System.Drawing.Point(163, 392)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(61, 23)
        Me.btn_update.TabIndex = 83
        Me.btn_update.Text = "&Update"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'txtsubname
        '
        Me.txtsubname.BackColor = System.Drawing.Color.White
        Me.txtsubname.Location = New System.Drawing.Point(102, 15)
        Me.txtsubname.Name = "txtsubname"
        Me.txtsubname.Size = New System.Drawing.Size(349, 20)
        Me.txtsubname.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Subject Name"
        '
        'rdbGeneralAptitude
        '
        Me.rdbGeneralAptitude.AutoSize = True
        Me.rdbGeneralAptitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbGeneralAptitude.Location = New System.Drawing.Point(7, 16)
        Me.rdbGeneralAptitude.Name = "rdbGeneralAptitude"
        Me.rdbGeneralAptitude.Size = New System.Drawing.Size(120, 17)
        Me.rdbGeneralAptitude.TabIndex = 72
        Me.rdbGeneralAptitude.TabStop = True
        Me.rdbGeneralAptitude.Text = "General Aptitude"
        Me.rdbGeneralAptitude.UseVisualStyleBackColor = True
        '
        'rdbStreamName
        '
        Me.rdbStreamName.AutoSize = True
        Me.rdbStreamName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbStreamName.Location = New System.Drawing.Point(133, 16)
        Me.rdbStreamName.Name = "rdbStreamName"
        Me.rdbStreamName.Size = New System.Drawing.Size(128, 17)
        Me.rdbStreamName.TabIndex = 73
        Me.rdbStreamName.TabStop = True
        Me.rdbStreamName.Text = "Computer Science"
        Me.rdbStreamName.UseVisualStyleBackColor = True
        '
        'grpSection
        '
        Me.grpSection.Controls.Add(Me.rdbStreamName)
        Me.grpSection.Controls.Add(Me.rdbGeneralAptitude)
        Me.grpSection.Location = New System.Drawing.Point(114, 75)
        Me.grpSection.Name = "grpSection"
        Me.grpSection.Size = New System.Drawing.Size(464, 40)
        Me.grpSection.TabIndex = 74
        Me.grpSection.TabStop = False
        Me.grpSection.Text = "Section"
        '
        'frmSubject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(684, 664)
        Me.Controls.Add(Me.grpSection)
        Me.Controls.Add(Me.pnlSubject)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSubject"
        Me.ShowInTaskbar = False
        Me.Text = "Add & Edit Subject"
        Me.pnlSubject.ResumeLayout(False)
        Me.pnlSubject.PerformLayout()
        CType(Me.dgvSubject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSection.ResumeLayout(False)
        Me.grpSection.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSubject As System.Windows.Forms.Panel
    Friend WithEvents btn_remove As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents dgvSubject As System.Windows.Forms.DataGridView
    Friend WithEvents cSubjectName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCounter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUserID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents txtsubname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdbGeneralAptitude As System.Windows.Forms.RadioButton
    Friend WithEvents rdbStreamName As System.Windows.Forms.RadioButton
    Friend WithEvents grpSection As System.Windows.Forms.GroupBox
End Class
