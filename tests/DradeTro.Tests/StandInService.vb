''' <summary>
''' Starts the web service stand-in (stubs/WebService) on a free port of 127.0.0.1 with a data file
''' of its own, fresh from the seed, for the whole test run, and stops it afterwards.
''' </summary>
<SetUpFixture> Public Class StandInService
    Private Shared host As Process
    Public Shared DataFolder As String

    <OneTimeSetUp> Public Sub StartHost()
        Dim repo = IO.Path.GetFullPath(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../.."))
        DataFolder = IO.Path.Combine(IO.Path.GetTempPath(), "dradetro-tests-" & Guid.NewGuid().ToString("N"))
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim url = "http://127.0.0.1:" & port & "/WebService_Pagination.asmx"
        host = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --port {2} --data ""{1}""",
                             IO.Path.Combine(repo, "stubs/WebService/Host/bin/Debug/net48/StandInHost.exe"), IO.Path.Combine(DataFolder, "data.xml"), port)) With {.UseShellExecute = False})
        For i As Integer = 1 To 150
            Try
                Using client As New Net.WebClient()
                    client.DownloadString(url & "?WSDL")
                End Using
                Exit For
            Catch ex As Net.WebException
                Threading.Thread.Sleep(200)
            End Try
        Next
        ' The program's own setting, pointed at this instance (Mono reads no config file for a test assembly).
        DradeTro.My.MySettings.Default("VelriNix_VelriNix_WebService_Pagination") = url
        DradeTro.My.MySettings.Default("WebsiteName") = "http://127.0.0.1:" & port & "/"
        ' As the program's start does (My/Application.Designer.vb): no WinForms synchronization context.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        Ui.Reset()
    End Sub

    <OneTimeTearDown> Public Sub StopHost()
        If Not host.HasExited Then host.Kill()
        host.WaitForExit()
        If IO.Directory.Exists(DataFolder) Then IO.Directory.Delete(DataFolder, True)
    End Sub

    ''' <summary>Reads a table of the stand-in's saved data, as the service stored it.</summary>
    Public Shared Function StoredTable(ByVal name As String) As DataTable
        Dim data As New DataSet
        data.ReadXml(IO.Path.Combine(DataFolder, "data.xml"), XmlReadMode.ReadSchema)
        Return data.Tables(name)
    End Function
End Class
