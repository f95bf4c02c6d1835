''' <summary>
''' Exercises the question screen, frmQuestion. SetUp signs in as administrator, creates a subject
''' with a random name holding the topics Optics and Waves through the web service, and opens the
''' screen from the menu, so each test starts with two empty topics of its own. Tests choose a
''' topic, add questions through the form's buttons or straight through the service, and read back
''' what the screen shows. To see stored data, a topic is reloaded by choosing the other topic and
''' coming back. Message boxes land in Ui.Messages, and Yes/No replies come from Ui.Answer.
''' </summary>
Public Class QuestionTests
    Inherits FormTests
    Private mdi As DradeTroMDI
    Private q As frmQuestion
    Private subjectName As String

    <SetUp> Public Sub OpenQuestions()
        mdi = Session.SignIn("admin@institute.example", "admin123")
        ' The random six-character suffix keeps this subject apart from the subjects of other
        ' tests and runs, since it is later found by exact name.
        subjectName = "Physics " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim ws As New DradeTro.VelriNix.WebService_Pagination
        ' The subject goes into the signed-in user's current group and stream, which is where the
        ' screen's subject list looks.
        Dim subject As New DradeTro.VelriNix.SubjectENT With {.SubjectName = subjectName, .Section = 1, .GroupID = common.pgroupID, .UserID = common.userID, .Counter = 1}
        Dim subjectID = ws.InsertSubject(subject, common.collegeStreamID, common.key)
        For Each name In {"Optics", "Waves"}
            ws.InsertTopic(New DradeTro.VelriNix.TopicENT With {.TopicName = name, .SubjectID = subjectID, .Section = 1, .GroupID = common.pgroupID, .UserID = common.userID, .Counter = 1}, common.collegeStreamID, common.key)
        Next
        mdi.menustripAddQuestions.PerformClick()
        q = Session.Screen(Of frmQuestion)(mdi)
    End Sub

    ''' <summary>
    ''' The subject is set first, so the topic list holds this subject's topics when the topic is
    ''' looked up by exact name.
    ''' </summary>
    Private Sub ChooseTopic(ByVal topic As String)
        q.cmbSubject.SelectedIndex = q.cmbSubject.FindStringExact(subjectName)
        q.cmbTopic.SelectedIndex = q.cmbTopic.FindStringExact(topic)
    End Sub

    ''' <summary>
    ''' Fills the question and four options after Add New and saves. The right-answer button is
    ''' checked only when one is passed.
    ''' </summary>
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
        ' The first message beginning "New" is checked, since other messages may come before it.
        Assert.AreEqual("New Question Added Successfully", Ui.Messages.FirstOrDefault(Function(m) m.StartsWith("New")), String.Join(" | ", Ui.Messages))
        AddQuestion("What is a lens?", q.rdbC)
        Assert.AreEqual("2", q.lblQuestionTotalCount.Text)
        ' Choosing Waves and then Optics reloads Optics, so the checks that follow read what was
        ' stored rather than what the form still held.
        q.cmbTopic.SelectedIndex = q.cmbTopic.FindStringExact("Waves")
        ChooseTopic("Optics")
        Assert.AreEqual("2", q.lblQuestionTotalCount.Text)
        Assert.AreEqual("What is light?", q.rtfQuestion.Text.Trim())
        ' rdbB was the right answer, and the option group reports it as "2".
        Assert.AreEqual("2", q.optgrpAnswer.Mytext)
        q.btnNext.PerformClick()
        Assert.AreEqual("What is a lens?", q.rtfQuestion.Text.Trim())
        Assert.AreEqual("three", q.rtfAnswer3.Text.Trim())
        Assert.IsTrue(q.rdbC.Checked)
    End Sub

    ''' <summary>
    ''' Each save stops at the first missing piece and names it. The order is: no question, no
    ''' option A, a fifth option ticked but empty, no right answer, and a paragraph question
    ''' (chkisCDQ) with no paragraph. Five saves give five messages, and none of them stores a
    ''' question.
    ''' </summary>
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
        ' Keypad presses 9, dot, 8, dot, 1 yield "9.81", so the second dot is refused, as a
        ' single-dot rule would do.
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
        ' The bounds go through CDec, so only their numeric value is compared, not how they are
        ' written back.
        Assert.AreEqual({"9.81", "9.7", "9.9"}, {q.txtNumericAnswer.Text, CDec(q.txtNumericAnswerLower.Text).ToString(), CDec(q.txtNumericAnswerUpper.Text).ToString()})
        q.btnNext.PerformClick()
        Assert.IsTrue(q.chkisCDQ.Checked)
        Assert.AreEqual("A ray enters glass.", q.rtfParagraph.Text.Trim())
        Assert.AreEqual("Does it bend?", q.rtfQuestion.Text.Trim())
    End Sub

    ''' <summary>
    ''' Fills the question and four options as answer plus 1 to 4, without Add New or Save, so
    ''' callers can set more fields first.
    ''' </summary>
    Private Sub AddQuestionText(ByVal text As String, ByVal answer As String)
        q.rtfQuestion.Text = text
        q.rtfAnswer1.Text = answer & "1" : q.rtfAnswer2.Text = answer & "2" : q.rtfAnswer3.Text = answer & "3" : q.rtfAnswer4.Text = answer & "4"
    End Sub
    ''' <summary>Questions that another user added, straight through the service.</summary>
    Private Sub AddQuestionsThroughService(ByVal count As Integer, Optional ByVal demo As Boolean = False, Optional ByVal marks As Integer = 1)
        Dim ws As New DradeTro.VelriNix.WebService_Pagination
        For n As Integer = 1 To count
            ' Each question Qn uses the subject and topic selected on the screen, marks option 1
            ' right, and names user 2 as author, so it is not the signed-in administrator's own.
            ws.InsertQuestionV2(New DradeTro.VelriNix.QuestionENT With {.SubjectID = q.cmbSubject.SelectedValue, .TopicID = q.cmbTopic.SelectedValue, .Section = 1,
                                .Question = "Q" & n, .CorrectAnswerOption = 1, .IsDemo = demo, .IsEnable = True, .Mark = marks, .UserID = 2, .Counter = 0}, common.collegeStreamID, common.key, 7)
        Next
    End Sub

    ''' <summary>
    ''' 23 questions fill three entries in cmbQuesCount, one per ten (1-10, 11-20, 21-23). Eleven
    ''' Next presses cross into the second ten at question 12. Last reaches 23 and disables Next. Go
    ''' To 17 jumps directly, and the first range entry returns to Q1. Asking for 24 is refused with
    ''' the valid range.
    ''' </summary>
    <Test> Public Sub BrowsingPastTheFirstTen()
        ChooseTopic("Waves")
        AddQuestionsThroughService(23)
        ChooseTopic("Optics")
        ChooseTopic("Waves")
        Assert.AreEqual("23", q.lblQuestionTotalCount.Text)
        Assert.AreEqual(3, q.cmbQuesCount.Items.Count)
        For n As Integer = 1 To 11
            q.btnNext.PerformClick()
        Next
        Assert.AreEqual({"12", "Q12"}, {q.lblQuestionCount.Text, q.rtfQuestion.Text.Trim()})
        q.btnPrevious.PerformClick()
        Assert.AreEqual("Q11", q.rtfQuestion.Text.Trim())
        q.btnLast.PerformClick()
        Assert.AreEqual({"23", "Q23"}, {q.lblQuestionCount.Text, q.rtfQuestion.Text.Trim()})
        Assert.IsFalse(q.btnNext.Enabled)
        q.btnFirst.PerformClick()
        Assert.AreEqual("Q1", q.rtfQuestion.Text.Trim())
        q.txtJumpToQuestion.Text = "17"
        q.btnGoToQuestion.PerformClick()
        Assert.AreEqual({"17", "Q17"}, {q.lblQuestionCount.Text, q.rtfQuestion.Text.Trim()})
        q.cmbQuesCount.SelectedIndex = 0
        Assert.AreEqual("Q1", q.rtfQuestion.Text.Trim())
        q.txtJumpToQuestion.Text = "24"
        q.btnGoToQuestion.PerformClick()
        Assert.AreEqual("Enter a question number from 1 to 23", Ui.LastMessage)
    End Sub

    ''' <summary>
    ''' Two plain questions, one demo and one worth 2 marks. Demo shows only the demo question and
    ''' ticks chkIsDemo. Mark type 2 leaves the 2-mark question and shows its marks. Mark type 1
    ''' leaves the three 1-mark questions, and Next stops at the third. Not enabled matches none and
    ''' empties the question box. All with mark type 0 shows all four.
    ''' </summary>
    <Test> Public Sub FilteringQuestions()
        ChooseTopic("Waves")
        AddQuestionsThroughService(2)
        AddQuestionsThroughService(1, demo:=True)
        AddQuestionsThroughService(1, marks:=2)
        ChooseTopic("Optics")
        ChooseTopic("Waves")
        q.rdbDemo.Checked = True
        Assert.AreEqual({"1", "1"}, {q.lblQuestionCount.Text, q.lblQuestionTotalCount.Text}, String.Join(" | ", Ui.Messages))
        Assert.IsTrue(q.chkIsDemo.Checked)
        q.rdbAll.Checked = True
        q.cmbMarkTypes.SelectedIndex = 2
        Assert.AreEqual({"1", "2"}, {q.lblQuestionTotalCount.Text, q.txtMarks.Text})
        q.cmbMarkTypes.SelectedIndex = 1
        Assert.AreEqual("3", q.lblQuestionTotalCount.Text)
        q.btnNext.PerformClick()
        q.btnNext.PerformClick()
        Assert.IsFalse(q.btnNext.Enabled)
        q.rdbNotEnabled.Checked = True
        Assert.AreEqual({"0", ""}, {q.lblQuestionCount.Text, q.rtfQuestion.Text})
        q.rdbAll.Checked = True
        q.cmbMarkTypes.SelectedIndex = 0
        Assert.AreEqual("4", q.lblQuestionTotalCount.Text)
    End Sub

    <Test> Public Sub EditingAQuestion()
        ChooseTopic("Optics")
        AddQuestion("Old text", q.rdbA)
        q.btnEdit.PerformClick()
        q.rtfQuestion.Text = "New text"
        q.rdbD.Checked = True
        q.btnSave.PerformClick()
        Assert.Contains("Question updated successfully", Ui.Messages)
        ChooseTopic("Waves")
        ChooseTopic("Optics")
        Assert.AreEqual("New text", q.rtfQuestion.Text.Trim())
        Assert.IsTrue(q.rdbD.Checked)
    End Sub

    ''' <summary>
    ''' Moves to the second question. "No" keeps all three. "Yes" deletes Q2, after which the screen
    ''' shows the first question of the two left, and Next skips to Q3.
    ''' </summary>
    <Test> Public Sub RemovingAQuestion()
        ChooseTopic("Optics")
        AddQuestionsThroughService(3)
        ChooseTopic("Waves")
        ChooseTopic("Optics")
        q.btnNext.PerformClick()
        Ui.Answer = "No"
        q.btnRemove.PerformClick()
        Assert.AreEqual("3", q.lblQuestionTotalCount.Text)
        Ui.Answer = "Yes"
        q.btnRemove.PerformClick()
        Assert.AreEqual("Question Deleted Successfully", Ui.LastMessage)
        Assert.AreEqual({"1", "2", "Q1"}, {q.lblQuestionCount.Text, q.lblQuestionTotalCount.Text, q.rtfQuestion.Text.Trim()})
        q.btnNext.PerformClick()
        Assert.AreEqual("Q3", q.rtfQuestion.Text.Trim())
    End Sub

    <Test> Public Sub SavingAndReopeningAnExplanation()
        ChooseTopic("Optics")
        AddQuestionsThroughService(1)
        ChooseTopic("Waves")
        ChooseTopic("Optics")
        ' Ui.OnDialog runs on the modal explanation form while it is open. The first handler types
        ' text and presses Update; the second copies the text out and closes the form.
        Ui.OnDialog = Sub(f As Form)
                          Dim explanation = CType(f, frmExplanation)
                          explanation.rtfExplanation.Text = "Because of refraction."
                          explanation.btnUpdate.PerformClick()
                      End Sub
        q.btnExplanation.PerformClick()
        Assert.AreEqual("Explanation updated successfully", Ui.LastMessage)
        Dim shown As String = Nothing
        Ui.OnDialog = Sub(f As Form)
                          shown = CType(f, frmExplanation).rtfExplanation.Text
                          f.Close()
                      End Sub
        q.btnExplanation.PerformClick()
        Assert.AreEqual("Because of refraction.", shown.Trim())
    End Sub

    <Test> Public Sub AnExplanationOfSeveralSectionsKeepsEachWithItsImage()
        ChooseTopic("Optics")
        AddQuestionsThroughService(1)
        ChooseTopic("Waves")
        ChooseTopic("Optics")
        ' What Word writes for a page of two sections with a picture in each: the page and its images under HTML.
        Dim page = String.Join("_", "Tech_E", Ui.GetField(q, "qid"), q.cmbSubject.SelectedValue, q.cmbTopic.SelectedValue, q.txt_jkuh.Text)
        Dim folder = IO.Path.Combine(DradeTro.My.Application.Info.DirectoryPath, "HTML", page & "_files")
        IO.Directory.CreateDirectory(folder)
        Dim html = ""
        For Each n In {1, 2}
            IO.File.WriteAllBytes(IO.Path.Combine(folder, "image00" & n & ".png"), {CByte(n)})
            html &= "<div><p>Part " & n & "<img src=""" & page & "_files/image00" & n & ".png""></p></div>"
        Next
        IO.File.WriteAllText(IO.Path.Combine(folder, "..", page & ".html"), "<html><body>" & html & "</body></html>")
        Ui.OnDialog = Sub(f As Form)
                          CType(f, frmExplanation).rtfExplanation.Text = "Part 1 Part 2"
                          CType(f, frmExplanation).btnUpdate.PerformClick()
                      End Sub
        q.btnExplanation.PerformClick()
        Assert.AreEqual("Explanation updated successfully", Ui.LastMessage)
        ' The Explanations row is found by the txt_jkuh value as its key.
        Dim stored = StandInService.StoredTable("Explanations").Rows.Find(CInt(q.txt_jkuh.Text))("HTMLExplanation")
        ' Each section keeps its own image, renamed to /Images/CS/ plus the page name and the
        ' image's number (1 or 2). The div wrappers are dropped.
        Assert.AreEqual("<p>Part 1<img src=""/Images/CS/" & page & "1.png""></p><p>Part 2<img src=""/Images/CS/" & page & "2.png""></p>", stored)
    End Sub

    ''' <summary>
    ''' The general aptitude section lists none of the stream's subjects, so the new subject appears
    ''' again only when the stream section is chosen.
    ''' </summary>
    <Test> Public Sub SwitchingSections()
        q.rdbGeneralAptitude.Checked = True
        Assert.AreEqual(-1, q.cmbSubject.FindStringExact(subjectName))
        q.rdbStreamName.Checked = True
        Assert.AreNotEqual(-1, q.cmbSubject.FindStringExact(subjectName))
    End Sub
    ''' <summary>
    ''' Removing question 11 moves Q12 into place 11 and brings the total to 11. Last, Edit and Save
    ''' then change Q12, and going First and back to Last shows the edit still at position 11.
    ''' </summary>
    <Test> Public Sub RemovingAndEditingPastTheFirstTen()
        ChooseTopic("Optics")
        AddQuestionsThroughService(12)
        ChooseTopic("Waves")
        ChooseTopic("Optics")
        q.txtJumpToQuestion.Text = "11"
        q.btnGoToQuestion.PerformClick()
        q.btnRemove.PerformClick()
        Assert.AreEqual("Question Deleted Successfully", Ui.LastMessage)
        Assert.AreEqual({"11", "11", "Q12"}, {q.lblQuestionCount.Text, q.lblQuestionTotalCount.Text, q.rtfQuestion.Text.Trim()})
        q.btnLast.PerformClick()
        q.btnEdit.PerformClick()
        AddQuestionText("Q12 edited", "x")
        q.rdbB.Checked = True
        q.btnSave.PerformClick()
        Assert.Contains("Question updated successfully", Ui.Messages)
        q.btnFirst.PerformClick()
        q.btnLast.PerformClick()
        Assert.AreEqual({"11", "Q12 edited"}, {q.lblQuestionCount.Text, q.rtfQuestion.Text.Trim()})
    End Sub

    ''' <summary>
    ''' The question is the administrator's, so the staff user is refused both on Save after Edit
    ''' and on Remove. Both refusals carry the same "remove" text, and only the last two messages
    ''' are checked.
    ''' </summary>
    <Test> Public Sub OnlyTheAuthorOwnerOrAdministratorMayChangeAQuestion()
        ChooseTopic("Optics")
        AddQuestion("Admin's question", q.rdbA)
        Session.CloseAll()
        mdi = Session.SignIn("staff@institute.example", "staff123")
        mdi.menustripAddQuestions.PerformClick()
        q = Session.Screen(Of frmQuestion)(mdi)
        ChooseTopic("Optics")
        q.btnEdit.PerformClick()
        q.btnSave.PerformClick()
        q.btnRemove.PerformClick()
        CollectionAssert.AreEqual({"You do not have permission to remove this question", "You do not have permission to remove this question"}, Ui.Messages.Skip(Ui.Messages.Count - 2))
    End Sub

    ''' <summary>
    ''' A non-numeric mark makes the insert fail. The screen shows its generic error, and entries
    ''' for both InsertQuestion and btnSave_Click must reach AppErrors through the service.
    ''' </summary>
    <Test> Public Sub FailuresAreStoredThroughTheService()
        ChooseTopic("Optics")
        q.btnAddNew.PerformClick()
        AddQuestionText("Marks?", "m")
        q.rdbA.Checked = True
        q.txtMarks.Text = "x"
        q.btnSave.PerformClick()
        Assert.AreEqual("Oops...!!! Error occur. Please try again.", Ui.LastMessage)
        Dim stored = StandInService.StoredTable("AppErrors").Select("ObjectName = 'frmQuestion'").Select(Function(r) CStr(r("OperationType"))).ToList()
        CollectionAssert.IsSubsetOf({"InsertQuestion", "btnSave_Click"}, stored)
    End Sub

    ''' <summary>
    ''' Cancelling an add in a topic with no questions must leave Add New enabled, the question box
    ''' read-only, and Save disabled.
    ''' </summary>
    <Test> Public Sub CancellingAnAddInAnEmptyTopicLeavesAddNewOn()
        ChooseTopic("Optics")
        q.btnAddNew.PerformClick()
        q.btnCancel.PerformClick()
        Assert.AreEqual({True, True, False}, {q.btnAddNew.Enabled, q.rtfQuestion.ReadOnly, q.btnSave.Enabled})
    End Sub

    ''' <summary>
    ''' Mark type 2 matches neither question and shows 0. Switching to mark type 1 must then show
    ''' the first of the two rather than stay empty.
    ''' </summary>
    <Test> Public Sub AFilterAfterOneThatMatchedNothingShowsItsQuestions()
        ChooseTopic("Waves")
        AddQuestionsThroughService(2)
        ChooseTopic("Optics")
        ChooseTopic("Waves")
        q.cmbMarkTypes.SelectedIndex = 2
        Assert.AreEqual("0", q.lblQuestionCount.Text)
        q.cmbMarkTypes.SelectedIndex = 1
        Assert.AreEqual({"1", "2", "Q1"}, {q.lblQuestionCount.Text, q.lblQuestionTotalCount.Text, q.rtfQuestion.Text.Trim()})
    End Sub

    ''' <summary>
    ''' Keystrokes sent through Ui.ClickAndType after Add New must all land in the question box.
    ''' </summary>
    <Test> Public Sub TypingAQuestionAfterTheWaitWindow()
        ChooseTopic("Optics")
        q.btnAddNew.PerformClick()
        Ui.ClickAndType(q.rtfQuestion, "Typed")
        Assert.AreEqual("Typed", q.rtfQuestion.Text)
    End Sub
End Class
