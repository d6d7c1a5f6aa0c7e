' Started as dralaVia.exe by the updater: leaves a mark beside itself and ends; like dralaVia it needs an assembly from its own folder.
Module StandIn
    Sub Main()
        File.WriteAllText(Reflection.Assembly.GetEntryAssembly().Location & ".started", GetType(XtraUpdate).Name)
    End Sub
End Module

Public Class UpdaterTests
    Implements IDisposable
    Shared ReadOnly Self As String = GetType(UpdaterTests).Assembly.Location
    ReadOnly AppDir As String = Path.GetDirectoryName(GetType(XtraUpdate).Assembly.Location)
    ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "upd005-" & Guid.NewGuid.ToString("N"))
    Dim servers As New List(Of Process)

    Shared Function FreePort() As Integer
        Dim l As New TcpListener(Net.IPAddress.Loopback, 0) : l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
    End Function

    Function Serve(exe As String, args As String) As Integer
        Dim port = FreePort()
        servers.Add(Process.Start(New ProcessStartInfo(exe, String.Format(args, port)) With {.UseShellExecute = False, .WorkingDirectory = Work}))
        For i = 1 To 100
            Try : Using c As New TcpClient("127.0.0.1", port) : End Using : Return port : Catch : Threading.Thread.Sleep(100) : End Try
        Next
        Throw New Exception(exe & " did not start")
    End Function

    ' Runs the updater as its Main does, answers its message box and returns the box's caption once the program has been started again.
    Function RunUpdater(ftpPort As Integer) As String
        Dim settings = CType(GetType(XtraUpdate).Assembly.GetType("dralaViaUpdater.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.SettingsBase)
        settings("FtpServer") = "127.0.0.1:" & ftpPort
        File.Delete(Path.Combine(AppDir, "dralaVia.exe.started"))
        Dim caption As String = Nothing
        Dim answer As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If TypeOf f IsNot XtraUpdate Then caption = f.Text : f.Close() : Exit For
                                    Next
                                End Sub
        Environment.CurrentDirectory = Work
        XtraUpdate.Main()
        answer.Dispose()
        For i = 1 To 300
            If File.Exists(Path.Combine(AppDir, "dralaVia.exe.started")) Then Return caption
            Threading.Thread.Sleep(100)
        Next
        Throw New Exception("dralaVia.exe was not started")
    End Function

    Sub New()
        Directory.CreateDirectory(Path.Combine(Work, "ftp", "dralaVia_Merged"))
        File.WriteAllBytes(Path.Combine(AppDir, "dralaVia.exe"), File.ReadAllBytes(Self).Concat(Text.Encoding.ASCII.GetBytes("old")).ToArray())
    End Sub

    <Fact> Sub DownloadsReplacesRecordsAndRestarts()
        File.Copy(Self, Path.Combine(Work, "ftp", "dralaVia_Merged", "dralaVia.exe"))
        Dim sqlPort = Serve("dotnet", """" & Path.Combine(AppDir, "../../../../../stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll") & """ --port {0} --data sql")
        Dim cs = "Data Source=127.0.0.1," & sqlPort & ";Initial Catalog=TimeWatch;User Id=sa;Password=pw"
        Using con As New SqlConnection(cs)
            con.Open()
            Call New SqlCommand("INSERT INTO InstallSystemInfo (ComName) VALUES ('Test')", con).ExecuteNonQuery() ' the row dralaVia's login adds
        End Using
        File.WriteAllText(Path.Combine(Work, "db.txt"), "127.0.0.1:" & sqlPort & ",TimeWatch,Sql,sa,pw,S")
        Dim started = Date.Now.AddSeconds(-1)

        Assert.Equal("dralaVia", RunUpdater(Serve("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p {0} -d ftp")))
        Assert.Equal(File.ReadAllBytes(Self), File.ReadAllBytes(Path.Combine(AppDir, "dralaVia.exe")))
        Using con As New SqlConnection(cs)
            con.Open()
            Assert.InRange(CDate(New SqlCommand("SELECT LastUpdated FROM InstallSystemInfo", con).ExecuteScalar()), started, Date.Now)
        End Using
    End Sub

    <Fact> Sub FailedDownloadRestartsTheOldProgram()
        Dim old = File.ReadAllBytes(Path.Combine(AppDir, "dralaVia.exe"))
        Assert.Equal("Update Failed", RunUpdater(Serve("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p {0} -d ftp")))
        Assert.Equal(old, File.ReadAllBytes(Path.Combine(AppDir, "dralaVia.exe")))
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        For Each p In servers : If Not p.HasExited Then p.Kill() : p.WaitForExit()
        Next
        Directory.Delete(Work, True)
    End Sub

    <Fact> Sub FailedDownloadLeavesNoPartialFile()
        RunUpdater(Serve("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p {0} -d ftp"))
        Assert.False(File.Exists(Path.Combine(AppDir, "dralaVia_New.exe")))
    End Sub
End Class
