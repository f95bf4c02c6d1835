<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSummary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddSummary))
        Me.rtfSummary = New System.Windows.Forms.RichTextBox
        Me.btnSaveUpdate = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.rdbStreamName = New System.Windows.Forms.RadioButton
        Me.rdbGeneralAptitude = New System.Windows.Forms.RadioButton
        Me.cmbTopic = New System.Windows.Forms.ComboBox
        Me.cmbSubject = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.grpSection = New System.Windows.Forms.GroupBox
        Me.grpSection.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtfSummary
        '
        Me.rtfSummary.BackColor = System.Drawing.Color.White
        Me.rtfSummary.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfSummary.Location = New System.Drawing.Point(2, 91)
        Me.rtfSummary.Name = "rtfSummary"
        Me.rtfSummary.Size = New System.Drawing.Size(670, 536)
        Me.rtfSummary.TabIndex = 0
        Me.rtfSummary.Text = ""
        '
        'btnSaveUpdate
        '
        Me.btnSaveUpdate.BackColor = System.Drawing.Color.Beige
        Me.btnSaveUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveUpdate.Location = New System.Drawing.Point(2, 633)
        Me.btnSaveUpdate.Name = "btnSaveUpdate"
        Me.btnSaveUpdate.Size = New System.Drawing.Size(120, 23)
        Me.btnSaveUpdate.TabIndex = 1
        Me.btnSaveUpdate.Text = "&Save && &Update"
        Me.btnSaveUpdate.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Summary"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Beige
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(128, 633)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'rdbStreamName
        '
        Me.rdbStreamName.AutoSize = True
        Me.rdbStreamName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbStreamName.Location = New System.Drawing.Point(132, 13)
        Me.rdbStreamName.Name = "rdbStreamName"
        Me.rdbStreamName.Size = New System.Drawing.Size(100, 17)
        Me.rdbStreamName.TabIndex = 186
        Me.rdbStreamName.TabStop = True
        Me.rdbStreamName.Text = "Stream Name"
        Me.rdbStreamName.UseVisualStyleBackColor = True
        '
        'rdbGeneralAptitude
        '
        Me.rdbGeneralAptitude.AutoSize = True
        Me.rdbGeneralAptitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbGeneralAptitude.Location = New System.Drawing.Point(6, 13)
        Me.rdbGeneralAptitude.Name = "rdbGeneralAptitude"
        Me.rdbGeneralAptitude.Size = New System.Drawing.Size(120, 17)
        Me.rdbGeneralAptitude.TabIndex = 185
        Me.rdbGeneralAptitude.TabStop = True
        Me.rdbGeneralAptitude.Text = "General Aptitude"
        Me.rdbGeneralAptitude.UseVisualStyleBackColor = True
        '
        'cmbTopic
        '
        Me.cmbTopic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTopic.FormattingEnabled = True
        Me.cmbTopic.Location = New System.Drawing.Point(386, 48)
        Me.cmbTopic.Name = "cmbTopic"
        Me.cmbTopic.Size = New System.Drawing.Size(286, 21)
        Me.cmbTopic.TabIndex = 190
        '
        'cmbSubject
        '
        Me.cmbSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSubject.FormattingEnabled = True
        Me.cmbSubject.Location = New System.Drawing.Point(68, 48)
        Me.cmbSubject.Name = "cmbSubject"
        Me.cmbSubject.Size = New System.Drawing.Size(249, 21)
        Me.cmbSubject.TabIndex = 189
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(337, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 16)
        Me.Label2.TabIndex = 188
        Me.Label2.Text = "Topic"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 187
        Me.Label3.Text = "Subject"
        '
        'grpSection
        '
        Me.grpSection.Controls.Add(Me.rdbStreamName)
        Me.grpSection.Controls.Add(Me.rdbGeneralAptitude)
        Me.grpSection.Location = New System.Drawing.Point(9, 6)
        Me.grpSection.Name = "grpSection"
        Me.grpSection.Size = New System.Drawing.Size(663, 36)
        Me.grpSection.TabIndex = 191
        Me.grpSection.TabStop = False
        Me.grpSection.Text = "Section"
        '
        'frmAddSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(684, 668)
        Me.Controls.Add(Me.grpSection)
        Me.Controls.Add(Me.cmbTopic)
        Me.Controls.Add(Me.cmbSubject)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSaveUpdate)
        Me.Controls.Add(Me.rtfSummary)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddSummary"
        Me.ShowInTaskbar = False
        Me.Text = "Add/Edit Summary"
        Me.grpSection.ResumeLayout(False)
        Me.grpSection.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rtfSummary As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSaveUpdate As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rdbStreamName As System.Windows.Forms.RadioButton
    Friend WithEvents rdbGeneralAptitude As System.Windows.Forms.RadioButton
    Friend WithEvents cmbTopic As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSubject As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grpSection As System.Windows.Forms.GroupBox
End Class
