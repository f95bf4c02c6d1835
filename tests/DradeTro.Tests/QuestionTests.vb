Public Class QuestionTests
    Private mdi As DradeTroMDI
    Private q As frmQuestion
    Private subjectName As String

    <SetUp> Public Sub SetUp()
        Ui.Reset()
        mdi = Session.SignIn("admin@institute.example", "admin123")
        subjectName = "Physics " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim ws As New DradeTro.VelriNix.WebService_Pagination
        Dim subject As New DradeTro.VelriNix.SubjectENT With {.SubjectName = subjectName, .Section = 1, .GroupID = common.pgroupID, .UserID = common.userID, .Counter = 1}
        Dim subjectID = ws.InsertSubject(subject, common.collegeStreamID, common.key)
        For Each name In {"Optics", "Waves"}
            ws.InsertTopic(New DradeTro.VelriNix.TopicENT With {.TopicName = name, .SubjectID = subjectID, .Section = 1, .GroupID = common.pgroupID, .UserID = common.userID, .Counter = 1}, common.collegeStreamID, common.key)
        Next
        mdi.menustripAddQuestions.PerformClick()
        q = Session.Screen(Of frmQuestion)(mdi)
    End Sub

    <TearDown> Public Sub TearDown()
        Session.CloseAll()
    End Sub

    Private Sub ChooseTopic(ByVal topic As String)
        q.cmbSubject.SelectedIndex = q.cmbSubject.FindStringExact(subjectName)
        q.cmbTopic.SelectedIndex = q.cmbTopic.FindStringExact(topic)
    End Sub

    Private Sub AddQuestion(ByVal text As String, Optional ByVal right As RadioButton = Nothing)
        q.btnAddNew.PerformClick()
        q.rtfQuestion.Text = text
        q.rtfAnswer1.Text = "one"
        q.rtfAnswer2.Text = "two"
        q.rtfAnswer3.Text = "three"
        q.rtfAnswer4.Text = "four"
        If right IsNot Nothing Then right.Checked = True
        q.btnSave.PerformClick()
    End Sub

    <Test> Public Sub AddingQuestionsToATopic()
        ChooseTopic("Optics")
        AddQuestion("What is light?", q.rdbB)
        Assert.AreEqual("New Question Added Successfully", Ui.Messages.FirstOrDefault(Function(m) m.StartsWith("New")), String.Join(" | ", Ui.Messages))
        AddQuestion("What is a lens?", q.rdbC)
        Assert.AreEqual("2", q.lblQuestionTotalCount.Text)
        q.cmbTopic.SelectedIndex = q.cmbTopic.FindStringExact("Waves")
        ChooseTopic("Optics")
        Assert.AreEqual("2", q.lblQuestionTotalCount.Text)
        Assert.AreEqual("What is light?", q.rtfQuestion.Text.Trim())
        Assert.AreEqual("2", q.optgrpAnswer.Mytext)
        q.btnNext.PerformClick()
        Assert.AreEqual("What is a lens?", q.rtfQuestion.Text.Trim())
        Assert.AreEqual("three", q.rtfAnswer3.Text.Trim())
        Assert.IsTrue(q.rdbC.Checked)
    End Sub

    <Test> Public Sub SaveNamesWhatIsMissing()
        ChooseTopic("Optics")
        q.btnAddNew.PerformClick()
        q.btnSave.PerformClick()
        q.rtfQuestion.Text = "Q"
        q.btnSave.PerformClick()
        q.rtfAnswer1.Text = "a" : q.rtfAnswer2.Text = "b" : q.rtfAnswer3.Text = "c" : q.rtfAnswer4.Text = "d"
        q.chkIsFifth.Checked = True
        q.btnSave.PerformClick()
        q.rtfAnswer5.Text = "e"
        q.btnSave.PerformClick()
        q.chkisCDQ.Checked = True
        q.rdbE.Checked = True
        q.btnSave.PerformClick()
        CollectionAssert.AreEqual({"Please enter Question", "Please enter option A for the Question", "Please enter option E for the Question",
                                   "Please Select Right Answer Option", "Please enter paragraph for the Question"}, Ui.Messages)
    End Sub

    <Test> Public Sub FiveOptionNumericAndParagraphQuestions()
        ChooseTopic("Optics")
        q.btnAddNew.PerformClick()
        q.chkIsFifth.Checked = True
        q.rtfAnswer5.Text = "five"
        AddQuestionText("Pick E", "pick")
        q.rdbE.Checked = True
        q.btnSave.PerformClick()
        q.btnAddNew.PerformClick()
        q.chkIsNumeric.Checked = True
        q.rtfQuestion.Text = "g in m/s2?"
        q.B9.PerformClick() : q.pt.PerformClick() : q.B8.PerformClick() : q.pt.PerformClick() : q.B1.PerformClick()
        q.txtNumericAnswerLower.Text = "9.7"
        q.txtNumericAnswerUpper.Text = "9.9"
        q.btnSave.PerformClick()
        q.btnAddNew.PerformClick()
        q.chkisCDQ.Checked = True
        q.rtfParagraph.Text = "A ray enters glass."
        AddQuestionText("Does it bend?", "yes")
        q.rdbA.Checked = True
        q.btnSave.PerformClick()
        ChooseTopic("Waves")
        ChooseTopic("Optics")
        Assert.AreEqual("3", q.lblQuestionTotalCount.Text, String.Join(" | ", Ui.Messages))
        Assert.IsTrue(q.chkIsFifth.Checked And q.rdbE.Checked)
        Assert.AreEqual("five", q.rtfAnswer5.Text.Trim())
        q.btnNext.PerformClick()
        Assert.IsTrue(q.chkIsNumeric.Checked)
        Assert.AreEqual({"9.81", "9.7", "9.9"}, {q.txtNumericAnswer.Text, CDec(q.txtNumericAnswerLower.Text).ToString(), CDec(q.txtNumericAnswerUpper.Text).ToString()})
        q.btnNext.PerformClick()
        Assert.IsTrue(q.chkisCDQ.Checked)
        Assert.AreEqual("A ray enters glass.", q.rtfParagraph.Text.Trim())
        Assert.AreEqual("Does it bend?", q.rtfQuestion.Text.Trim())
    End Sub

    Private Sub AddQuestionText(ByVal text As String, ByVal answer As String)
        q.rtfQuestion.Text = text
        q.rtfAnswer1.Text = answer & "1" : q.rtfAnswer2.Text = answer & "2" : q.rtfAnswer3.Text = answer & "3" : q.rtfAnswer4.Text = answer & "4"
    End Sub
End Class
