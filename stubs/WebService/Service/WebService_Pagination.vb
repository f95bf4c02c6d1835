' Stand-in for the product's web service, for running and testing the client here.
' Only the methods the client calls. Method and parameter names follow the client proxy
' src/VelriNix/WebService_Pagination.vb exactly; the entity classes are the client's own files.
' Everything is kept in the one DataSet of Store and saved after each change.

<WebService(Namespace:="https://velrinix.example/")>
<WebServiceBinding(ConformsTo:=WsiProfiles.BasicProfile1_1)>
Public Class WebService_Pagination
    Inherits System.Web.Services.WebService

#Region "Sign in and errors"
    ''' <summary>
    ''' Eight tables: 0 the user row without its password (empty when there is no such user or the
    ''' password is wrong), 1 permissions, 2 key, 3 versions, 4 default group id, 5 the user's
    ''' groups, 6 the current (default) group, 7 time difference in minutes.
    ''' </summary>
    <WebMethod()>
    Public Function GetUserDetails7(ByVal userName As String, ByVal password As String) As DataSet
        SyncLock Store.Lock
            Dim users As DataTable = Store.Table("Users")
            Dim user As DataRow = Nothing
            For Each r As DataRow In users.Rows
                If String.Equals(CStr(r("UserName")), Trim(userName), StringComparison.OrdinalIgnoreCase) AndAlso CStr(r("UserPassword")) = password Then
                    user = r
                    Exit For
                End If
            Next

            Dim result As New DataSet("UserDetails")
            Dim userRows As New List(Of DataRow)
            If user IsNot Nothing Then userRows.Add(user)
            result.Tables.Add(Store.CopyRows(users, userRows, "User"))
            result.Tables("User").Columns.Remove("UserPassword")

            Dim permissions As DataTable = Store.Table("Permissions")
            Dim permissionRows As New List(Of DataRow)
            If user IsNot Nothing Then
                For Each r As DataRow In permissions.Rows
                    If CInt(r("UserTypeID")) = CInt(user("UserTypeID")) Then permissionRows.Add(r)
                Next
            End If
            result.Tables.Add(Store.CopyRows(permissions, permissionRows, "Permissions"))

            Dim keyTable As New DataTable("Key")
            keyTable.Columns.Add("UserKey", GetType(String))
            If user IsNot Nothing Then keyTable.Rows.Add(Guid.NewGuid().ToString("N"))
            result.Tables.Add(keyTable)

            Dim versions As DataTable = Store.Table("Versions")
            result.Tables.Add(Store.CopyRows(versions, versions.Select(), "Versions"))

            Dim defaultGroup As New DataTable("DefaultGroup")
            defaultGroup.Columns.Add("DefaultGroupID", GetType(Long))
            If user IsNot Nothing Then defaultGroup.Rows.Add(CLng(user("DefaultGroupID")))
            result.Tables.Add(defaultGroup)

            Dim groups As DataTable = Store.Table("Groups")
            Dim groupRows As New List(Of DataRow)
            Dim currentRows As New List(Of DataRow)
            If user IsNot Nothing Then
                For Each m As DataRow In Store.Table("UserGroups").Rows
                    If CLng(m("UserID")) = CLng(user("userID")) Then
                        Dim g As DataRow = groups.Rows.Find(m("GroupID"))
                        If g IsNot Nothing Then groupRows.Add(g)
                    End If
                Next
                Dim current As DataRow = groups.Rows.Find(user("DefaultGroupID"))
                If current IsNot Nothing Then currentRows.Add(current)
            End If
            result.Tables.Add(Store.CopyRows(groups, groupRows, "Groups"))
            result.Tables.Add(Store.CopyRows(groups, currentRows, "CurrentGroup"))

            Dim timeDifference As New DataTable("TimeDifference")
            timeDifference.Columns.Add("Minutes", GetType(Integer))
            timeDifference.Rows.Add(0)
            result.Tables.Add(timeDifference)

            result.AcceptChanges()
            Return result
        End SyncLock
    End Function

    <WebMethod()>
    Public Function InsertTAAppError(ByVal ObjectName As String, ByVal ErrorMessage As String, ByVal UserID As Long, ByVal OperationType As String, ByVal StreamID As Integer) As Long
        SyncLock Store.Lock
            Dim errors As DataTable = Store.Table("AppErrors")
            Dim r As DataRow = errors.NewRow()
            Dim id As Long = Store.NewID("AppErrors", "ErrorID")
            r("ErrorID") = id
            r("ObjectName") = S(ObjectName)
            r("ErrorMessage") = S(ErrorMessage)
            r("UserID") = UserID
            r("OperationType") = S(OperationType)
            r("StreamID") = StreamID
            r("ErrorTime") = Date.Now
            errors.Rows.Add(r)
            Store.Save()
            Return id
        End SyncLock
    End Function

    <WebMethod()>
    Public Function GetMarksList(ByVal streamID As Integer, ByVal key As String) As DataTable
        SyncLock Store.Lock
            Dim marks As DataTable = Store.Table("Marks")
            Return Store.CopyRows(marks, marks.Select("", "MarkID ASC"), "MarksList")
        End SyncLock
    End Function
#End Region

#Region "Subjects"
    <WebMethod()>
    Public Function GetAllSubjectsByGroupID51(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As DataTable
        SyncLock Store.Lock
            Return SubjectsOf(groupID, section)
        End SyncLock
    End Function

    <WebMethod()>
    Public Function GetAllVelriNixSubjects(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As DataTable
        SyncLock Store.Lock
            Return SubjectsOf(groupID, section)
        End SyncLock
    End Function

    <WebMethod()>
    Public Function InsertSubject(ByVal subjectEnt As SubjectENT, ByVal streamID As Integer, ByVal key As String) As Integer
        SyncLock Store.Lock
            Dim subjects As DataTable = Store.Table("Subjects")
            Dim r As DataRow = subjects.NewRow()
            Dim id As Integer = CInt(Store.NewID("Subjects", "SubjectID"))
            r("SubjectID") = id
            r("SubjectName") = S(subjectEnt.SubjectName)
            r("UserID") = subjectEnt.UserID
            r("Counter") = subjectEnt.Counter
            r("Section") = subjectEnt.Section
            r("GroupID") = subjectEnt.GroupID
            r("CollegeID") = subjectEnt.CollegeID
            r("StreamID") = streamID
            subjects.Rows.Add(r)
            Store.Save()
            Return id
        End SyncLock
    End Function

    <WebMethod()>
    Public Function UpdateSubject(ByVal subjectEnt As SubjectENT, ByVal streamID As Integer, ByVal key As String) As Integer
        SyncLock Store.Lock
            Dim r As DataRow = Store.Table("Subjects").Rows.Find(subjectEnt.SubjectID)
            If r Is Nothing Then Return 0
            r("SubjectName") = S(subjectEnt.SubjectName)
            Store.Save()
            Return 1
        End SyncLock
    End Function

    ''' <summary>Removes the subject with its topics, questions, explanations and summaries. 1 when done.</summary>
    <WebMethod()>
    Public Function DeleteSubject(ByVal subjectID As Integer, ByVal streamID As Integer, ByVal section As Integer, ByVal userID As Long, ByVal groupID As Integer, ByVal usertypeID As Integer, ByVal key As String) As Integer
        SyncLock Store.Lock
            Dim subjects As DataTable = Store.Table("Subjects")
            Dim r As DataRow = subjects.Rows.Find(subjectID)
            If r Is Nothing Then Return 0
            For Each t As DataRow In RowsWhere(Store.Table("Topics"), "SubjectID", subjectID)
                RemoveTopic(t)
            Next
            ' Anything left that still points at the subject.
            For Each q As DataRow In RowsWhere(Store.Table("Questions"), "SubjectID", subjectID)
                RemoveQuestion(q)
            Next
            For Each s As DataRow In RowsWhere(Store.Table("Summaries"), "SubjectID", subjectID)
                s.Table.Rows.Remove(s)
            Next
            subjects.Rows.Remove(r)
            Store.Save()
            Return 1
        End SyncLock
    End Function
#End Region

#Region "Topics"
    <WebMethod()>
    Public Function GetAllTopicsByGroupID51(ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal collegeID As Integer, ByVal userID As Long, ByVal section As Integer, ByVal isIndividual As Integer, ByVal streamID As Integer, ByVal key As String) As DataTable
        SyncLock Store.Lock
            Dim topics As DataTable = Store.Table("Topics")
            Dim rows As New List(Of DataRow)
            For Each r As DataRow In topics.Rows
                If CLng(r("GroupID")) = groupID AndAlso CInt(r("Section")) = section Then rows.Add(r)
            Next
            Return Store.CopyRows(topics, rows, "Topics")
        End SyncLock
    End Function

    <WebMethod()>
    Public Function GetAllTopicsBySubjectAndGroupID51(ByVal collegeID As Integer, ByVal subjectID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As DataTable
        SyncLock Store.Lock
            Dim topics As DataTable = Store.Table("Topics")
            Return Store.CopyRows(topics, RowsWhere(topics, "SubjectID", subjectID), "Topics")
        End SyncLock
    End Function

    ''' <summary>New topic id, or 0 when the subject does not exist.</summary>
    <WebMethod()>
    Public Function InsertTopic(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String) As Integer
        SyncLock Store.Lock
            If Store.Table("Subjects").Rows.Find(topicEnt.SubjectID) Is Nothing Then Return 0
            Dim topics As DataTable = Store.Table("Topics")
            Dim r As DataRow = topics.NewRow()
            Dim id As Integer = CInt(Store.NewID("Topics", "TopicID"))
            r("TopicID") = id
            r("TopicName") = S(topicEnt.TopicName)
            r("SubjectID") = topicEnt.SubjectID
            r("UserID") = topicEnt.UserID
            r("Counter") = topicEnt.Counter
            r("Section") = topicEnt.Section
            r("GroupID") = topicEnt.GroupID
            r("CollegeID") = topicEnt.CollegeID
            r("StreamID") = streamID
            topics.Rows.Add(r)
            Store.Save()
            Return id
        End SyncLock
    End Function

    <WebMethod()>
    Public Function UpdateTopic(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal key As String) As Integer
        SyncLock Store.Lock
            Dim r As DataRow = Store.Table("Topics").Rows.Find(topicEnt.TopicID)
            If r Is Nothing Then Return 0
            r("TopicName") = S(topicEnt.TopicName)
            Store.Save()
            Return 1
        End SyncLock
    End Function

    ''' <summary>Removes the topic with its questions, explanations and summaries.</summary>
    <WebMethod()>
    Public Function DeleteTopic51(ByVal topicEnt As TopicENT, ByVal streamID As Integer, ByVal section As Integer, ByVal key As String) As Boolean
        SyncLock Store.Lock
            Dim r As DataRow = Store.Table("Topics").Rows.Find(topicEnt.TopicID)
            If r Is Nothing Then Return False
            RemoveTopic(r)
            Store.Save()
            Return True
        End SyncLock
    End Function
#End Region

#Region "Questions"
    ''' <summary>Stores the question; a one-row table with the new QuestionUniqueID (no row when the topic does not exist).</summary>
    <WebMethod()>
    Public Function InsertQuestionV2(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String, ByVal userTypeID As Integer) As DataTable
        SyncLock Store.Lock
            Dim dt As New DataTable("Question")
            dt.Columns.Add("QuestionUniqueID", GetType(Integer))
            If Store.Table("Topics").Rows.Find(questionEnt.TopicID) Is Nothing Then Return dt

            Dim questions As DataTable = Store.Table("Questions")
            Dim q As DataRow = questions.NewRow()
            Dim id As Integer = CInt(Store.NewID("Questions", "QuestionUniqueID"))
            Dim lastNo As Integer = 0
            For Each r As DataRow In TopicQuestions(questionEnt.TopicID)
                If CInt(r("QuestionNo")) > lastNo Then lastNo = CInt(r("QuestionNo"))
            Next
            q("QuestionUniqueID") = id
            q("QuestionNo") = lastNo + 1
            q("GroupID") = questionEnt.GroupID
            q("CollegeID") = questionEnt.CollegeID
            q("UserID") = questionEnt.UserID
            q("StreamID") = streamID
            SetQuestionFields(q, questionEnt)
            q("Answer1") = S(questionEnt.Answer1)
            q("Answer2") = S(questionEnt.Answer2)
            q("Answer3") = S(questionEnt.Answer3)
            q("Answer4") = S(questionEnt.Answer4)
            q("Answer5") = S(questionEnt.Answer5)
            q("HtmlAnswer1") = S(questionEnt.HtmlAnswer1)
            q("HtmlAnswer2") = S(questionEnt.HtmlAnswer2)
            q("HtmlAnswer3") = S(questionEnt.HtmlAnswer3)
            q("HtmlAnswer4") = S(questionEnt.HtmlAnswer4)
            q("HtmlAnswer5") = S(questionEnt.HtmlAnswer5)
            questions.Rows.Add(q)
            Store.Save()
            dt.Rows.Add(id)
            dt.AcceptChanges()
            Return dt
        End SyncLock
    End Function

    ''' <summary>Stores one answer (ContentType 1 to 5) of a question as RTF and HTML.</summary>
    <WebMethod()>
    Public Function UpdateHtmlContent(ByVal questionEnt As QuestionContent, ByVal streamID As Integer, ByVal key As String) As Boolean
        SyncLock Store.Lock
            If questionEnt.ContentType < 1 OrElse questionEnt.ContentType > 5 Then Return False
            Dim q As DataRow = Store.Table("Questions").Rows.Find(CInt(questionEnt.QuestionUniqueID))
            If q Is Nothing Then Return False
            q("Answer" & questionEnt.ContentType) = S(questionEnt.RTFContent)
            q("HtmlAnswer" & questionEnt.ContentType) = S(questionEnt.HtmlContent)
            Store.Save()
            Return True
        End SyncLock
    End Function

    <WebMethod()>
    Public Function GetQuestionByID(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal questionUniqueID As Long, ByVal section As Integer, ByVal streamID As Integer) As DataTable
        SyncLock Store.Lock
            Dim dt As DataTable = NewQuestionTable()
            Dim q As DataRow = Store.Table("Questions").Rows.Find(CInt(questionUniqueID))
            If q Is Nothing Then Return dt
            Dim rows() As DataRow = TopicQuestions(CInt(q("TopicID")))
            AddQuestionRow(dt, q, Array.IndexOf(rows, q) + 1)
            dt.AcceptChanges()
            Return dt
        End SyncLock
    End Function

    ''' <summary>
    ''' Updates the question by QuestionUniqueID. The answers are left alone (the client sends them
    ''' blank here and through UpdateHtmlContent afterwards), and so are the author, college and group.
    ''' </summary>
    <WebMethod()>
    Public Function UpdateQuestion(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String) As Integer
        SyncLock Store.Lock
            Dim q As DataRow = Store.Table("Questions").Rows.Find(CInt(questionEnt.QuestionUniqueID))
            If q Is Nothing Then Return 0
            SetQuestionFields(q, questionEnt)
            Store.Save()
            Return 1
        End SyncLock
    End Function

    <WebMethod()>
    Public Function DeleteQuestion(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal key As String) As Boolean
        SyncLock Store.Lock
            Dim q As DataRow = Store.Table("Questions").Rows.Find(CInt(questionEnt.QuestionUniqueID))
            If q Is Nothing Then Return False
            RemoveQuestion(q)
            Store.Save()
            Return True
        End SyncLock
    End Function

    ''' <summary>The number of questions of the topic in questionEnt.</summary>
    <WebMethod()>
    Public Function GetAllAddEditQuestionsByGroupID51Count(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal isIndividual As Integer, ByVal userTypeID As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal groupOwnerID As Long, ByVal section As Integer, ByVal key As String) As Long
        SyncLock Store.Lock
            Return TopicQuestions(questionEnt.TopicID).Length
        End SyncLock
    End Function

    ''' <summary>
    ''' The topic's questions in QuestionUniqueID order, numbered rowNo 1..N, only those with
    ''' startRow &lt;= rowNo &lt;= endRow.
    ''' </summary>
    <WebMethod()>
    Public Function GetAllAddEditQuestionsByGroupID51(ByVal questionEnt As QuestionENT, ByVal streamID As Integer, ByVal isIndividual As Integer, ByVal userTypeID As Integer, ByVal groupID As Long, ByVal isDefaultGroup As Integer, ByVal groupOwnerID As Long, ByVal section As Integer, ByVal key As String, ByVal startRow As Long, ByVal endRow As Long) As DataTable
        SyncLock Store.Lock
            Dim dt As DataTable = NewQuestionTable()
            Dim rows() As DataRow = TopicQuestions(questionEnt.TopicID)
            For i As Integer = 0 To rows.Length - 1
                Dim rowNo As Long = i + 1
                If rowNo >= startRow AndAlso rowNo <= endRow Then AddQuestionRow(dt, rows(i), rowNo)
            Next
            dt.AcceptChanges()
            Return dt
        End SyncLock
    End Function

    ''' <summary>Writes the bytes into the upload folder beside the data file, under fileName.</summary>
    <WebMethod()>
    Public Sub UploadImage(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal f() As Byte, ByVal fileName As String)
        Dim target As String = Path.Combine(Store.UploadFolder, fileName.Replace("\", "/").TrimStart("/"c))
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        File.WriteAllBytes(target, f)
    End Sub
#End Region

#Region "Explanations"
    <WebMethod()>
    Public Function GetExplanationByID51(ByVal questionUniqueID As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As DataTable
        SyncLock Store.Lock
            Dim explanations As DataTable = Store.Table("Explanations")
            Return Store.CopyRows(explanations, RowsWhere(explanations, "QuestionUniqueID", questionUniqueID), "Explanations")
        End SyncLock
    End Function

    ''' <summary>Inserts or updates the explanation (RTF) of a question; 0 when the question does not exist.</summary>
    <WebMethod()>
    Public Function UpdateExplanation(ByVal questionEnt As QuestionExplainationENT, ByVal streamID As Integer, ByVal key As String) As Integer
        SyncLock Store.Lock
            Dim x As DataRow = ExplanationRow(questionEnt)
            If x Is Nothing Then Return 0
            x("Explanation") = S(questionEnt.Explanation)
            Store.Save()
            Return 1
        End SyncLock
    End Function

    <WebMethod()>
    Public Function UpdateHTMLExplanation(ByVal questionEnt As QuestionExplainationENT, ByVal streamID As Integer, ByVal key As String) As Integer
        SyncLock Store.Lock
            Dim x As DataRow = ExplanationRow(questionEnt)
            If x Is Nothing Then Return 0
            x("HTMLExplanation") = S(questionEnt.HTMLExplanation)
            Store.Save()
            Return 1
        End SyncLock
    End Function

    <WebMethod()>
    Public Function checkExplnInsertOrNot(ByVal QuestionUid As Integer, ByVal section As Integer, ByVal streamID As Integer) As Boolean
        SyncLock Store.Lock
            Return Store.Table("Explanations").Rows.Find(QuestionUid) IsNot Nothing
        End SyncLock
    End Function
#End Region

#Region "Summaries"
    <WebMethod()>
    Public Function GetSummaryByID51(ByVal collegeID As Integer, ByVal userID As Long, ByVal isIndividual As Integer, ByVal subjectID As Integer, ByVal topicID As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As DataTable
        SyncLock Store.Lock
            Dim summaries As DataTable = Store.Table("Summaries")
            Dim rows As New List(Of DataRow)
            Dim r As DataRow = FindSummary(subjectID, topicID, section)
            If r IsNot Nothing Then rows.Add(r)
            Return Store.CopyRows(summaries, rows, "Summaries")
        End SyncLock
    End Function

    ''' <summary>1 when a new summary was inserted, 2 when the existing one was updated, 0 when the topic does not exist.</summary>
    <WebMethod()>
    Public Function InsertUpdateSummaryV2(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal summary As String, ByVal htmlSummary As String, ByVal counter As Integer, ByVal isIndividual As Integer, ByVal section As Integer, ByVal streamID As Integer, ByVal key As String) As Integer
        SyncLock Store.Lock
            If Store.Table("Topics").Rows.Find(topicID) Is Nothing Then Return 0
            Dim result As Integer = 2
            Dim r As DataRow = FindSummary(subjectID, topicID, section)
            If r Is Nothing Then
                Dim summaries As DataTable = Store.Table("Summaries")
                r = summaries.NewRow()
                r("SummaryID") = CInt(Store.NewID("Summaries", "SummaryID"))
                r("SubjectID") = subjectID
                r("TopicID") = topicID
                r("Section") = section
                summaries.Rows.Add(r)
                result = 1
            End If
            r("Summary") = S(summary)
            r("HtmlSummary") = S(htmlSummary)
            r("Counter") = counter
            r("IsIndividual") = isIndividual
            r("StreamID") = streamID
            Store.Save()
            Return result
        End SyncLock
    End Function
#End Region

#Region "Helpers"
    Private Shared Function S(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value
    End Function

    Private Shared Function B(ByVal value As Boolean) As Integer
        If value Then Return 1
        Return 0
    End Function

    Private Shared Function RowsWhere(ByVal table As DataTable, ByVal column As String, ByVal id As Long) As List(Of DataRow)
        Dim rows As New List(Of DataRow)
        For Each r As DataRow In table.Rows
            If CLng(r(column)) = id Then rows.Add(r)
        Next
        Return rows
    End Function

    Private Shared Function SubjectsOf(ByVal groupID As Long, ByVal section As Integer) As DataTable
        Dim subjects As DataTable = Store.Table("Subjects")
        Dim rows As New List(Of DataRow)
        For Each r As DataRow In subjects.Rows
            If CLng(r("GroupID")) = groupID AndAlso CInt(r("Section")) = section Then rows.Add(r)
        Next
        Return Store.CopyRows(subjects, rows, "Subjects")
    End Function

    ''' <summary>The stored questions of a topic, in QuestionUniqueID order.</summary>
    Private Shared Function TopicQuestions(ByVal topicID As Integer) As DataRow()
        Return Store.Table("Questions").Select("TopicID = " & topicID.ToString(), "QuestionUniqueID ASC")
    End Function

    ''' <summary>The fields that both insert and update take from the client's QuestionENT.</summary>
    Private Shared Sub SetQuestionFields(ByVal q As DataRow, ByVal e As QuestionENT)
        q("SubjectID") = e.SubjectID
        q("TopicID") = e.TopicID
        q("Section") = e.Section
        q("Counter") = e.Counter
        q("IsDemo") = B(e.IsDemo)
        q("IsEnable") = B(e.IsEnable)
        q("IsNumeric") = B(e.IsNumeric)
        q("Question") = S(e.Question)
        q("HtmlQuestion") = S(e.HtmlQuestion)
        q("IsE") = B(e.isE)
        q("IsCDQ") = B(e.IsCDQ)
        q("ParaID") = e.ParaID
        q("ParaDetails") = S(e.ParaDetails)
        q("ParaHtml") = S(e.parahtmlFormat)
        q("AnswerNumeric") = S(e.AnswerNumeric)
        q("NumAnswerLower") = e.NumAnswerLower
        q("NumAnswerUpper") = e.NumAnswerUpper
        q("CorrectAnswerOption") = e.CorrectAnswerOption
        q("IsPublic") = e.IsPublic
        q("Mark") = e.Mark
    End Sub

    ''' <summary>The question table as the client reads it, with the service's own column names.</summary>
    Private Shared Function NewQuestionTable() As DataTable
        Dim dt As New DataTable("Question")
        dt.Columns.Add("SELECTED", GetType(Integer))
        dt.Columns.Add("roduc", GetType(Integer))
        dt.Columns.Add("erfo", GetType(Integer))
        dt.Columns.Add("grasi", GetType(Integer))
        dt.Columns.Add("hereo", GetType(String))
        dt.Columns.Add("misu", GetType(Integer))
        dt.Columns.Add("jkuh", GetType(Integer))
        dt.Columns.Add("counter", GetType(Integer))
        dt.Columns.Add("UserID", GetType(Long))
        dt.Columns.Add("IsDemo", GetType(Integer))
        dt.Columns.Add("IsEnable", GetType(Integer))
        dt.Columns.Add("IsNum", GetType(Integer))
        dt.Columns.Add("CollegeID", GetType(Integer))
        dt.Columns.Add("Answer1", GetType(String))
        dt.Columns.Add("Answer2", GetType(String))
        dt.Columns.Add("Answer3", GetType(String))
        dt.Columns.Add("Answer4", GetType(String))
        dt.Columns.Add("Answer5", GetType(String))
        dt.Columns.Add("IsE", GetType(Integer))
        dt.Columns.Add("IsPara", GetType(Integer))
        dt.Columns.Add("ParaID", GetType(Long))
        dt.Columns.Add("paraDetails", GetType(String))
        dt.Columns.Add("AnswerNumeric", GetType(String))
        dt.Columns.Add("NumAnswerLower", GetType(Decimal))
        dt.Columns.Add("NumAnswerUpper", GetType(Decimal))
        dt.Columns.Add("Marks", GetType(Integer))
        dt.Columns.Add("IsPublic", GetType(Integer))
        dt.Columns.Add("rowNo", GetType(Long))
        Return dt
    End Function

    Private Shared Sub AddQuestionRow(ByVal dt As DataTable, ByVal q As DataRow, ByVal rowNo As Long)
        Dim r As DataRow = dt.NewRow()
        r("SELECTED") = 0
        r("roduc") = q("QuestionNo")
        r("erfo") = q("SubjectID")
        r("grasi") = q("TopicID")
        r("hereo") = q("Question")
        r("misu") = q("CorrectAnswerOption")
        r("jkuh") = q("QuestionUniqueID")
        r("counter") = q("Counter")
        r("UserID") = q("UserID")
        r("IsDemo") = q("IsDemo")
        r("IsEnable") = q("IsEnable")
        r("IsNum") = q("IsNumeric")
        r("CollegeID") = q("CollegeID")
        r("Answer1") = q("Answer1")
        r("Answer2") = q("Answer2")
        r("Answer3") = q("Answer3")
        r("Answer4") = q("Answer4")
        r("Answer5") = q("Answer5")
        r("IsE") = q("IsE")
        r("IsPara") = q("IsCDQ")
        r("ParaID") = q("ParaID")
        r("paraDetails") = q("ParaDetails")
        r("AnswerNumeric") = q("AnswerNumeric")
        r("NumAnswerLower") = q("NumAnswerLower")
        r("NumAnswerUpper") = q("NumAnswerUpper")
        r("Marks") = q("Mark")
        r("IsPublic") = q("IsPublic")
        r("rowNo") = rowNo
        dt.Rows.Add(r)
    End Sub

    ''' <summary>The explanation row of the question, made when missing; Nothing when the question does not exist.</summary>
    Private Shared Function ExplanationRow(ByVal e As QuestionExplainationENT) As DataRow
        Dim id As Integer = CInt(e.QuestionUniqueID)
        If Store.Table("Questions").Rows.Find(id) Is Nothing Then Return Nothing
        Dim explanations As DataTable = Store.Table("Explanations")
        Dim x As DataRow = explanations.Rows.Find(id)
        If x Is Nothing Then
            x = explanations.NewRow()
            x("QuestionUniqueID") = id
            x("Section") = e.Section
            explanations.Rows.Add(x)
        End If
        Return x
    End Function

    Private Shared Function FindSummary(ByVal subjectID As Integer, ByVal topicID As Integer, ByVal section As Integer) As DataRow
        For Each r As DataRow In Store.Table("Summaries").Rows
            If CInt(r("SubjectID")) = subjectID AndAlso CInt(r("TopicID")) = topicID AndAlso CInt(r("Section")) = section Then Return r
        Next
        Return Nothing
    End Function

    Private Shared Sub RemoveQuestion(ByVal q As DataRow)
        Dim x As DataRow = Store.Table("Explanations").Rows.Find(q("QuestionUniqueID"))
        If x IsNot Nothing Then x.Table.Rows.Remove(x)
        q.Table.Rows.Remove(q)
    End Sub

    Private Shared Sub RemoveTopic(ByVal t As DataRow)
        Dim topicID As Integer = CInt(t("TopicID"))
        For Each q As DataRow In RowsWhere(Store.Table("Questions"), "TopicID", topicID)
            RemoveQuestion(q)
        Next
        For Each s As DataRow In RowsWhere(Store.Table("Summaries"), "TopicID", topicID)
            s.Table.Rows.Remove(s)
        Next
        t.Table.Rows.Remove(t)
    End Sub
#End Region

End Class
