Partial Class frmQuestion
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdbStreamName = New System.Windows.Forms.RadioButton()
        Me.rdbGeneralAptitude = New System.Windows.Forms.RadioButton()
        Me.lSubject = New System.Windows.Forms.Label()
        Me.cmbSubject = New System.Windows.Forms.ComboBox()
        Me.lTopic = New System.Windows.Forms.Label()
        Me.cmbTopic = New System.Windows.Forms.ComboBox()
        Me.grpQuestionNo = New System.Windows.Forms.GroupBox()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.lblQuestionCount = New System.Windows.Forms.Label()
        Me.lBackslash = New System.Windows.Forms.Label()
        Me.lblQuestionTotalCount = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtJumpToQuestion = New System.Windows.Forms.TextBox()
        Me.btnGoToQuestion = New System.Windows.Forms.Button()
        Me.cmbQuesCount = New System.Windows.Forms.ComboBox()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.chkisCDQ = New System.Windows.Forms.CheckBox()
        Me.txt_ParaID = New System.Windows.Forms.TextBox()
        Me.rtfParagraph = New System.Windows.Forms.RichTextBox()
        Me.lQ = New System.Windows.Forms.Label()
        Me.rtfQuestion = New System.Windows.Forms.RichTextBox()
        Me.pnlAllOptions = New System.Windows.Forms.Panel()
        Me.lA = New System.Windows.Forms.Label()
        Me.rtfAnswer1 = New System.Windows.Forms.RichTextBox()
        Me.lB = New System.Windows.Forms.Label()
        Me.rtfAnswer2 = New System.Windows.Forms.RichTextBox()
        Me.lC = New System.Windows.Forms.Label()
        Me.rtfAnswer3 = New System.Windows.Forms.RichTextBox()
        Me.lD = New System.Windows.Forms.Label()
        Me.rtfAnswer4 = New System.Windows.Forms.RichTextBox()
        Me.lE = New System.Windows.Forms.Label()
        Me.rtfAnswer5 = New System.Windows.Forms.RichTextBox()
        Me.chkIsFifth = New System.Windows.Forms.CheckBox()
        Me.chkIsNumeric = New System.Windows.Forms.CheckBox()
        Me.optgrpAnswer = New DradeTro.OptionGroup()
        Me.rdbA = New System.Windows.Forms.RadioButton()
        Me.rdbB = New System.Windows.Forms.RadioButton()
        Me.rdbC = New System.Windows.Forms.RadioButton()
        Me.rdbD = New System.Windows.Forms.RadioButton()
        Me.rdbE = New System.Windows.Forms.RadioButton()
        Me.pnlNumericAnswer = New System.Windows.Forms.Panel()
        Me.lblActual = New System.Windows.Forms.Label()
        Me.txtNumericAnswer = New System.Windows.Forms.TextBox()
        Me.B7 = New System.Windows.Forms.Button()
        Me.B8 = New System.Windows.Forms.Button()
        Me.B9 = New System.Windows.Forms.Button()
        Me.bks = New System.Windows.Forms.Button()
        Me.B4 = New System.Windows.Forms.Button()
        Me.B5 = New System.Windows.Forms.Button()
        Me.B6 = New System.Windows.Forms.Button()
        Me.btnClearAll = New System.Windows.Forms.Button()
        Me.B1 = New System.Windows.Forms.Button()
        Me.B2 = New System.Windows.Forms.Button()
        Me.B3 = New System.Windows.Forms.Button()
        Me.btnMoveLeft = New System.Windows.Forms.Button()
        Me.B0 = New System.Windows.Forms.Button()
        Me.pt = New System.Windows.Forms.Button()
        Me.minus = New System.Windows.Forms.Button()
        Me.btnMoveRight = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblLower = New System.Windows.Forms.Label()
        Me.txtNumericAnswerLower = New System.Windows.Forms.TextBox()
        Me.lblUpper = New System.Windows.Forms.Label()
        Me.txtNumericAnswerUpper = New System.Windows.Forms.TextBox()
        Me.grpAction = New System.Windows.Forms.GroupBox()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnExplanation = New System.Windows.Forms.Button()
        Me.chkIsDemo = New System.Windows.Forms.CheckBox()
        Me.chkIsEnable = New System.Windows.Forms.CheckBox()
        Me.lMarks = New System.Windows.Forms.Label()
        Me.txtMarks = New System.Windows.Forms.TextBox()
        Me.lAddedby = New System.Windows.Forms.Label()
        Me.lnkAddedBy = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lnkEnabledBy = New System.Windows.Forms.LinkLabel()
        Me.txt_jkuh = New System.Windows.Forms.TextBox()
        Me.grpIsPublic = New System.Windows.Forms.GroupBox()
        Me.rdbOnlyForTest = New System.Windows.Forms.RadioButton()
        Me.rdbEverywhere = New System.Windows.Forms.RadioButton()
        Me.grpMode = New System.Windows.Forms.GroupBox()
        Me.rdbAll = New System.Windows.Forms.RadioButton()
        Me.rdbEnable = New System.Windows.Forms.RadioButton()
        Me.rdbNotEnabled = New System.Windows.Forms.RadioButton()
        Me.rdbNumeric = New System.Windows.Forms.RadioButton()
        Me.rdbDemo = New System.Windows.Forms.RadioButton()
        Me.grpMarks = New System.Windows.Forms.GroupBox()
        Me.cmbMarkTypes = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(640, 70)
        Me.GroupBox2.Text = ""
        Me.Controls.Add(Me.GroupBox2)
        '
        'rdbStreamName
        '
        Me.rdbStreamName.Location = New System.Drawing.Point(10, 14)
        Me.rdbStreamName.Name = "rdbStreamName"
        Me.rdbStreamName.Size = New System.Drawing.Size(200, 20)
        Me.rdbStreamName.Text = "Branch"
        Me.GroupBox2.Controls.Add(Me.rdbStreamName)
        '
        'rdbGeneralAptitude
        '
        Me.rdbGeneralAptitude.Location = New System.Drawing.Point(220, 14)
        Me.rdbGeneralAptitude.Name = "rdbGeneralAptitude"
        Me.rdbGeneralAptitude.Size = New System.Drawing.Size(160, 20)
        Me.rdbGeneralAptitude.Text = "General Aptitude"
        Me.GroupBox2.Controls.Add(Me.rdbGeneralAptitude)
        '
        'lSubject
        '
        Me.lSubject.Location = New System.Drawing.Point(10, 43)
        Me.lSubject.Name = "lSubject"
        Me.lSubject.Size = New System.Drawing.Size(55, 18)
        Me.lSubject.Text = "Subject"
        Me.GroupBox2.Controls.Add(Me.lSubject)
        '
        'cmbSubject
        '
        Me.cmbSubject.Location = New System.Drawing.Point(65, 40)
        Me.cmbSubject.Name = "cmbSubject"
        Me.cmbSubject.Size = New System.Drawing.Size(260, 21)
        Me.cmbSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBox2.Controls.Add(Me.cmbSubject)
        '
        'lTopic
        '
        Me.lTopic.Location = New System.Drawing.Point(340, 43)
        Me.lTopic.Name = "lTopic"
        Me.lTopic.Size = New System.Drawing.Size(45, 18)
        Me.lTopic.Text = "Topic"
        Me.GroupBox2.Controls.Add(Me.lTopic)
        '
        'cmbTopic
        '
        Me.cmbTopic.Location = New System.Drawing.Point(385, 40)
        Me.cmbTopic.Name = "cmbTopic"
        Me.cmbTopic.Size = New System.Drawing.Size(245, 21)
        Me.cmbTopic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBox2.Controls.Add(Me.cmbTopic)
        '
        'grpQuestionNo
        '
        Me.grpQuestionNo.Location = New System.Drawing.Point(5, 72)
        Me.grpQuestionNo.Name = "grpQuestionNo"
        Me.grpQuestionNo.Size = New System.Drawing.Size(640, 45)
        Me.grpQuestionNo.Text = ""
        Me.Controls.Add(Me.grpQuestionNo)
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(10, 14)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(35, 24)
        Me.btnFirst.Text = "<<"
        Me.grpQuestionNo.Controls.Add(Me.btnFirst)
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(48, 14)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(35, 24)
        Me.btnPrevious.Text = "<"
        Me.grpQuestionNo.Controls.Add(Me.btnPrevious)
        '
        'lblQuestionCount
        '
        Me.lblQuestionCount.Location = New System.Drawing.Point(88, 19)
        Me.lblQuestionCount.Name = "lblQuestionCount"
        Me.lblQuestionCount.Size = New System.Drawing.Size(40, 18)
        Me.lblQuestionCount.Text = "0"
        Me.lblQuestionCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.grpQuestionNo.Controls.Add(Me.lblQuestionCount)
        '
        'lBackslash
        '
        Me.lBackslash.Location = New System.Drawing.Point(130, 19)
        Me.lBackslash.Name = "lBackslash"
        Me.lBackslash.Size = New System.Drawing.Size(10, 18)
        Me.lBackslash.Text = "/"
        Me.grpQuestionNo.Controls.Add(Me.lBackslash)
        '
        'lblQuestionTotalCount
        '
        Me.lblQuestionTotalCount.Location = New System.Drawing.Point(142, 19)
        Me.lblQuestionTotalCount.Name = "lblQuestionTotalCount"
        Me.lblQuestionTotalCount.Size = New System.Drawing.Size(40, 18)
        Me.lblQuestionTotalCount.Text = "0"
        Me.grpQuestionNo.Controls.Add(Me.lblQuestionTotalCount)
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(185, 14)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(35, 24)
        Me.btnNext.Text = ">"
        Me.grpQuestionNo.Controls.Add(Me.btnNext)
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(223, 14)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(35, 24)
        Me.btnLast.Text = ">>"
        Me.grpQuestionNo.Controls.Add(Me.btnLast)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(275, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 18)
        Me.Label1.Text = "Go to"
        Me.grpQuestionNo.Controls.Add(Me.Label1)
        '
        'txtJumpToQuestion
        '
        Me.txtJumpToQuestion.Location = New System.Drawing.Point(320, 16)
        Me.txtJumpToQuestion.Name = "txtJumpToQuestion"
        Me.txtJumpToQuestion.Size = New System.Drawing.Size(50, 20)
        Me.grpQuestionNo.Controls.Add(Me.txtJumpToQuestion)
        '
        'btnGoToQuestion
        '
        Me.btnGoToQuestion.Location = New System.Drawing.Point(375, 14)
        Me.btnGoToQuestion.Name = "btnGoToQuestion"
        Me.btnGoToQuestion.Size = New System.Drawing.Size(40, 24)
        Me.btnGoToQuestion.Text = "Go"
        Me.grpQuestionNo.Controls.Add(Me.btnGoToQuestion)
        '
        'cmbQuesCount
        '
        Me.cmbQuesCount.Location = New System.Drawing.Point(430, 16)
        Me.cmbQuesCount.Name = "cmbQuesCount"
        Me.cmbQuesCount.Size = New System.Drawing.Size(120, 21)
        Me.cmbQuesCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.grpQuestionNo.Controls.Add(Me.cmbQuesCount)
        '
        'pnlMain
        '
        Me.pnlMain.Location = New System.Drawing.Point(5, 120)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(440, 495)
        Me.pnlMain.AutoScroll = True
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.pnlMain)
        '
        'chkisCDQ
        '
        Me.chkisCDQ.Location = New System.Drawing.Point(5, 3)
        Me.chkisCDQ.Name = "chkisCDQ"
        Me.chkisCDQ.Size = New System.Drawing.Size(140, 20)
        Me.chkisCDQ.Text = "Paragraph question"
        Me.pnlMain.Controls.Add(Me.chkisCDQ)
        '
        'txt_ParaID
        '
        Me.txt_ParaID.Location = New System.Drawing.Point(150, 2)
        Me.txt_ParaID.Name = "txt_ParaID"
        Me.txt_ParaID.Size = New System.Drawing.Size(60, 20)
        Me.pnlMain.Controls.Add(Me.txt_ParaID)
        '
        'rtfParagraph
        '
        Me.rtfParagraph.Location = New System.Drawing.Point(5, 25)
        Me.rtfParagraph.Name = "rtfParagraph"
        Me.rtfParagraph.Size = New System.Drawing.Size(410, 60)
        Me.rtfParagraph.ReadOnly = True
        Me.pnlMain.Controls.Add(Me.rtfParagraph)
        '
        'lQ
        '
        Me.lQ.Location = New System.Drawing.Point(5, 92)
        Me.lQ.Name = "lQ"
        Me.lQ.Size = New System.Drawing.Size(20, 18)
        Me.lQ.Text = "Q."
        Me.pnlMain.Controls.Add(Me.lQ)
        '
        'rtfQuestion
        '
        Me.rtfQuestion.Location = New System.Drawing.Point(25, 90)
        Me.rtfQuestion.Name = "rtfQuestion"
        Me.rtfQuestion.Size = New System.Drawing.Size(390, 70)
        Me.rtfQuestion.ReadOnly = True
        Me.pnlMain.Controls.Add(Me.rtfQuestion)
        '
        'pnlAllOptions
        '
        Me.pnlAllOptions.Location = New System.Drawing.Point(5, 165)
        Me.pnlAllOptions.Name = "pnlAllOptions"
        Me.pnlAllOptions.Size = New System.Drawing.Size(410, 225)
        Me.pnlMain.Controls.Add(Me.pnlAllOptions)
        '
        'lA
        '
        Me.lA.Location = New System.Drawing.Point(0, 5)
        Me.lA.Name = "lA"
        Me.lA.Size = New System.Drawing.Size(20, 18)
        Me.lA.Text = "A."
        Me.pnlAllOptions.Controls.Add(Me.lA)
        '
        'rtfAnswer1
        '
        Me.rtfAnswer1.Location = New System.Drawing.Point(20, 0)
        Me.rtfAnswer1.Name = "rtfAnswer1"
        Me.rtfAnswer1.Size = New System.Drawing.Size(390, 40)
        Me.rtfAnswer1.ReadOnly = True
        Me.pnlAllOptions.Controls.Add(Me.rtfAnswer1)
        '
        'lB
        '
        Me.lB.Location = New System.Drawing.Point(0, 50)
        Me.lB.Name = "lB"
        Me.lB.Size = New System.Drawing.Size(20, 18)
        Me.lB.Text = "B."
        Me.pnlAllOptions.Controls.Add(Me.lB)
        '
        'rtfAnswer2
        '
        Me.rtfAnswer2.Location = New System.Drawing.Point(20, 45)
        Me.rtfAnswer2.Name = "rtfAnswer2"
        Me.rtfAnswer2.Size = New System.Drawing.Size(390, 40)
        Me.rtfAnswer2.ReadOnly = True
        Me.pnlAllOptions.Controls.Add(Me.rtfAnswer2)
        '
        'lC
        '
        Me.lC.Location = New System.Drawing.Point(0, 95)
        Me.lC.Name = "lC"
        Me.lC.Size = New System.Drawing.Size(20, 18)
        Me.lC.Text = "C."
        Me.pnlAllOptions.Controls.Add(Me.lC)
        '
        'rtfAnswer3
        '
        Me.rtfAnswer3.Location = New System.Drawing.Point(20, 90)
        Me.rtfAnswer3.Name = "rtfAnswer3"
        Me.rtfAnswer3.Size = New System.Drawing.Size(390, 40)
        Me.rtfAnswer3.ReadOnly = True
        Me.pnlAllOptions.Controls.Add(Me.rtfAnswer3)
        '
        'lD
        '
        Me.lD.Location = New System.Drawing.Point(0, 140)
        Me.lD.Name = "lD"
        Me.lD.Size = New System.Drawing.Size(20, 18)
        Me.lD.Text = "D."
        Me.pnlAllOptions.Controls.Add(Me.lD)
        '
        'rtfAnswer4
        '
        Me.rtfAnswer4.Location = New System.Drawing.Point(20, 135)
        Me.rtfAnswer4.Name = "rtfAnswer4"
        Me.rtfAnswer4.Size = New System.Drawing.Size(390, 40)
        Me.rtfAnswer4.ReadOnly = True
        Me.pnlAllOptions.Controls.Add(Me.rtfAnswer4)
        '
        'lE
        '
        Me.lE.Location = New System.Drawing.Point(0, 185)
        Me.lE.Name = "lE"
        Me.lE.Size = New System.Drawing.Size(20, 18)
        Me.lE.Text = "E."
        Me.pnlAllOptions.Controls.Add(Me.lE)
        '
        'rtfAnswer5
        '
        Me.rtfAnswer5.Location = New System.Drawing.Point(20, 180)
        Me.rtfAnswer5.Name = "rtfAnswer5"
        Me.rtfAnswer5.Size = New System.Drawing.Size(390, 40)
        Me.rtfAnswer5.ReadOnly = True
        Me.pnlAllOptions.Controls.Add(Me.rtfAnswer5)
        '
        'chkIsFifth
        '
        Me.chkIsFifth.Location = New System.Drawing.Point(5, 395)
        Me.chkIsFifth.Name = "chkIsFifth"
        Me.chkIsFifth.Size = New System.Drawing.Size(140, 20)
        Me.chkIsFifth.Text = "Fifth option (E)"
        Me.pnlMain.Controls.Add(Me.chkIsFifth)
        '
        'chkIsNumeric
        '
        Me.chkIsNumeric.Location = New System.Drawing.Point(150, 395)
        Me.chkIsNumeric.Name = "chkIsNumeric"
        Me.chkIsNumeric.Size = New System.Drawing.Size(140, 20)
        Me.chkIsNumeric.Text = "Numeric answer"
        Me.pnlMain.Controls.Add(Me.chkIsNumeric)
        '
        'optgrpAnswer
        '
        Me.optgrpAnswer.Location = New System.Drawing.Point(5, 418)
        Me.optgrpAnswer.Name = "optgrpAnswer"
        Me.optgrpAnswer.Size = New System.Drawing.Size(410, 45)
        Me.optgrpAnswer.Text = "Right answer"
        Me.pnlMain.Controls.Add(Me.optgrpAnswer)
        '
        'rdbA
        '
        Me.rdbA.Location = New System.Drawing.Point(10, 17)
        Me.rdbA.Name = "rdbA"
        Me.rdbA.Size = New System.Drawing.Size(45, 20)
        Me.rdbA.Text = "A"
        Me.rdbA.Tag = "1"
        Me.optgrpAnswer.Controls.Add(Me.rdbA)
        '
        'rdbB
        '
        Me.rdbB.Location = New System.Drawing.Point(90, 17)
        Me.rdbB.Name = "rdbB"
        Me.rdbB.Size = New System.Drawing.Size(45, 20)
        Me.rdbB.Text = "B"
        Me.rdbB.Tag = "2"
        Me.optgrpAnswer.Controls.Add(Me.rdbB)
        '
        'rdbC
        '
        Me.rdbC.Location = New System.Drawing.Point(170, 17)
        Me.rdbC.Name = "rdbC"
        Me.rdbC.Size = New System.Drawing.Size(45, 20)
        Me.rdbC.Text = "C"
        Me.rdbC.Tag = "3"
        Me.optgrpAnswer.Controls.Add(Me.rdbC)
        '
        'rdbD
        '
        Me.rdbD.Location = New System.Drawing.Point(250, 17)
        Me.rdbD.Name = "rdbD"
        Me.rdbD.Size = New System.Drawing.Size(45, 20)
        Me.rdbD.Text = "D"
        Me.rdbD.Tag = "4"
        Me.optgrpAnswer.Controls.Add(Me.rdbD)
        '
        'rdbE
        '
        Me.rdbE.Location = New System.Drawing.Point(330, 17)
        Me.rdbE.Name = "rdbE"
        Me.rdbE.Size = New System.Drawing.Size(45, 20)
        Me.rdbE.Text = "E"
        Me.rdbE.Tag = "5"
        Me.optgrpAnswer.Controls.Add(Me.rdbE)
        '
        'pnlNumericAnswer
        '
        Me.pnlNumericAnswer.Location = New System.Drawing.Point(5, 468)
        Me.pnlNumericAnswer.Name = "pnlNumericAnswer"
        Me.pnlNumericAnswer.Size = New System.Drawing.Size(410, 150)
        Me.pnlNumericAnswer.Enabled = False
        Me.pnlMain.Controls.Add(Me.pnlNumericAnswer)
        '
        'lblActual
        '
        Me.lblActual.Location = New System.Drawing.Point(5, 8)
        Me.lblActual.Name = "lblActual"
        Me.lblActual.Size = New System.Drawing.Size(50, 18)
        Me.lblActual.Text = "Answer"
        Me.pnlNumericAnswer.Controls.Add(Me.lblActual)
        '
        'txtNumericAnswer
        '
        Me.txtNumericAnswer.Location = New System.Drawing.Point(55, 5)
        Me.txtNumericAnswer.Name = "txtNumericAnswer"
        Me.txtNumericAnswer.Size = New System.Drawing.Size(160, 20)
        Me.pnlNumericAnswer.Controls.Add(Me.txtNumericAnswer)
        '
        'B7
        '
        Me.B7.Location = New System.Drawing.Point(55, 32)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(40, 26)
        Me.B7.Text = "7"
        Me.pnlNumericAnswer.Controls.Add(Me.B7)
        '
        'B8
        '
        Me.B8.Location = New System.Drawing.Point(97, 32)
        Me.B8.Name = "B8"
        Me.B8.Size = New System.Drawing.Size(40, 26)
        Me.B8.Text = "8"
        Me.pnlNumericAnswer.Controls.Add(Me.B8)
        '
        'B9
        '
        Me.B9.Location = New System.Drawing.Point(139, 32)
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(40, 26)
        Me.B9.Text = "9"
        Me.pnlNumericAnswer.Controls.Add(Me.B9)
        '
        'bks
        '
        Me.bks.Location = New System.Drawing.Point(181, 32)
        Me.bks.Name = "bks"
        Me.bks.Size = New System.Drawing.Size(40, 26)
        Me.bks.Text = "<-"
        Me.pnlNumericAnswer.Controls.Add(Me.bks)
        '
        'B4
        '
        Me.B4.Location = New System.Drawing.Point(55, 60)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(40, 26)
        Me.B4.Text = "4"
        Me.pnlNumericAnswer.Controls.Add(Me.B4)
        '
        'B5
        '
        Me.B5.Location = New System.Drawing.Point(97, 60)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(40, 26)
        Me.B5.Text = "5"
        Me.pnlNumericAnswer.Controls.Add(Me.B5)
        '
        'B6
        '
        Me.B6.Location = New System.Drawing.Point(139, 60)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(40, 26)
        Me.B6.Text = "6"
        Me.pnlNumericAnswer.Controls.Add(Me.B6)
        '
        'btnClearAll
        '
        Me.btnClearAll.Location = New System.Drawing.Point(181, 60)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(40, 26)
        Me.btnClearAll.Text = "C"
        Me.pnlNumericAnswer.Controls.Add(Me.btnClearAll)
        '
        'B1
        '
        Me.B1.Location = New System.Drawing.Point(55, 88)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(40, 26)
        Me.B1.Text = "1"
        Me.pnlNumericAnswer.Controls.Add(Me.B1)
        '
        'B2
        '
        Me.B2.Location = New System.Drawing.Point(97, 88)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(40, 26)
        Me.B2.Text = "2"
        Me.pnlNumericAnswer.Controls.Add(Me.B2)
        '
        'B3
        '
        Me.B3.Location = New System.Drawing.Point(139, 88)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(40, 26)
        Me.B3.Text = "3"
        Me.pnlNumericAnswer.Controls.Add(Me.B3)
        '
        'btnMoveLeft
        '
        Me.btnMoveLeft.Location = New System.Drawing.Point(181, 88)
        Me.btnMoveLeft.Name = "btnMoveLeft"
        Me.btnMoveLeft.Size = New System.Drawing.Size(40, 26)
        Me.btnMoveLeft.Text = "<"
        Me.pnlNumericAnswer.Controls.Add(Me.btnMoveLeft)
        '
        'B0
        '
        Me.B0.Location = New System.Drawing.Point(55, 116)
        Me.B0.Name = "B0"
        Me.B0.Size = New System.Drawing.Size(40, 26)
        Me.B0.Text = "0"
        Me.pnlNumericAnswer.Controls.Add(Me.B0)
        '
        'pt
        '
        Me.pt.Location = New System.Drawing.Point(97, 116)
        Me.pt.Name = "pt"
        Me.pt.Size = New System.Drawing.Size(40, 26)
        Me.pt.Text = "."
        Me.pnlNumericAnswer.Controls.Add(Me.pt)
        '
        'minus
        '
        Me.minus.Location = New System.Drawing.Point(139, 116)
        Me.minus.Name = "minus"
        Me.minus.Size = New System.Drawing.Size(40, 26)
        Me.minus.Text = "-"
        Me.pnlNumericAnswer.Controls.Add(Me.minus)
        '
        'btnMoveRight
        '
        Me.btnMoveRight.Location = New System.Drawing.Point(181, 116)
        Me.btnMoveRight.Name = "btnMoveRight"
        Me.btnMoveRight.Size = New System.Drawing.Size(40, 26)
        Me.btnMoveRight.Text = ">"
        Me.pnlNumericAnswer.Controls.Add(Me.btnMoveRight)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(225, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 85)
        Me.GroupBox1.Text = "Range"
        Me.pnlNumericAnswer.Controls.Add(Me.GroupBox1)
        '
        'lblLower
        '
        Me.lblLower.Location = New System.Drawing.Point(8, 22)
        Me.lblLower.Name = "lblLower"
        Me.lblLower.Size = New System.Drawing.Size(45, 18)
        Me.lblLower.Text = "Lower"
        Me.GroupBox1.Controls.Add(Me.lblLower)
        '
        'txtNumericAnswerLower
        '
        Me.txtNumericAnswerLower.Location = New System.Drawing.Point(55, 19)
        Me.txtNumericAnswerLower.Name = "txtNumericAnswerLower"
        Me.txtNumericAnswerLower.Size = New System.Drawing.Size(115, 20)
        Me.GroupBox1.Controls.Add(Me.txtNumericAnswerLower)
        '
        'lblUpper
        '
        Me.lblUpper.Location = New System.Drawing.Point(8, 52)
        Me.lblUpper.Name = "lblUpper"
        Me.lblUpper.Size = New System.Drawing.Size(45, 18)
        Me.lblUpper.Text = "Upper"
        Me.GroupBox1.Controls.Add(Me.lblUpper)
        '
        'txtNumericAnswerUpper
        '
        Me.txtNumericAnswerUpper.Location = New System.Drawing.Point(55, 49)
        Me.txtNumericAnswerUpper.Name = "txtNumericAnswerUpper"
        Me.txtNumericAnswerUpper.Size = New System.Drawing.Size(115, 20)
        Me.GroupBox1.Controls.Add(Me.txtNumericAnswerUpper)
        '
        'grpAction
        '
        Me.grpAction.Location = New System.Drawing.Point(450, 120)
        Me.grpAction.Name = "grpAction"
        Me.grpAction.Size = New System.Drawing.Size(195, 240)
        Me.grpAction.Text = ""
        Me.Controls.Add(Me.grpAction)
        '
        'btnAddNew
        '
        Me.btnAddNew.Location = New System.Drawing.Point(8, 15)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(88, 26)
        Me.btnAddNew.Text = "Add New"
        Me.grpAction.Controls.Add(Me.btnAddNew)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(100, 15)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(88, 26)
        Me.btnEdit.Text = "Edit"
        Me.grpAction.Controls.Add(Me.btnEdit)
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(8, 45)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 26)
        Me.btnSave.Text = "Save"
        Me.grpAction.Controls.Add(Me.btnSave)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(100, 45)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 26)
        Me.btnCancel.Text = "Cancel"
        Me.grpAction.Controls.Add(Me.btnCancel)
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(8, 75)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(88, 26)
        Me.btnRemove.Text = "Remove"
        Me.grpAction.Controls.Add(Me.btnRemove)
        '
        'btnExplanation
        '
        Me.btnExplanation.Location = New System.Drawing.Point(100, 75)
        Me.btnExplanation.Name = "btnExplanation"
        Me.btnExplanation.Size = New System.Drawing.Size(88, 26)
        Me.btnExplanation.Text = "Explanation"
        Me.grpAction.Controls.Add(Me.btnExplanation)
        '
        'chkIsDemo
        '
        Me.chkIsDemo.Location = New System.Drawing.Point(10, 110)
        Me.chkIsDemo.Name = "chkIsDemo"
        Me.chkIsDemo.Size = New System.Drawing.Size(80, 20)
        Me.chkIsDemo.Text = "Demo"
        Me.grpAction.Controls.Add(Me.chkIsDemo)
        '
        'chkIsEnable
        '
        Me.chkIsEnable.Location = New System.Drawing.Point(100, 110)
        Me.chkIsEnable.Name = "chkIsEnable"
        Me.chkIsEnable.Size = New System.Drawing.Size(80, 20)
        Me.chkIsEnable.Text = "Enable"
        Me.grpAction.Controls.Add(Me.chkIsEnable)
        '
        'lMarks
        '
        Me.lMarks.Location = New System.Drawing.Point(10, 138)
        Me.lMarks.Name = "lMarks"
        Me.lMarks.Size = New System.Drawing.Size(45, 18)
        Me.lMarks.Text = "Marks"
        Me.grpAction.Controls.Add(Me.lMarks)
        '
        'txtMarks
        '
        Me.txtMarks.Location = New System.Drawing.Point(60, 135)
        Me.txtMarks.Name = "txtMarks"
        Me.txtMarks.Size = New System.Drawing.Size(40, 20)
        Me.txtMarks.Text = "1"
        Me.grpAction.Controls.Add(Me.txtMarks)
        '
        'lAddedby
        '
        Me.lAddedby.Location = New System.Drawing.Point(10, 163)
        Me.lAddedby.Name = "lAddedby"
        Me.lAddedby.Size = New System.Drawing.Size(70, 18)
        Me.lAddedby.Text = "Added by"
        Me.grpAction.Controls.Add(Me.lAddedby)
        '
        'lnkAddedBy
        '
        Me.lnkAddedBy.Location = New System.Drawing.Point(80, 163)
        Me.lnkAddedBy.Name = "lnkAddedBy"
        Me.lnkAddedBy.Size = New System.Drawing.Size(105, 18)
        Me.lnkAddedBy.Text = ""
        Me.grpAction.Controls.Add(Me.lnkAddedBy)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 18)
        Me.Label8.Text = "Enabled by"
        Me.grpAction.Controls.Add(Me.Label8)
        '
        'lnkEnabledBy
        '
        Me.lnkEnabledBy.Location = New System.Drawing.Point(80, 188)
        Me.lnkEnabledBy.Name = "lnkEnabledBy"
        Me.lnkEnabledBy.Size = New System.Drawing.Size(105, 18)
        Me.lnkEnabledBy.Text = ""
        Me.grpAction.Controls.Add(Me.lnkEnabledBy)
        '
        'txt_jkuh
        '
        Me.txt_jkuh.Location = New System.Drawing.Point(10, 210)
        Me.txt_jkuh.Name = "txt_jkuh"
        Me.txt_jkuh.Size = New System.Drawing.Size(60, 20)
        Me.txt_jkuh.Visible = False
        Me.grpAction.Controls.Add(Me.txt_jkuh)
        '
        'grpIsPublic
        '
        Me.grpIsPublic.Location = New System.Drawing.Point(450, 362)
        Me.grpIsPublic.Name = "grpIsPublic"
        Me.grpIsPublic.Size = New System.Drawing.Size(195, 45)
        Me.grpIsPublic.Text = ""
        Me.grpIsPublic.Visible = False
        Me.Controls.Add(Me.grpIsPublic)
        '
        'rdbOnlyForTest
        '
        Me.rdbOnlyForTest.Location = New System.Drawing.Point(5, 17)
        Me.rdbOnlyForTest.Name = "rdbOnlyForTest"
        Me.rdbOnlyForTest.Size = New System.Drawing.Size(95, 20)
        Me.rdbOnlyForTest.Text = "Only for test"
        Me.grpIsPublic.Controls.Add(Me.rdbOnlyForTest)
        '
        'rdbEverywhere
        '
        Me.rdbEverywhere.Location = New System.Drawing.Point(100, 17)
        Me.rdbEverywhere.Name = "rdbEverywhere"
        Me.rdbEverywhere.Size = New System.Drawing.Size(90, 20)
        Me.rdbEverywhere.Text = "Everywhere"
        Me.grpIsPublic.Controls.Add(Me.rdbEverywhere)
        '
        'grpMode
        '
        Me.grpMode.Location = New System.Drawing.Point(450, 410)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.Size = New System.Drawing.Size(195, 125)
        Me.grpMode.Text = "Show"
        Me.Controls.Add(Me.grpMode)
        '
        'rdbAll
        '
        Me.rdbAll.Location = New System.Drawing.Point(10, 17)
        Me.rdbAll.Name = "rdbAll"
        Me.rdbAll.Size = New System.Drawing.Size(150, 20)
        Me.rdbAll.Text = "All"
        Me.grpMode.Controls.Add(Me.rdbAll)
        '
        'rdbEnable
        '
        Me.rdbEnable.Location = New System.Drawing.Point(10, 37)
        Me.rdbEnable.Name = "rdbEnable"
        Me.rdbEnable.Size = New System.Drawing.Size(150, 20)
        Me.rdbEnable.Text = "Enabled"
        Me.grpMode.Controls.Add(Me.rdbEnable)
        '
        'rdbNotEnabled
        '
        Me.rdbNotEnabled.Location = New System.Drawing.Point(10, 57)
        Me.rdbNotEnabled.Name = "rdbNotEnabled"
        Me.rdbNotEnabled.Size = New System.Drawing.Size(150, 20)
        Me.rdbNotEnabled.Text = "Not enabled"
        Me.grpMode.Controls.Add(Me.rdbNotEnabled)
        '
        'rdbNumeric
        '
        Me.rdbNumeric.Location = New System.Drawing.Point(10, 77)
        Me.rdbNumeric.Name = "rdbNumeric"
        Me.rdbNumeric.Size = New System.Drawing.Size(150, 20)
        Me.rdbNumeric.Text = "Numeric"
        Me.grpMode.Controls.Add(Me.rdbNumeric)
        '
        'rdbDemo
        '
        Me.rdbDemo.Location = New System.Drawing.Point(10, 97)
        Me.rdbDemo.Name = "rdbDemo"
        Me.rdbDemo.Size = New System.Drawing.Size(150, 20)
        Me.rdbDemo.Text = "Demo"
        Me.grpMode.Controls.Add(Me.rdbDemo)
        '
        'grpMarks
        '
        Me.grpMarks.Location = New System.Drawing.Point(450, 538)
        Me.grpMarks.Name = "grpMarks"
        Me.grpMarks.Size = New System.Drawing.Size(195, 45)
        Me.grpMarks.Text = "Marks"
        Me.Controls.Add(Me.grpMarks)
        '
        'cmbMarkTypes
        '
        Me.cmbMarkTypes.Location = New System.Drawing.Point(10, 16)
        Me.cmbMarkTypes.Name = "cmbMarkTypes"
        Me.cmbMarkTypes.Size = New System.Drawing.Size(175, 21)
        Me.cmbMarkTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarkTypes.Items.AddRange(New Object() {"All", "one", "two"})
        Me.grpMarks.Controls.Add(Me.cmbMarkTypes)
        '
        'frmQuestion
        '
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(650, 620)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmQuestion"
        Me.Text = "Add & Edit Questions"
        Me.ResumeLayout(False)
    End Sub



    Friend WithEvents lD As System.Windows.Forms.Label
    Friend WithEvents lB As System.Windows.Forms.Label
    Friend WithEvents rtfQuestion As System.Windows.Forms.RichTextBox
    Friend WithEvents lQ As System.Windows.Forms.Label
    Friend WithEvents lBackslash As System.Windows.Forms.Label
    Friend WithEvents lblQuestionTotalCount As System.Windows.Forms.Label
    Friend WithEvents lblQuestionCount As System.Windows.Forms.Label
    Friend WithEvents rtfAnswer4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtfAnswer2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtfAnswer3 As System.Windows.Forms.RichTextBox
    Friend WithEvents lC As System.Windows.Forms.Label
    Friend WithEvents rtfAnswer1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lA As System.Windows.Forms.Label
    Friend WithEvents optgrpAnswer As DradeTro.OptionGroup
    Friend WithEvents rdbD As System.Windows.Forms.RadioButton
    Friend WithEvents rdbC As System.Windows.Forms.RadioButton
    Friend WithEvents rdbB As System.Windows.Forms.RadioButton
    Friend WithEvents rdbA As System.Windows.Forms.RadioButton
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTopic As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSubject As System.Windows.Forms.ComboBox
    Friend WithEvents lTopic As System.Windows.Forms.Label
    Friend WithEvents lSubject As System.Windows.Forms.Label
    Friend WithEvents txt_jkuh As System.Windows.Forms.TextBox
    Friend WithEvents grpAction As System.Windows.Forms.GroupBox
    Friend WithEvents chkIsDemo As System.Windows.Forms.CheckBox
    Friend WithEvents txtMarks As System.Windows.Forms.TextBox

    Friend WithEvents lMarks As System.Windows.Forms.Label
    Friend WithEvents chkIsEnable As System.Windows.Forms.CheckBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnExplanation As System.Windows.Forms.Button
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents chkIsNumeric As System.Windows.Forms.CheckBox
    Friend WithEvents grpMarks As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMarkTypes As System.Windows.Forms.ComboBox
    Friend WithEvents grpMode As GroupBox
    Friend WithEvents rdbNumeric As RadioButton
    Friend WithEvents rdbAll As RadioButton
    Friend WithEvents rdbDemo As RadioButton
    Friend WithEvents rdbNotEnabled As RadioButton
    Friend WithEvents rdbEnable As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents lnkEnabledBy As LinkLabel
    Friend WithEvents lAddedby As Label
    Friend WithEvents lnkAddedBy As LinkLabel
    Friend WithEvents pnlNumericAnswer As Panel
    Friend WithEvents btnMoveRight As Button
    Friend WithEvents btnMoveLeft As Button
    Friend WithEvents bks As Button
End Class
