''' <summary>The shared helpers of common.vb that the screens rest on.</summary>
Public Class CommonTests
    ''' <summary>
    ''' GetHeaderText and GetHeaderTextForGroupCreate take no group or college argument and read the
    ''' shared isDefaultGroup, pGroupName and pcollegeName instead, so each pass sets the kind
    ''' before calling. Kind 0 puts the group only in the plain header. Kind 1 puts it in neither.
    ''' Kind 2 puts it in both. Kind 3 adds the college before the group in both.
    ''' </summary>
    <Test> Public Sub HeaderTextsNameTheGroupAndCollegeByGroupKind()
        common.pcollegeName = "College"
        common.pGroupName = "Group"
        Dim headers As New List(Of String)
        For kind As Integer = 0 To 3
            common.isDefaultGroup = kind
            headers.Add(common.GetHeaderText("X") & " | " & common.GetHeaderTextForGroupCreate("X"))
        Next
        CollectionAssert.AreEqual({"VelriNix :: Group :: X | VelriNix :: X", "VelriNix :: X | VelriNix :: X",
                                   "VelriNix :: Group :: X | VelriNix :: Group :: X",
                                   "VelriNix :: College :: Group :: X | VelriNix :: College :: Group :: X"}, headers)
    End Sub

    ''' <summary>
    ''' The shift is in minutes: 330 moves 10:00 to 15:30, which is 5 h 30. The table is changed in
    ''' place and the same object is returned. Only the DateTime column moves: the string column
    ''' keeps its date-like text. The row ends Unchanged, so the table does not read as edited. A
    ''' DBNull cell is passed over without failing, and Nothing gives back Nothing.
    ''' </summary>
    <Test> Public Sub DateTimeCellsAreShiftedByTheTimeDifference()
        common.intTimeDifference = 330
        Dim dt As New DataTable
        dt.Columns.Add("At", GetType(DateTime))
        dt.Columns.Add("Name", GetType(String))
        dt.Rows.Add(New DateTime(2020, 1, 1, 10, 0, 0), "2020-01-01 10:00")
        Assert.AreSame(dt, common.GetModifiedTable(dt))
        Assert.AreEqual({New DateTime(2020, 1, 1, 15, 30, 0), "2020-01-01 10:00"}, dt.Rows(0).ItemArray)
        Assert.AreEqual(DataRowState.Unchanged, dt.Rows(0).RowState)
        dt.Rows.Add(DBNull.Value, "empty")
        Assert.AreSame(dt, common.GetModifiedTable(dt))
        Assert.IsNull(common.GetModifiedTable(Nothing))
        ' GetStandardDateTime is expected to give the current time, within a minute, when handed
        ' DateTime.MaxValue.
        Assert.That(common.GetStandardDateTime(DateTime.MaxValue), Iz.EqualTo(Now).Within(1).Minutes)
    End Sub

    <Test> Public Sub StreamIDsGiveTheirShortNames()
        ' The map from stream ID to short name has repeats and gaps: 173 and 175 both give CS, 171
        ' and 178 both give ME, and 177 gives Nothing.
        Dim names = {171, 172, 173, 174, 175, 176, 177, 178, 180, 181}.Select(Function(id) common.GetCollegeStreamShortName(id))
        CollectionAssert.AreEqual({"ME", "CE", "CS", "EC", "CS", "EE", Nothing, "ME", "CE", "EC"}, names)
    End Sub

    ''' <summary>
    ''' Text over 21 characters keeps its first 21 and gains "...": "Computer Science Group 2" has
    ''' 24 characters and becomes "Computer Science Grou...". The 14-character "CS Staff Group" and
    ''' an all-blank string come back unchanged.
    ''' </summary>
    <Test> Public Sub LongTextIsCutAfter21Characters()
        Assert.AreEqual("Computer Science Grou...", common.GetModifiedString("Computer Science Group 2"))
        Assert.AreEqual("CS Staff Group", common.GetModifiedString("CS Staff Group"))
        Assert.AreEqual("   ", common.GetModifiedString("   "))
    End Sub

    ''' <summary>
    ''' The extension is matched without regard to case, so ".BMP" gives Bmp. ".jpg" gives Jpeg, but
    ''' ".jpeg" is not recognised and gives Nothing.
    ''' </summary>
    <Test> Public Sub ImageFormatsFollowTheExtension()
        Dim formats = {"a.BMP", "a.gif", "a.jpg", "a.png", "a.jpeg"}.Select(Function(p) common.GetImageFormat(p))
        CollectionAssert.AreEqual({Drawing.Imaging.ImageFormat.Bmp, Drawing.Imaging.ImageFormat.Gif, Drawing.Imaging.ImageFormat.Jpeg, Drawing.Imaging.ImageFormat.Png, Nothing}, formats)
    End Sub

    ''' <summary>
    ''' IsInvalidNumericKey accepts only digits and backspace, so a dot is always refused.
    ''' IsInvalidDecimalKey also takes the box's current text so it can allow a single dot.
    ''' </summary>
    <Test> Public Sub NumericBoxesRefuseAllButDigitsBackspaceAndOneDot()
        ' True means the key is refused.
        Assert.AreEqual({False, False, True, True}, {common.IsInvalidNumericKey("7"c), common.IsInvalidNumericKey(ControlChars.Back), common.IsInvalidNumericKey("a"c), common.IsInvalidNumericKey("."c)})
        ' A dot is accepted after "1" and refused after "1.". Backspace stays allowed when the
        ' text already holds a dot, and a letter is refused.
        Assert.AreEqual({False, False, False, True, True}, {common.IsInvalidDecimalKey("7"c, "1"), common.IsInvalidDecimalKey(ControlChars.Back, "1."), common.IsInvalidDecimalKey("."c, "1"), common.IsInvalidDecimalKey("."c, "1."), common.IsInvalidDecimalKey("a"c, "1")})
    End Sub

    ''' <summary>
    ''' FileUpload drops the folder part of the given name, writes the bytes under UserFiles beside
    ''' the executable, and returns the relative "UserFiles/name". GetImage reads that path back at
    ''' 127 by 149, so the red 20 by 20 square must still be red at the centre pixel (63, 74).
    ''' </summary>
    <Test> Public Sub AnUploadedPhotoIsShownFromUserFiles()
        Dim photo As New Drawing.Bitmap(20, 20)
        Using g = Drawing.Graphics.FromImage(photo)
            g.Clear(Drawing.Color.Red)
        End Using
        Dim bytes As New IO.MemoryStream
        photo.Save(bytes, Drawing.Imaging.ImageFormat.Png)
        Dim name = Guid.NewGuid().ToString("N") & ".png"
        Dim folder = IO.Path.Combine(Application.StartupPath, "UserFiles")
        Try
            Assert.AreEqual("UserFiles/" & name, common.FileUpload(bytes.ToArray(), "any/folder/" & name))
            Dim shown = CType(common.GetImage("UserFiles/" & name), Drawing.Bitmap)
            Assert.AreEqual(New Drawing.Size(127, 149), shown.Size)
            Assert.AreEqual(Drawing.Color.Red.ToArgb(), shown.GetPixel(63, 74).ToArgb())
        Finally
            ' The test's file is always removed. UserFiles is removed only when nothing else is
            ' left in it, so other files there survive.
            IO.File.Delete(IO.Path.Combine(folder, name))
            If Not IO.Directory.EnumerateFileSystemEntries(folder).Any() Then IO.Directory.Delete(folder)
        End Try
    End Sub

    ''' <summary>
    ''' DeleteDirectory must remove a folder holding a nested folder and file, and a second call on
    ''' the now missing folder must not throw.
    ''' </summary>
    <Test> Public Sub DeleteDirectoryRemovesTheTreeAndSkipsAMissingOne()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "inner"))
        IO.File.WriteAllText(IO.Path.Combine(folder, "inner", "a.txt"), "a")
        common.DeleteDirectory(folder)
        Assert.IsFalse(IO.Directory.Exists(folder))
        Assert.DoesNotThrow(Sub() common.DeleteDirectory(folder))
    End Sub
End Class
