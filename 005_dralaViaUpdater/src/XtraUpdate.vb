Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
''' <summary>
''' Form that downloads a new dralaVia.exe over FTP, swaps it in for the existing one, stamps the
''' update time in the application database and then starts dralaVia.exe; all of this runs in the
''' TimerLoad tick.
''' </summary>
Public Class XtraUpdate
    ''' <summary>
    ''' Set in Load and passed to every message box, so the dialogs use the same skin as the form.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    <STAThread()> _
    Shared Sub Main()
        ' Bonus skins must be registered before a skin from that set can be selected by name in
        ' Load.
        BonusSkins.Register()
        Application.Run(New XtraUpdate)
    End Sub
    Private Sub XtraUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BonusSkins.Register()
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' HTML text is enabled so the size tags in the message strings below are rendered rather
        ' than shown.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub
    Private Sub TimerLoad_Tick(sender As Object, e As EventArgs) Handles TimerLoad.Tick
        ' Disabled first so the update runs only once.
        TimerLoad.Enabled = False
        ProgressBarControl1.Visible = True
        ' Lets the progress bar paint before the blocking FTP request starts.
        Application.DoEvents()
        Try
            Dim AppPath As String = My.Application.Info.DirectoryPath
            ' The download goes to dralaVia_New.exe, so the current dralaVia.exe stays untouched
            ' until the whole transfer has finished.
            Using fs As New IO.FileStream(AppPath & "\dralaVia_New.exe", IO.FileMode.Create)
            Dim ftp As Net.FtpWebRequest =
                DirectCast(Net.WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/dralaVia_Merged/dralaVia.exe")), System.Net.FtpWebRequest)
            ftp.Method = Net.WebRequestMethods.Ftp.DownloadFile
            ftp.UseBinary = True
            Using ftpResp As Net.FtpWebResponse = DirectCast(ftp.GetResponse, Net.FtpWebResponse)
            Dim ftpStr As IO.Stream = ftpResp.GetResponseStream
            Dim fileSize As Long = ftpResp.ContentLength
            Dim bufferSize As Integer = 25000
            Dim byteBuffer(bufferSize - 1) As Byte
            ' Reads up to 25000 bytes per pass until Read returns 0, stepping the bar once per
            ' chunk; a file arriving in four full chunks advances it four steps.
            Dim bytesR As Integer = ftpStr.Read(byteBuffer, 0, bufferSize)
            While bytesR > 0
                fs.Write(byteBuffer, 0, bytesR)
                bytesR = ftpStr.Read(byteBuffer, 0, bufferSize)
                ProgressBarControl1.PerformStep()
                ProgressBarControl1.Update()
                Application.DoEvents()
            End While
            ftpStr.Close()
            fs.Close()
            ftpResp.Close()
            End Using
            End Using

            ' The old file is deleted first because RenameFile throws when the target name already
            ' exists.
            Dim filenameiAS As String = AppPath & "\dralaVia.exe"
            If IO.File.Exists(filenameiAS) Then
                IO.File.Delete(filenameiAS)
            End If
            My.Computer.FileSystem.RenameFile(AppPath & "\dralaVia_New.exe", "dralaVia.exe")
        Catch ex As Exception
            ' On failure the partial dralaVia_New.exe is removed only while dralaVia.exe still
            ' exists, then the user is told and dralaVia.exe is started.
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\dralaVia.exe") Then
                IO.File.Delete(My.Application.Info.DirectoryPath & "\dralaVia_New.exe")
            End If
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.ToString.Trim & "</size>", "<size=10>Update Failed</size>")
            Application.Exit()
            Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "dralaVia.exe"))
            Exit Sub
        End Try
        Try
            Dim fs As New IO.FileStream("db.txt", IO.FileMode.Open, IO.FileAccess.Read)
            Dim sr As New IO.StreamReader(fs)
            Dim s As String
            Dim data() As String
            Dim SQLType As String
            ' Each line overwrites data and SQLType, so only the last line of db.txt decides the
            ' connection.
            Do While sr.Peek <> -1
                s = sr.ReadLine
                data = s.Split(",")
                ' Colons in the first field become commas, so "server:1433" gives "server,1433",
                ' the host-and-port form used in Data Source.
                SQLType = data(0).Replace(":", ",")
            Loop
            sr.Close()
            fs.Close()

            Dim ConnectionString As String
            ' One statement serves both database kinds and stamps every row of InstallSystemInfo
            ' with the current local time.
            Dim InstallSystemInfoQuery = "update InstallSystemInfo set LastUpdated='" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "'"

            ' A first field of "Access" selects the password-protected Jet file TimeWatch.mdb in
            ' the data directory; any other value is taken as a SQL Server data source.
            If SQLType = "Access" Then
                ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\TimeWatch.mdb;Persist Security Info=True;Jet OLEDB:Database Password=" & My.Settings.AccessPassword
                Using SQLCon As New OleDb.OleDbConnection(ConnectionString)
                SQLCon.Open()
                Dim InstallSystemInfoCom As New OleDb.OleDbCommand(InstallSystemInfoQuery, SQLCon)
                InstallSystemInfoCom.ExecuteNonQuery()
                SQLCon.Close()
                End Using

            Else
                Dim databasename As String = data(1)
                ' The second field is the catalog, and a third field of "Win" chooses Windows
                ' authentication; otherwise the fourth and fifth fields supply user name and
                ' password.
                If data(2) = "Win" Then
                    ConnectionString = "Data Source=" & SQLType & ";Initial Catalog=" & data(1) & ";Integrated Security=True;MultipleActiveResultSets=true;"
                Else
                    Dim UserName As String = data(3)
                    Dim Password As String = data(4)
                    ConnectionString = "Data Source=" & SQLType & ";Initial Catalog=" & data(1) & ";User Id=" & UserName & ";Password=" & Password & ";MultipleActiveResultSets=true;"
                End If
                Using SQLCon As New SqlClient.SqlConnection(ConnectionString)
                SQLCon.Open()
                Dim InstallSystemInfoCom As New SqlClient.SqlCommand(InstallSystemInfoQuery, SQLCon)
                InstallSystemInfoCom.ExecuteNonQuery()
                SQLCon.Close()
                End Using
            End If

            ' One more step marks the database stamp as done before the bar is hidden.
            ProgressBarControl1.PerformStep()
            ProgressBarControl1.Update()
            Application.DoEvents()
            ProgressBarControl1.Visible = False
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Updated Successfully</size>", "<size=10>dralaVia</size>")
            Application.Exit()
            Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "dralaVia.exe"))

        Catch ex As Exception
            ' Errors here come after the executable was already replaced, so the message is titled
            ' Error rather than Update Failed, and the new dralaVia.exe is still started.
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.ToString.Trim & "</size>", "<size=10>Error</size>")
            Application.Exit()
            Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "dralaVia.exe"))
        End Try
    End Sub

End Class
