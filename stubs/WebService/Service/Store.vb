' Stand-in for the product's web service, for running and testing the client here.
' Storage: one DataSet kept in memory, written to the data file (with its schema) after each
' change and read back at start. On the first run (no data file) it starts from seed-data.xml.

Public Class Store

    Public Shared ReadOnly Lock As New Object
    Private Shared ds As DataSet
    Private Shared dataFilePath As String

    ''' <summary>
    ''' The data file: VELRINIX_STANDIN_DATA when the host set it, otherwise data/standin-data.xml
    ''' under the site folder.
    ''' </summary>
    Public Shared ReadOnly Property DataFile() As String
        Get
            If dataFilePath Is Nothing Then
                Dim f As String = Environment.GetEnvironmentVariable("VELRINIX_STANDIN_DATA")
                If f Is Nothing OrElse f = "" Then
                    f = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "standin-data.xml")
                End If
                dataFilePath = Path.GetFullPath(f)
            End If
            Return dataFilePath
        End Get
    End Property

    Public Shared ReadOnly Property SeedFile() As String
        Get
            Dim f As String = Environment.GetEnvironmentVariable("VELRINIX_STANDIN_SEED")
            If f Is Nothing OrElse f = "" Then
                f = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed-data.xml")
            End If
            Return f
        End Get
    End Property

    ''' <summary>Uploaded images go into this folder beside the data file.</summary>
    Public Shared ReadOnly Property UploadFolder() As String
        Get
            Return Path.Combine(Path.GetDirectoryName(DataFile), "UploadedFiles")
        End Get
    End Property

    ''' <summary>The shared DataSet, loaded on first use. Callers hold Lock.</summary>
    Public Shared Function Data() As DataSet
        If ds Is Nothing Then
            If File.Exists(DataFile) Then
                Dim d As New DataSet
                d.ReadXml(DataFile, XmlReadMode.ReadSchema)
                ds = d
            Else
                Dim d As DataSet = CreateSchema()
                d.ReadXml(SeedFile, XmlReadMode.IgnoreSchema)
                ds = d
                Save()
            End If
        End If
        Return ds
    End Function

    Public Shared Function Table(ByVal name As String) As DataTable
        Return Data().Tables(name)
    End Function

    Public Shared Sub Save()
        ds.AcceptChanges()
        Directory.CreateDirectory(Path.GetDirectoryName(DataFile))
        Dim tmp As String = DataFile & ".tmp"
        ds.WriteXml(tmp, XmlWriteMode.WriteSchema)
        If File.Exists(DataFile) Then File.Delete(DataFile)
        File.Move(tmp, DataFile)
    End Sub

    ''' <summary>
    ''' Next id for a table: one past both the largest id in it and the last id handed out, so
    ''' ids of deleted rows are not given again.
    ''' </summary>
    Public Shared Function NewID(ByVal tableName As String, ByVal idColumn As String) As Long
        Dim last As Long = 0
        For Each r As DataRow In Table(tableName).Rows
            If CLng(r(idColumn)) > last Then last = CLng(r(idColumn))
        Next
        Dim ids As DataTable = Table("Ids")
        Dim idRow As DataRow = ids.Rows.Find(tableName)
        If idRow Is Nothing Then
            idRow = ids.NewRow()
            idRow("TableName") = tableName
            ids.Rows.Add(idRow)
        ElseIf CLng(idRow("LastID")) > last Then
            last = CLng(idRow("LastID"))
        End If
        idRow("LastID") = last + 1
        Return last + 1
    End Function

    ''' <summary>A copy of the rows of a stored table that match, in a table of the same columns.</summary>
    Public Shared Function CopyRows(ByVal source As DataTable, ByVal rows As IEnumerable(Of DataRow), ByVal tableName As String) As DataTable
        Dim dt As DataTable = source.Clone()
        dt.TableName = tableName
        For Each r As DataRow In rows
            dt.ImportRow(r)
        Next
        dt.AcceptChanges()
        Return dt
    End Function

#Region "Schema"
    Private Shared Function CreateSchema() As DataSet
        Dim d As New DataSet("StandInData")

        Dim t As DataTable = AddTable(d, "Ids", "TableName", GetType(String))
        AddColumns(t, GetType(Long), "LastID")

        t = AddTable(d, "Users", "userID", GetType(Long))
        AddColumns(t, GetType(String), "UserName", "UserPassword")
        AddColumns(t, GetType(Integer), "IsLocked", "UserTypeID", "StreamID")
        AddColumns(t, GetType(String), "FirstName", "MiddleName", "LastName", "ContactNo", "StateName", "CityName", "Photo")
        AddColumns(t, GetType(Integer), "CollegeID")
        AddColumns(t, GetType(String), "CollegeName", "BranchName")
        AddColumns(t, GetType(Long), "DefaultGroupID")

        t = AddTable(d, "Groups", "GroupID", GetType(Long))
        AddColumns(t, GetType(String), "GroupName")
        AddColumns(t, GetType(Integer), "IsDefaultGroup")
        AddColumns(t, GetType(Long), "CreatedBy")

        t = AddTable(d, "UserGroups", Nothing, Nothing)
        AddColumns(t, GetType(Long), "UserID", "GroupID")

        t = AddTable(d, "Permissions", Nothing, Nothing)
        AddColumns(t, GetType(Integer), "UserTypeID")
        AddColumns(t, GetType(String), "PermissionName")
        AddColumns(t, GetType(Integer), "IsAllowed")

        t = AddTable(d, "Versions", "VersionID", GetType(Integer))
        AddColumns(t, GetType(Integer), "IsActive", "IsMessage")
        AddColumns(t, GetType(String), "VersionMessage")

        t = AddTable(d, "Marks", "MarkID", GetType(Integer))
        AddColumns(t, GetType(Integer), "Marks")

        t = AddTable(d, "Subjects", "SubjectID", GetType(Integer))
        AddColumns(t, GetType(String), "SubjectName")
        AddColumns(t, GetType(Long), "UserID")
        AddColumns(t, GetType(Integer), "Counter", "Section")
        AddColumns(t, GetType(Long), "GroupID")
        AddColumns(t, GetType(Integer), "CollegeID", "StreamID")

        t = AddTable(d, "Topics", "TopicID", GetType(Integer))
        AddColumns(t, GetType(String), "TopicName")
        AddColumns(t, GetType(Integer), "SubjectID")
        AddColumns(t, GetType(Long), "UserID")
        AddColumns(t, GetType(Integer), "Counter", "Section")
        AddColumns(t, GetType(Long), "GroupID")
        AddColumns(t, GetType(Integer), "CollegeID", "StreamID")

        t = AddTable(d, "Questions", "QuestionUniqueID", GetType(Integer))
        AddColumns(t, GetType(Integer), "QuestionNo", "SubjectID", "TopicID", "Section")
        AddColumns(t, GetType(Long), "GroupID")
        AddColumns(t, GetType(Integer), "CollegeID")
        AddColumns(t, GetType(Long), "UserID")
        AddColumns(t, GetType(Integer), "StreamID", "Counter", "IsDemo", "IsEnable", "IsNumeric", "IsE", "IsCDQ")
        AddColumns(t, GetType(String), "Question", "HtmlQuestion")
        AddColumns(t, GetType(Long), "ParaID")
        AddColumns(t, GetType(String), "ParaDetails", "ParaHtml", "AnswerNumeric")
        AddColumns(t, GetType(Decimal), "NumAnswerLower", "NumAnswerUpper")
        AddColumns(t, GetType(Integer), "CorrectAnswerOption", "IsPublic", "Mark")
        AddColumns(t, GetType(String), "Answer1", "Answer2", "Answer3", "Answer4", "Answer5")
        AddColumns(t, GetType(String), "HtmlAnswer1", "HtmlAnswer2", "HtmlAnswer3", "HtmlAnswer4", "HtmlAnswer5")

        t = AddTable(d, "Explanations", "QuestionUniqueID", GetType(Integer))
        AddColumns(t, GetType(Integer), "Section")
        AddColumns(t, GetType(String), "Explanation", "HTMLExplanation")

        t = AddTable(d, "Summaries", "SummaryID", GetType(Integer))
        AddColumns(t, GetType(Integer), "SubjectID", "TopicID", "Section")
        AddColumns(t, GetType(String), "Summary", "HtmlSummary")
        AddColumns(t, GetType(Integer), "Counter", "IsIndividual", "StreamID")

        t = AddTable(d, "AppErrors", "ErrorID", GetType(Long))
        AddColumns(t, GetType(String), "ObjectName", "ErrorMessage")
        AddColumns(t, GetType(Long), "UserID")
        AddColumns(t, GetType(String), "OperationType")
        AddColumns(t, GetType(Integer), "StreamID")
        AddColumns(t, GetType(Date), "ErrorTime")

        Return d
    End Function

    Private Shared Function AddTable(ByVal d As DataSet, ByVal name As String, ByVal keyColumn As String, ByVal keyType As Type) As DataTable
        Dim t As DataTable = d.Tables.Add(name)
        If keyColumn IsNot Nothing Then
            Dim c As DataColumn = t.Columns.Add(keyColumn, keyType)
            t.PrimaryKey = New DataColumn() {c}
        End If
        Return t
    End Function

    ''' <summary>Adds columns of one type; strings default to "" and numbers to 0, never null.</summary>
    Private Shared Sub AddColumns(ByVal t As DataTable, ByVal type As Type, ByVal ParamArray names() As String)
        For Each n As String In names
            Dim c As DataColumn = t.Columns.Add(n, type)
            If type Is GetType(String) Then
                c.DefaultValue = ""
            ElseIf type Is GetType(Date) Then
                c.DefaultValue = New Date(2000, 1, 1)
            Else
                c.DefaultValue = Convert.ChangeType(0, type)
            End If
        Next
    End Sub
#End Region

End Class
