' Holds application-wide session state as public module fields: the signed-in user, group, college
' and stream, friend context, test details and shared tables. It also holds helpers used across
' forms, for header text, shifting DateTime values by intTimeDifference minutes, loading user
' images, validating key presses and cleaning HTML. Images flow from GetImage to
' CheckFileExistAndWriteFile to FileUpload, so a file missing locally is downloaded from
' websitename and saved under UserFiles beside the executable before it is loaded.
' RemoveAttributes builds upload paths from collegeStreamShortName, so that field must be set
' first.
Imports HtmlAgilityPack
Imports System.Net

Module common
    Public pGroupName As String
    Public pDefaultGroupName As String
    ''' <summary>
    ''' Read by the header functions. The value 1 gives the short header and 3 adds college and
    ''' group names; GetHeaderTextForGroupCreate also treats 0 as short.
    ''' </summary>
    Public isDefaultGroup As Integer
    Public pGroupOwnerID As Long
    Public defaultGroupID As Long
    Public originalDefaultGroupID As Long
    Public pgroupID As Long
    Public userID As Long
    Public originalUserID As Long
    Public userName As String
    Public userPwd As String
    Public userTypeID As Integer
    Public originalUserTypeID As Integer
    Public intlogin As Integer

    Public collegeID As Integer = 0
    Public originalCollegeID As Integer = 0
    Public pcollegeName As String
    Public collegeStreamID As Integer = 0
    ''' <summary>
    ''' Forms the folder in the /Images/&lt;short name&gt;/ paths that RemoveAttributes uploads to
    ''' and writes into img src attributes.
    ''' </summary>
    Public collegeStreamShortName As String = ""
    Public branchName As String = ""

    Public isIndividual As Integer
    Public dbID As Integer
    Public key As String

    Public strPhoto As String
    Public strFriendPhoto As String
    Public testName As String
    Public testDuration As String
    Public testMarks As String
    Public testNoOfQuestions As String
    Public testExam As String

    Public pdtGroups As New DataTable()
    Public pdtFriendGroups As New DataTable()
    Public pdtPermission As New DataTable()
    Public pdtFriends As New DataTable()
    Public pdtShareTypes As New DataTable()

    ''' <summary>
    ''' This is the number of minutes GetStandardDateTime adds to each DateTime; a negative value
    ''' moves times earlier.
    ''' </summary>
    Public intTimeDifference As Integer
    Public c As Integer = 0
    Public strUserFirstName As String = ""
    Public strUserFullName As String = ""
    Public strUserMiddleName As String = ""
    Public strUserLastName As String = ""
    Public strUserAddress As String = ""
    Public strUserContactNo As String = ""
    Public strUserState As String = ""
    Public strUserCity As String = ""

    Public frmText As String = "VelriNix (INSTITUTE EDITION)"
    Public SmtpServer As String = "mail.vendor.example"
    Public SmtpServerAuthenticateUser As String = "support@vendor.example"
    Public SmtpServerAuthenticatePassword As String = "<SMTP_PASSWORD>"
    Public pdsConstantName As New DataSet
    Public currentVersion As Integer = 10
    Private smtpServerPort As Integer = 25
    Public isNewMDI As Integer = 0

    ''' <summary>
    ''' CheckFileExistAndWriteFile joins this directly to a relative file name with no separator
    ''' added.
    ''' </summary>
    Public websitename As String = My.Settings.WebsiteName
    Public isDashboardPostEnable As Boolean
    Public pisFriendsWall As Boolean
    Public pFriendID As Long
    Public pFriendUserTypeID As Integer
    Public pfriendGroupID As Long
    Public pFriendCollegeID As Long
    Public noOfOneMarkQuestion As String = "0"
    Public noOfTwoMarkQuestion As String = "0"
    Public IsDDMMyyyyFormat As Boolean
    Public isRequestSent As Boolean

    ''' <summary>
    ''' Removes the folder and all its contents recursively; a path that does not exist is ignored.
    ''' </summary>
    Public Function DeleteDirectory(ByVal directoryPath As String)

        If IO.Directory.Exists(directoryPath) = True Then
            IO.Directory.Delete(directoryPath, True)
        End If

    End Function

    ''' <summary>
    ''' isDefaultGroup 1 gives "VelriNix :: text", 3 adds the college and group names, and any
    ''' other value adds only the group name.
    ''' </summary>
    Public Function GetHeaderText(ByVal headertxt As String) As String
        If isDefaultGroup = 1 Then
            Return "VelriNix :: " & headertxt
        ElseIf isDefaultGroup = 3 Then
            Return "VelriNix :: " & pcollegeName & " :: " & pGroupName & " :: " & headertxt
        Else
            Return "VelriNix :: " & pGroupName & " :: " & headertxt
        End If
    End Function

    ''' <summary>
    ''' Same as GetHeaderText, except that isDefaultGroup 0 also gets the short header without a
    ''' group name.
    ''' </summary>
    Public Function GetHeaderTextForGroupCreate(ByVal headertxt As String) As String
        If isDefaultGroup = 1 Or isDefaultGroup = 0 Then
            Return "VelriNix :: " & headertxt
        ElseIf isDefaultGroup = 3 Then
            Return "VelriNix :: " & pcollegeName & " :: " & pGroupName & " :: " & headertxt
        Else
            Return "VelriNix :: " & pGroupName & " :: " & headertxt
        End If
    End Function

    ''' <summary>
    ''' Shifts every cell in each DateTime column through GetStandardDateTime, then calls
    ''' AcceptChanges so the shifted values are not left as pending row edits. A cell that fails to
    ''' convert ends the loops, and the table is returned with the earlier cells already shifted and
    ''' without AcceptChanges. A Nothing table gives Nothing.
    ''' </summary>
    Public Function GetModifiedTable(ByVal dt As DataTable) As DataTable
        If dt IsNot Nothing Then
            Try
                For i As Integer = 0 To dt.Rows.Count - 1
                    For j As Integer = 0 To dt.Columns.Count - 1
                        If dt.Columns(j).DataType Is GetType(System.DateTime) Then
                            dt.Rows(i)(j) = GetStandardDateTime(Convert.ToDateTime(dt.Rows(i)(j)))
                        End If
                    Next
                Next
                dt.AcceptChanges()
                Return dt
            Catch ex As Exception
                Return dt
            End Try
        End If

    End Function

    ''' <summary>
    ''' With intTimeDifference 330, 10:00 becomes 15:30. A result outside the DateTime range makes
    ''' AddMinutes throw, and the current local time is returned instead.
    ''' </summary>
    Public Function GetStandardDateTime(ByVal dtTime As Date) As DateTime
        Try
            Return dtTime.AddMinutes(intTimeDifference)
        Catch ex As Exception
            Return Now
        End Try
    End Function

    ''' <summary>
    ''' Several IDs share a short name: 171 and 178 give "ME", while 172 and 180 give "CE". Any
    ''' other ID gives Nothing. The parameter hides the module field of the same name.
    ''' </summary>
    Public Function GetCollegeStreamShortName(ByVal collegeStreamID As Integer) As String
        If collegeStreamID = 171 Or collegeStreamID = 178 Then
            Return "ME"
        ElseIf collegeStreamID = 172 Then
            Return "CE"
        ElseIf collegeStreamID = 173 Or collegeStreamID = 175 Then
            Return "CS"
        ElseIf collegeStreamID = 174 Or collegeStreamID = 181 Then
            Return "EC"
        ElseIf collegeStreamID = 176 Then
            Return "EE"
        ElseIf collegeStreamID = 180 Then
            Return "CE"
        End If
        Return Nothing
    End Function

    Public Function GetImage(ByVal fileName As String) As Image
        Try
            Dim theBitmap As New Bitmap(127, 149)
            Dim img As Image
            img = Image.FromFile(CheckFileExistAndWriteFile(fileName))
            ' Copying into a new Bitmap lets img be disposed, which releases the file that
            ' Image.FromFile keeps locked.
            Dim sourceBitmap As New Bitmap(img)
            Dim g As Graphics
            g = Graphics.FromImage(theBitmap)
            ' Scales the source to one pixel past each edge of the 127x149 target, so it fills the
            ' target whatever its own size.
            g.DrawImage(sourceBitmap, 0, 0, theBitmap.Width + 1, theBitmap.Height + 1)
            g.Dispose()
            sourceBitmap.Dispose()
            img.Dispose()
            Return theBitmap
        Catch ex As Exception
            ' Any failure falls back to the NoImages resource. This includes a Nothing path from
            ' CheckFileExistAndWriteFile.
            Return My.Resources.NoImages
        End Try
    End Function

    Public Function CheckFileExistAndWriteFile(ByVal fileName As String) As String
        Try
            ' For example, "UserFiles/a.jpg" maps to StartupPath\UserFiles\a.jpg, with the system's separator.
            Dim imgPath As String = Application.StartupPath & IO.Path.DirectorySeparatorChar & fileName.Replace("/", IO.Path.DirectorySeparatorChar)
            ' A missing file is downloaded from websitename & fileName and saved by FileUpload
            ' under UserFiles, named by the second "/" segment. For "UserFiles/a.jpg" that is the
            ' same a.jpg imgPath points to.
            If IO.File.Exists(imgPath) = False Then
                Dim client As New WebClient()
                Dim bytes As Byte() = client.DownloadData(websitename & fileName)
                Dim strImageFile As String = fileName.Split("/"c)(1)
                FileUpload(bytes, strImageFile)
            End If
            ' Any exception falls through the empty Catch, and the function returns Nothing.
            Return imgPath
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' A 30-character string becomes its first 21 characters plus "...", 24 in all. Strings of 21
    ''' characters or fewer, and blank ones, come back unchanged.
    ''' </summary>
    Public Function GetModifiedString(ByVal str As String) As String
        If str.Trim() <> String.Empty Then
            If str.Length > 21 Then
                Return str.Substring(0, 21) & "..."
            End If
        End If
        Return str
    End Function

    Public Function GetImageFormat(ByVal path As String) As Imaging.ImageFormat
        Dim ext As String = IO.Path.GetExtension(path).ToLower()

        ' The extension is lower-cased first, so ".JPG" matches. Any extension not listed, such as
        ' ".jpeg", returns Nothing.
        Select Case ext
            Case ".bmp"
                Return Imaging.ImageFormat.Bmp
            Case ".gif"
                Return Imaging.ImageFormat.Gif
            Case ".jpg"
                Return Imaging.ImageFormat.Jpeg
            Case ".png"
                Return Imaging.ImageFormat.Png
        End Select
    End Function

    ''' <summary>
    ''' Any directory part of fileName is dropped. For example, "x/photo.png" writes
    ''' StartupPath\UserFiles/photo.png and returns "UserFiles/photo.png". FileMode.Create
    ''' overwrites an existing file, and any exception returns Nothing.
    ''' </summary>
    Public Function FileUpload(ByVal fileBytes As Byte(), ByVal fileName As String) As String

        Try
            Dim fullPath As String = Application.StartupPath + "\" + "UserFiles"
            Dim abPath As String = "UserFiles"
            Dim name As String = System.IO.Path.GetFileNameWithoutExtension(fileName)
            Dim relativePath As String = abPath + "/" + name + IO.Path.GetExtension(fileName)
            Dim fullFilePath As String = fullPath + "/" + name + IO.Path.GetExtension(fileName)

            If Not IO.Directory.Exists(fullPath) Then
                IO.Directory.CreateDirectory(fullPath)
            End If

            Dim ms As New IO.MemoryStream(fileBytes)
            Dim fs As New IO.FileStream(fullFilePath, IO.FileMode.Create)
            ms.WriteTo(fs)
            ms.Close()
            fs.Close()

            Return relativePath

        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' The getter always returns the fixed title, and assigned values are discarded.
    ''' </summary>
    Public Property GetMessageTitle() As String
        Get
            Return "VelriNix"
        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    ''' <summary>
    ''' True means the key should be rejected. With value "12.5", another "." is rejected while
    ''' digits pass. Any other character is rejected unless its hash code equals the fixed number,
    ''' which IsInvalidNumericKey also accepts.
    ''' </summary>
    Public Function IsInvalidDecimalKey(ByVal KeyChar As Char, ByVal value As String) As Boolean
        If KeyChar = "." Then
            If value.IndexOf(".") > -1 Then
                Return True
            Else
                Return False
            End If
        ElseIf (Not Char.IsNumber(KeyChar) And Not KeyChar.GetHashCode = 524296) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same rule as IsInvalidDecimalKey without the decimal point. Char.IsNumber also accepts
    ''' Unicode numeric characters beyond 0-9.
    ''' </summary>
    Public Function IsInvalidNumericKey(ByVal KeyChar As Char) As Boolean
        If (Not Char.IsNumber(KeyChar) And Not KeyChar.GetHashCode = 524296) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Walks the node tree recursively. Non-img elements keep only align and style, img keeps
    ''' align, style and src, and text and style nodes are left as they are. imgNo is ByRef, so
    ''' image numbering carries on across siblings, nested calls and later calls by the caller.
    ''' </summary>
    Public Sub RemoveAttributes(ByRef nodes As HtmlNodeCollection, ByVal htmlpath As String, ByVal imagepath As String, ByVal strFileName As String, ByRef imgNo As Integer)
        For i As Integer = 0 To nodes.Count - 1
            If nodes(i).Name <> "img" And nodes(i).Name <> "#text" And nodes(i).Name.ToLower <> "style" Then
                ' The loop reads a cloned copy while removing from the live collection, and n
                ' tracks the live position. For [class, align, id], class goes at n=0, align stays
                ' so n becomes 1, and id goes at n=1, leaving [align].
                Dim original As HtmlAttributeCollection = nodes(i).Clone.Attributes
                Dim count As Integer = original.Count
                Dim n As Integer = 0
                For j As Integer = 0 To count - 1
                    If original(j).Name.ToLower <> "align" And original(j).Name.ToLower <> "style" Then
                        nodes(i).Attributes.RemoveAt(n)
                        n = n - 1
                    End If
                    n = n + 1
                Next
            ElseIf nodes(i).Name = "img" Then
                nodes(i).Attributes.Remove("width")
                nodes(i).Attributes.Remove("height")
                Dim original As HtmlAttributeCollection = nodes(i).Clone.Attributes
                Dim count As Integer = original.Count
                Dim n As Integer = 0
                For j As Integer = 0 To count - 1
                    If original(j).Name.ToLower <> "align" And original(j).Name.ToLower <> "style" And original(j).Name.ToLower <> "src" Then
                        nodes(i).Attributes.RemoveAt(n)
                        n = n - 1
                    End If
                    n = n + 1
                Next

                'Copy images from html folder to image folder
                Dim imgName As String = ""
                For k As Integer = 0 To nodes(i).Attributes.Count - 1
                    If nodes(i).Attributes(k).Name = "src" Then
                        imgName = nodes(i).Attributes(k).Value
                        ' The src is expected as folder/name.ext, so "files/pic.png" gives the
                        ' extension "png".
                        Dim imageExtension As String = imgName.Split("/"c)(1).Split("."c)(1)
                        ' Only images found under htmlpath are copied and rewritten; the others
                        ' keep their src.
                        If File.Exists(htmlpath & "\\" & imgName) Then
                            'Copy images to new location and Delete from temp image folder
                            Dim data As Byte() = Nothing
                            Using filestream As New FileStream(htmlpath & "\\" & imgName, FileMode.Open, FileAccess.Read)
                                data = New Byte(CInt(filestream.Length) - 1) {}
                                filestream.Read(data, 0, CInt(filestream.Length))
                            End Using

                            If Not System.IO.Directory.Exists(imagepath) Then
                                System.IO.Directory.CreateDirectory(imagepath)
                            End If

                            ' imgNo is incremented before use. With strFileName "Q", imgNo 2,
                            ' stream "CS" and "png", this writes Q3.png under imagepath and sets
                            ' src to "/Images/CS/Q3.png".
                            imgNo = imgNo + 1
                            Dim ImageFilepath As String = imagepath & "\\" & strFileName & imgNo & "." & imageExtension
                            Dim ms As New MemoryStream(data)
                            Dim objAdmin As New VelriNix.WebService_Pagination
                            ' The bytes go to the web service under the same path that is written
                            ' into src below.
                            objAdmin.UploadImage(data, "/Images/" & common.collegeStreamShortName & "/" & strFileName & imgNo & "." & imageExtension)
                            Dim fs As FileStream = New FileStream(ImageFilepath, FileMode.Create)
                            ms.WriteTo(fs)
                            ms.Close()
                            fs.Close()
                            nodes(i).Attributes(k).Value = "/Images/" & common.collegeStreamShortName & "/" & strFileName & imgNo & "." & imageExtension
                        End If
                    End If
                Next
            End If
            ' Recursion runs for every node that has children, including img nodes, so nested
            ' elements are cleaned too.
            If nodes(i).HasChildNodes Then
                RemoveAttributes(nodes(i).ChildNodes, htmlpath, imagepath, strFileName, imgNo)
            End If
        Next
    End Sub
End Module
