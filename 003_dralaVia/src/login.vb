Imports System.Net.WebRequest
Imports System.IO
Imports System.Net
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports dralaVia.Common
Imports System.Data
Imports DevExpress.XtraEditors
Imports VB = Microsoft.VisualBasic.Compatibility
Imports Oracle.ManagedDataAccess.Client
Imports Microsoft.Win32
Imports DevExpress.LookAndFeel
Imports System.Globalization
Imports dralaVia.AscDemo
Imports NetSDKCS

''' <summary>
''' Runs as the application's start form. Main shows it, the constructor starts two device SDKs, and
''' Load reads db.txt to choose an Access or SQL Server connection, tests it, makes sure the install
''' and system-info tables exist, and settles the server or client mode and the licence limits. The
''' login button then checks the credentials, reads the newest tblSetUp row, runs the shared
''' loaders, fetches any missing support files over FTP and checks the Windows date formats before
''' showing the main form. Load stores servername, the connection strings and the connections on
''' Common, and the click handler relies on them, so Load must complete first.
''' </summary>
Public Class login
    Public servername As String
    Dim con As SqlConnection
    Dim con1 As OleDbConnection
    ''' <summary>
    ''' Load sets this to the same provider string as Common.ConnectionString. The difference is
    ''' that for SQL Server the Common copy also carries MultipleActiveResultSets=true. All the
    ''' database calls in this form go through the Common connections, not this field.
    ''' </summary>
    Public ConnectionString As String
    Dim adap1 As SqlDataAdapter
    Dim adap As SqlDataAdapter
    Dim ds As DataSet
    ''' <summary>
    ''' Load creates this with this form as its owner. It is passed as the first argument to every
    ''' XtraMessageBox.Show, so those boxes follow the skin chosen in Load.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    ''' <summary>
    ''' Passed to NETClient.Init in the constructor as the disconnect handler, with IntPtr.Zero as
    ''' the user data.
    ''' </summary>
    Private Shared m_DisConnectCallBack As fDisConnectCallBack
    ''' <summary>
    ''' Passed to NETClient.SetAutoReconnect in the constructor together with IntPtr.Zero.
    ''' </summary>
    Private Shared m_ReConnectCallBack As fHaveReConnectCallBack
    Public Shared m_AlarmCallBack As fMessCallBackEx  ' 报警等事件信息回调函数 

    Class VersionInfo
        Public Property GetVsersionResult As String
    End Class

    ''' <summary>
    ''' STAThread gives the UI thread the single-threaded apartment that Windows Forms needs for
    ''' dialogs, the clipboard and COM controls. Main registers the DevExpress bonus skins before
    ''' any form exists, so skins from that set can be chosen by name in Load.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        DevExpress.UserSkins.BonusSkins.Register()
        ' Application.Run starts the message loop with this form as the main form, and the process
        ' keeps running until this form is closed.
        Application.Run(New login)
    End Sub
    ''' <summary>
    ''' The constructor is private, so only Main creates the form. Each SDK start-up sits in its own
    ''' Try, so a failure in one (such as a native library that cannot be loaded) neither stops the
    ''' other nor keeps the login form from opening.
    ''' </summary>
    Private Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            ' NET_DVR_Init reports failure through its Boolean result rather than an exception. A
            ' False result only shows a short message box, and startup carries on.
            Dim bInitSDK As Boolean = CHCNetSDK.NET_DVR_Init()
            If bInitSDK = False Then
                MsgBox("Init false")
            End If

        Catch e As Exception

        End Try

        Try
            ' SetAutoReconnect runs only if Init returned without throwing, because both calls
            ' share this Try. An exception from either call is dropped by the empty Catch.
            NETClient.Init(m_DisConnectCallBack, IntPtr.Zero, Nothing)
            NETClient.SetAutoReconnect(m_ReConnectCallBack, IntPtr.Zero)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TestIRISDevice()
        Try

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs once when the form is first shown, on the UI thread, and prepares everything the login
    ''' button needs: the skin, the captions, the working folders, the Common connection and its
    ''' tables, and the server or client mode. Each failure to reach the database hides this form,
    ''' opens XtraDB modally and then returns, so the rest of Load is skipped and the login form
    ''' stays hidden after the dialog closes.
    ''' </summary>
    Private Sub login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sVersionNumber As String = "English"

        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' AllowHtmlText makes the size tags in the messages below render as formatting instead of
        ' literal text. AllowCustomLookAndFeel lets each box take the skin of the look-and-feel
        ' object passed to it.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True

        ' Centres the form in the screen's working area, which leaves out the taskbar. The
        ' division yields a Double that is rounded when stored: a 1040-pixel-high area and a
        ' 300-pixel-high form give 520 - 150 = 370.
        Me.Top = My.Computer.Screen.WorkingArea.Height / 2 - Me.Height / 2
        Me.Left = My.Computer.Screen.WorkingArea.Width / 2 - Me.Width / 2

        ' res_man and cul are shared fields, not locals, and the click handler reads them later
        ' for the failed-login message. The culture is fixed to English, so the captions ignore
        ' the Windows display language. A key missing from the resources makes GetString return
        ' Nothing, which leaves that caption blank.
        res_man = New System.Resources.ResourceManager("dralaVia.Res", GetType(login).Assembly)
        cul = CultureInfo.CreateSpecificCulture("en")

        Me.Text = "Integrated Attendance System"
        LabelControl1.Text = res_man.GetString("userid_lb", cul)
        LabelControl2.Text = res_man.GetString("password_lb", cul)
        SimpleButton1.Text = res_man.GetString("login_bt", cul)
        SimpleButton2.Text = res_man.GetString("close", cul)
        SimpleButton3.Text = res_man.GetString("db_setting", cul)

        ' All of Load runs on the UI thread. Each DoEvents lets the form repaint between the
        ' slower steps so it does not look frozen.
        Application.DoEvents()
        GetSystemIp()
        Application.DoEvents()
        Dim path As String

        ' These folders are made relative to the current working directory, whereas the FTP
        ' downloads in the login handler write to the executable's folder. If the program is
        ' started with a different working directory, the two sets of files end up in different
        ' places.
        path = System.IO.Directory.GetCurrentDirectory & "\RealTimeImages"

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If


        path = System.IO.Directory.GetCurrentDirectory & "\Data"

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        path = System.IO.Directory.GetCurrentDirectory & "\UserFace"

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        path = System.IO.Directory.GetCurrentDirectory & "\ProcessLog"

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        path = System.IO.Directory.GetCurrentDirectory & "\ThirdPartyLog"

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        path = System.IO.Directory.GetCurrentDirectory & "\PhotoUpload"

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        path = System.IO.Directory.GetCurrentDirectory & "\RawData"

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        path = System.IO.Directory.GetCurrentDirectory & "\SMSLog"

        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        Application.DoEvents()

        test = 10


        ' db.txt and AccessControl.txt are also resolved against the working directory. Creating
        ' an empty db.txt here means the read below never fails for a missing file. Dispose
        ' releases the handle returned by File.Create, so the FileStream below can open the file.
        If Not File.Exists("db.txt") Then
            File.Create("db.txt").Dispose()
        End If

        If Not File.Exists("AccessControl.txt") Then
            File.Create("AccessControl.txt").Dispose()
        End If
        Application.DoEvents()
        ' Every line overwrites servername and field, so only the last line counts, and field
        ' keeps that line's parts for the branches below. The colon-to-comma swap turns a stored
        ' "SRV01:1433" into the "SRV01,1433" host-and-port form SQL Server expects. A colon is
        ' stored because a literal comma would already split the record.
        Dim fs As New System.IO.FileStream("db.txt", IO.FileMode.Open, IO.FileAccess.Read)
        Dim sr As New System.IO.StreamReader(fs)
        Dim line As String
        Dim field() As String
        While sr.Peek <> -1
            line = sr.ReadLine
            field = line.Split(",")
            Common.servername = field(0)
            Common.servername = Common.servername.Replace(":", ",")
        End While
        sr.Close()
        fs.Close()
        ' An empty db.txt never enters the loop, so servername keeps whatever value Common already
        ' held. VB treats a Nothing string as equal to "", so an unset name also lands here and
        ' opens the database dialog.
        If Common.servername = "" Then
            Me.Hide()
            XtraDB.ShowDialog()
            Exit Sub
        ElseIf Common.servername = "Access" Then
            ' ADO.NET expands |DataDirectory| from the application domain's DataDirectory value,
            ' which for a desktop program defaults to the executable's folder. The database
            ' password comes from My.Settings.AccessPassword, and the two strings are identical in
            ' this branch.
            ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\TimeWatch.mdb;Persist Security Info=True;Jet OLEDB:Database Password=" & My.Settings.AccessPassword
            Common.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\TimeWatch.mdb;Persist Security Info=True;Jet OLEDB:Database Password=" & My.Settings.AccessPassword

            ' Opening and then at once closing only proves that the file and password work. If
            ' they fail, the user is sent to the settings dialog before anything else touches the
            ' database.
            Common.con1 = New OleDbConnection(Common.ConnectionString)
            Try
                Common.con1.Open()
                Common.con1.Close()
            Catch ex As Exception
                Me.Hide()
                XtraDB.ShowDialog()
                Exit Sub
            End Try

        Else
            ' Record layout: server, database, authentication, then either the type (for Windows
            ' authentication) or user, password and type. "SRV01,TimeDB,Win,S" gives field(3) =
            ' "S"; "SRV01,TimeDB,Sql,user1,pass1,C" gives user1, pass1 and "C". A line with too
            ' few parts throws IndexOutOfRangeException, which this outer Catch turns into the
            ' database dialog.
            Try
                DB = field(1)
                If field(2) = "Win" Then
                    ConnectionString = "Data Source=" & Common.servername & ";Initial Catalog=" & field(1) & ";Integrated Security=True"
                    ' MultipleActiveResultSets=true lets several readers stay open on one SQL
                    ' Server connection. Only the Common string gets it, and Common.con below is
                    ' built from that string.
                    Common.ConnectionString = "Data Source=" & Common.servername & ";Initial Catalog=" & field(1) & ";Integrated Security=True;MultipleActiveResultSets=true;"
                    ' Integrated security clears the stored SQL credentials, so later readers of
                    ' SQLUserId and SQLPassword see empty strings rather than values left from an
                    ' earlier setup.
                    SQLUserId = ""
                    SQLPassword = ""
                    ApplicationType = field(3)
                Else
                    ConnectionString = "Data Source=" & Common.servername & ";Initial Catalog=" & field(1) & ";User Id=" & field(3) & ";Password=" & field(4) & ";"
                    Common.ConnectionString = "Data Source=" & Common.servername & ";Initial Catalog=" & field(1) & ";User Id=" & field(3) & ";Password=" & field(4) & ";MultipleActiveResultSets=true;"
                    SQLUserId = field(3)
                    SQLPassword = field(4)
                    ApplicationType = field(5)
                End If
                ' Same open-and-close probe as in the Access branch: a wrong server, database or
                ' login brings up the dialog here instead of failing at a later query.
                Common.con = New SqlConnection(Common.ConnectionString)
                Try
                    Common.con.Open()
                    Common.con.Close()
                Catch ex As Exception
                    Me.Hide()
                    XtraDB.ShowDialog()
                    Exit Sub
                End Try

            Catch ex As Exception
                Me.Hide()
                XtraDB.ShowDialog()
                Exit Sub
            End Try
        End If
        Dim MyCommon As New Common
        Dim InstallMACInfo As String
        InstallMACInfo = "56565F60"
        InstallMACInfo = "1407057826"
        InstallMACInfo = ConvertCardToTrueFace(InstallMACInfo)
        Dim ds11 As New DataSet
        Dim Query11 As String
        Dim adp11 As SqlDataAdapter
        Dim oraddp11 As OleDbDataAdapter

        Query11 = "select * from InstallSystemInfo "
        ' For Access, a failed Fill is taken as the sign that the table is missing. The table is
        ' then created with all nine columns and the Fill is repeated. OleDbDataAdapter.Fill opens
        ' a closed connection itself and closes it again, but ExecuteNonQuery needs an open
        ' connection, hence the explicit Open.
        If Common.servername = "Access" Then
            Try
                oraddp11 = New OleDbDataAdapter(Query11, Common.con1)
                oraddp11.Fill(ds11)
            Catch ex As Exception
                ' longtext is the Access text type with no fixed length. InstalledDate is the only
                ' datetime column, and the code below reads it as a Date.
                Dim query14 As String = "CREATE TABLE [InstallSystemInfo](" & _
                                   vbTab & "[MAC] longtext ," & _
                                   vbTab & "[ComName] longtext," & _
                                   vbTab & "[ComAdd] longtext ," & _
                                   vbTab & "[ComContact] longtext," & _
                                   vbTab & "[ComEmail] longtext," & _
                                   vbTab & "[UserKey] longtext," & _
                                   vbTab & "[License] longtext, [InstalledDate] datetime, [Country] longtext ) "
                If Common.con1.State <> ConnectionState.Open Then
                    Common.con1.Open()
                End If

                Dim cmd1 As New OleDbCommand
                cmd1 = New OleDbCommand(query14, Common.con1)
                cmd1.ExecuteNonQuery()
                ' ConnectionState.Closed has the value 0, so State <> 0 means any state other than
                ' closed, the same test as State <> ConnectionState.Closed.
                If Common.con1.State <> 0 Then
                    Common.con1.Close()
                End If

                oraddp11 = New OleDbDataAdapter(Query11, Common.con1)
                oraddp11.Fill(ds11)
            End Try
        Else
            ' For SQL Server the table is not created here. Each probe selects one column and, if
            ' that throws, adds the column with ALTER TABLE and then re-reads. If the table itself
            ' does not exist, the ALTER also throws, and since nothing handles exceptions inside
            ' this Catch, the exception leaves Load.
            Dim Query10 As String = "select InstalledDate from InstallSystemInfo"
            Try
                adp11 = New SqlDataAdapter(Query10, Common.con)
                ' Each Fill into ds11 without a table name goes to the same default table, adding
                ' columns and appending rows. With one stored row, that table can hold two rows
                ' after both probes. This does not change the check below, which only tests for
                ' zero.
                adp11.Fill(ds11)
            Catch ex As Exception
                Query10 = "ALTER TABLE InstallSystemInfo ADD InstalledDate datetime"
                If Common.con.State <> ConnectionState.Open Then
                    Common.con.Open()
                End If
                Dim cmd1 As New SqlCommand(Query10, Common.con)
                cmd1.ExecuteNonQuery()
                If Common.con.State <> 0 Then
                    Common.con.Close()
                End If
                adp11 = New SqlDataAdapter(Query11, Common.con)
                adp11.Fill(ds11)
            End Try

            ' This outer Try also absorbs any error from the Country ALTER or the re-read that
            ' follows it, so a failure there does not stop the login form from loading.
            Try
                Query10 = "select Country from InstallSystemInfo"
                Try
                    adp11 = New SqlDataAdapter(Query10, Common.con)
                    adp11.Fill(ds11)
                Catch ex As Exception
                    Query10 = "ALTER TABLE InstallSystemInfo ADD Country Varchar(500)"
                    If Common.con.State <> ConnectionState.Open Then
                        Common.con.Open()
                    End If
                    Dim cmd1 As New SqlCommand(Query10, Common.con)
                    cmd1.ExecuteNonQuery()
                    If Common.con.State <> 0 Then
                        Common.con.Close()
                    End If
                    adp11 = New SqlDataAdapter(Query11, Common.con)
                    adp11.Fill(ds11)
                End Try
            Catch ex As Exception

            End Try
        End If

        ' A table with no rows gets a single row holding only InstalledDate, written as text in
        ' the fixed yyyy-MM-dd HH:mm:ss pattern rather than in the Windows short-date format. All
        ' other columns of that row stay NULL.
        If ds11.Tables(0).Rows.Count = 0 Then
            Dim Query6 As String = "insert into InstallSystemInfo (InstalledDate) values ('" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "')"
            ' A fresh DataSet drops the empty result read above, so after the re-read Tables(0)
            ' holds just the new row.
            ds11 = New DataSet
            If Common.servername = "Access" Then
                If Common.con1.State <> ConnectionState.Open Then
                    Common.con1.Open()
                End If

                Dim oracmd As New OleDbCommand(Query6, Common.con1)

                oracmd.ExecuteNonQuery()
                If Common.con1.State <> 0 Then
                    Common.con1.Close()
                End If

                oraddp11 = New OleDbDataAdapter(Query11, Common.con1)
                oraddp11.Fill(ds11)
            Else
                If Common.con.State <> ConnectionState.Open Then
                    Common.con.Open()
                End If
                Dim sqlcmd As New SqlCommand(Query6, Common.con)

                sqlcmd.ExecuteNonQuery()
                If Common.con.State <> 0 Then
                    Common.con.Close()
                End If

                adp11 = New SqlDataAdapter(Query11, Common.con)
                adp11.Fill(ds11)
            End If
        Else
            ' This re-reads into a fresh DataSet because, on SQL Server, the probes may have
            ' filled ds11 with only the InstalledDate and Country columns. The lines below need
            ' MAC and ComName from a full select.
            Query11 = "select * from InstallSystemInfo "
            ds11 = New DataSet
            If Common.servername = "Access" Then
                oraddp11 = New OleDbDataAdapter(Query11, Common.con1)
                oraddp11.Fill(ds11)
            Else
                adp11 = New SqlDataAdapter(Query11, Common.con)
                adp11.Fill(ds11)
            End If
            ' Converting the field to Date throws if InstalledDate is NULL, so a stored row
            ' without a date stops Load here.
            Dim InstalledDate As Date = ds11.Tables(0).Rows(0).Item("InstalledDate")
            If ds11.Tables(0).Rows(0).Item("MAC").ToString.Trim = "" And Now.Subtract(InstalledDate).TotalDays > 15 Then
            End If

            ' Only the first row is used. ToString on a NULL ComName yields an empty string, so
            ' InstalledCompName receives text rather than Nothing.
            license.InstalledCompName = ds11.Tables(0).Rows(0).Item("ComName").ToString.Trim
        End If
        ' This table is only created when the select fails; no row is written to it here. ds11
        ' keeps whatever rows this read returns, and the client branch below fills it again.
        Query11 = "select * from dralaViaSystemInfo"
        ds11 = New DataSet
        Try
            If Common.servername = "Access" Then
                oraddp11 = New OleDbDataAdapter(Query11, Common.con1)
                oraddp11.Fill(ds11)
            Else
                adp11 = New SqlDataAdapter(Query11, Common.con)
                adp11.Fill(ds11)
            End If
        Catch ex As Exception
            If Common.servername = "Access" Then
                ' Six text columns are created: longtext for Access and varchar(max) for SQL
                ' Server. No row is inserted, so right after creation the client branch below
                ' finds zero rows.
                Query11 = "Create TABLE dralaViaSystemInfo (HSerialNo longtext, ISD longtext, NOU longtext,NOD longtext, Lic longtext, DSerialNo longtext )"
                If Common.con1.State <> ConnectionState.Open Then
                    Common.con1.Open()
                End If
                Dim cmd1 As New OleDbCommand(Query11, Common.con1)
                cmd1.ExecuteNonQuery()
                If Common.con1.State <> 0 Then
                    Common.con1.Close()
                End If
            Else
                Query11 = "Create TABLE dralaViaSystemInfo (HSerialNo varchar(max), ISD varchar(max), NOU varchar(max),NOD varchar(max), Lic varchar(max), DSerialNo varchar(max))"
                If Common.con.State <> ConnectionState.Open Then
                    Common.con.Open()
                End If
                Dim cmd As New SqlCommand(Query11, Common.con)
                cmd.ExecuteNonQuery()
                If Common.con.State <> 0 Then
                    Common.con.Close()
                End If
            End If
        End Try
        ' For SQL Server, both mode boxes are shown and the one matching db.txt is ticked. A
        ' client install also hides the server box, so it cannot be switched to server from this
        ' form. Any other type value leaves both boxes visible and unticked. Access always runs as
        ' server with both boxes hidden.
        If Common.servername <> "Access" Then
            CheckServer.Visible = True
            CheckClient.Visible = True
            If ApplicationType = "S" Then
                CheckServer.Checked = True
                CheckServer.Visible = True
            ElseIf ApplicationType = "C" Then
                CheckClient.Checked = True
                CheckServer.Visible = False
            End If
        Else
            CheckServer.Visible = False
            CheckClient.Visible = False
            ApplicationType = "S"
        End If
        ' Only server mode reads and checks the licence file. When the trial has expired, the form
        ' hides and the company-info dialog opens modally, after which the expiry flag is tested
        ' again.
        If ApplicationType = "S" Then
            license.checkLicenseFile()
            license.getLicenseInfo()
            If license.TrialExpired = True Then
                XtraMessageBox.Show(ulf, "<size=10>Your Trial Period has expired</size>", "<size=9>dralaVia</size>")
                Me.Hide()
                XtraCompanyInfo.ShowDialog()
                If license.TrialExpired Then End ' its Close ends the program with Application.Exit, which Mono does not finish from inside this Load
            End If
        ElseIf ApplicationType = "C" Then
            ' Client mode skips the licence file and takes the user and device limits from the
            ' first row of dralaViaSystemInfo, decrypting the stored NOU and NOD values. Filling
            ' ds11 again appends to any rows read above, so Rows(0) is still the first stored row.
            Query11 = "select * from dralaViaSystemInfo"

            If Common.servername = "Access" Then
                oraddp11 = New OleDbDataAdapter(Query11, Common.con1)
                oraddp11.Fill(ds11)
            Else
                adp11 = New SqlDataAdapter(Query11, Common.con)
                adp11.Fill(ds11)
            End If
            ' An empty table leaves NoOfUsers and NoOfDevices at whatever values they already
            ' held.
            If ds11.Tables(0).Rows.Count > 0 Then
                license.NoOfUsers = EncyDcry.Decrypt(ds11.Tables(0).Rows(0).Item("NOU").ToString.Trim, True)
                license.NoOfDevices = EncyDcry.Decrypt(ds11.Tables(0).Rows(0).Item("NOD").ToString.Trim, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the whole login on the UI thread: it checks the credentials, loads settings and shared
    ''' data, fetches missing support files and checks the date format. A failed credential check
    ''' returns with the login form still shown, so the user can try again.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim ds As New DataSet
        Dim fs As IO.FileStream
        ' Both typed values go in as parameters, never into the SQL text. OleDb ignores parameter
        ' names and binds by position, so the AddWithValue calls must stay in the order @UserId,
        ' @Password used in the query. SqlClient matches them by name.
        Dim Query As String = "select USER_R , PASSWORD, auth_comp, Auth_dept from tblUser where USER_R = @UserId and PASSWORD = @Password "

        ' The typed user and password are trimmed and lowercased before being compared with the
        ' two settings values. A match skips the tblUser query entirely.
        If TextEdit1.Text.Trim.ToLower = My.Settings.SuperAdminUser And TextEdit2.Text.Trim.ToLower = My.Settings.SuperAdminPassword Then
            IsSuperAdmin = True
        Else
            IsSuperAdmin = False
            Dim ora12 As OleDbDataAdapter
            Dim adp12 As SqlDataAdapter
            If Common.servername = "Access" Then
                ora12 = New OleDbDataAdapter(Query, Common.con1)
                ora12.SelectCommand.Parameters.AddWithValue("@UserId", TextEdit1.Text.Trim)
                ora12.SelectCommand.Parameters.AddWithValue("@Password", TextEdit2.Text.Trim)
                ' Fill opens the closed Common connection for this query and closes it again, so
                ' no explicit Open is needed here.
                ora12.Fill(ds)
            Else
                adp12 = New SqlDataAdapter(Query, Common.con)
                adp12.SelectCommand.Parameters.AddWithValue("@UserId", TextEdit1.Text.Trim)
                adp12.SelectCommand.Parameters.AddWithValue("@Password", TextEdit2.Text.Trim)
                adp12.Fill(ds)
            End If
            Dim MyCommon As New Common
            ' Exactly one matching row is required. No row means wrong credentials, and two
            ' duplicate tblUser rows with the same user and password are rejected as well.
            If ds.Tables(0).Rows.Count <> 1 Then
                XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("loginfail_msg", cul) + "</size>", res_man.GetString("error_title", cul))
                Exit Sub
            End If
        End If

        ProgressBarControl1.Visible = True
        ' The trimmed name is kept for the rest of the session, for the super-admin as well as for
        ' database users.
        Common.USER_R = TextEdit1.Text.Trim
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ' The status text and DoEvents come before each long call so the label is painted before
        ' the UI thread is busy.
        LabelStatus.Text = "Checking DB Structure..."
        Application.DoEvents()
        CheckNewColumnsInDb()
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        Dim Ora As OleDbDataAdapter
        Dim da As SqlDataAdapter
        Dim ds1 As New DataSet
        If Common.servername = "Access" Then
            ' Picks the tblSetUp row with the highest numeric setupid. The id is stored as text,
            ' so it is cast to a number for Max and back to text for the comparison. With ids "9"
            ' and "10", a text Max would give "9"; the numeric Max gives 10, which becomes "10".
            ' CInt and CVar are the Access forms of the SQL Server Convert calls.
            Query = " Select * from tblSetUp where setupid =(Select CVar(Max(CInt(Setupid))) from tblsetup )"
            Ora = New OleDbDataAdapter(Query, Common.con1)
            Ora.Fill(ds1)
        Else
            Query = " Select * from tblSetUp where setupid =(Select Convert(varchar(10),Max(Convert(int,Setupid))) from tblsetup )"
            da = New SqlDataAdapter(Query, Common.con)
            da.Fill(ds1)
        End If

        ' Needs at least one tblSetUp row; with none, Rows(0) throws and the login stops here.
        ' Each value is kept as text through ToString, and a NULL becomes an empty string.
        BioPort = ds1.Tables(0).Rows(0).Item("BioPort").ToString
        ZKPort = ds1.Tables(0).Rows(0).Item("ZKPort").ToString
        TWIR102Port = ds1.Tables(0).Rows(0).Item("TWIR102Port").ToString
        online = ds1.Tables(0).Rows(0).Item("Online").ToString
        IsNepali = ds1.Tables(0).Rows(0).Item("IsNepali").ToString
        TimerDur = ds1.Tables(0).Rows(0).Item("TimerDur").ToString
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ' Only "Y" leads to the question. Any other value, or the answer No, sets
        ' LogDownLoadCounter to 0.
        If ds1.Tables(0).Rows(0).Item("AutoDownload").ToString = "Y" Then
            If XtraMessageBox.Show(ulf, "<size=10>Do you want to download logs from devices now</size>", "<size=9>Confirmation</size>", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                LogDownLoadCounter = 1
            Else
                LogDownLoadCounter = 0
            End If
        Else
            LogDownLoadCounter = 0
        End If

        ' The ticked box overrides the mode read from db.txt. If neither box is ticked, the db.txt
        ' value stays.
        If CheckServer.Checked = True Then
            ApplicationType = "S"
        ElseIf CheckClient.Checked = True Then
            ApplicationType = "C"
        End If
        ' Access installs skip this step because their db.txt line holds just "Access", with no
        ' field(2) for SaveDBTxt to read.
        If Common.servername <> "Access" Then
            SaveDBTxt()
        End If

        ' These loaders run strictly in this order, each followed by a progress step. The name
        ' passed is the same trimmed text stored in Common.USER_R.
        LoadUserMgmt(TextEdit1.Text.Trim)
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        Load_Corporate_PolicySql()
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        GetNextBckTime()

        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        loadEmp()
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        loadCompany()
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        loadLocation()
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        loadDevice()
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        SetEmpGrpId()
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        LoadGroupStruct()

        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        getInstallSystemInfo()

        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        LoadParallelDB()
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        XtraFullPayrollMenuMaster.PayEmpMster = "E"

        ' This String local named File hides System.IO.File inside the method, which is why the
        ' existence checks below are written as IO.File.Exists.
        Dim File As String
        Dim ftpRequest As FtpWebRequest
        Dim ftpResponse As FtpWebResponse
        Dim InStr As Stream
        Dim fTotal As Long
        Dim iRead As Integer

        LabelStatus.Text = "Checking Application Update..."
        Application.DoEvents()
        ''''' Checking Application Update
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        LabelStatus.Text = "Checking Missing files..."
        Application.DoEvents()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\AlraTo.UMXClient.dll"
        ' Each block below follows one pattern. When the file is missing from the executable's
        ' folder, it is created with FileMode.Create, fetched in binary mode from the FTP server
        ' named in My.Settings, copied in 25000-byte chunks and closed. A 60000-byte file is read
        ' as 25000, 25000 and 10000 bytes, and the next Read returns 0, which ends the loop. On an
        ' error the partial file is deleted, so the existence check lets the next login try again.
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\AlraTo.UMXClient.dll", IO.FileMode.Create)
                ' Only this URL names port 6000 explicitly; the other downloads use the default
                ' FTP port.
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & ":6000/AlraTo.UMXClient.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    ' DoEvents after every chunk keeps the window painting during a long download,
                    ' but it also lets other queued UI events run in the middle of the login.
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\Employee_Upload_New.xls"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\Employee_Upload_New.xls", IO.FileMode.Create)
                ' The remote Employee_Upload.xls is saved locally as Employee_Upload_New.xls, and
                ' the local name is the one the existence check tests.
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/Employee_Upload.xls")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                ' The inner Try swallows errors from the cleanup itself, for example when fs is
                ' still Nothing or the partial file cannot be deleted, so the login goes on to the
                ' next file.
                Try
                    fs.Close()
                    My.Computer.FileSystem.DeleteFile(File)
                Catch ex1 As Exception

                End Try

            End Try
        End If

        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\Oracle.DataAccess.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\Oracle.DataAccess.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/Oracle.DataAccess.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\MySql.Data.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\MySql.Data.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/MySql.Data.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\tcpServer.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\tcpServer.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/tcpServer.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\ComDataLayer.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\ComDataLayer.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/ComDataLayer.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\WebEye.StreamPlayerControl.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\WebEye.StreamPlayerControl.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/WebEye.StreamPlayerControl.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\ComFaceLayer.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\ComFaceLayer.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/ComFaceLayer.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\ComFingerConv.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\ComFingerConv.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/ComFingerConv.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\ComFingerKeeperDevice.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\ComFingerKeeperDevice.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/ComFingerKeeperDevice.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\ComFnLayer.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\ComFnLayer.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/ComFnLayer.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\ComLinuxDevice.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\ComLinuxDevice.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/ComLinuxDevice.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\ComLinuxMachine.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\ComLinuxMachine.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/ComLinuxMachine.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ''''' Downloading missing files
        File = My.Application.Info.DirectoryPath & "\RosterUpload.xls"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\RosterUpload.xls", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/RosterUpload.xls")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading ComMain.dll
        Dim myFileVersion As System.Diagnostics.FileVersionInfo = If(IO.File.Exists(My.Application.Info.DirectoryPath & "\ComMain.dll"), System.Diagnostics.FileVersionInfo.GetVersionInfo(My.Application.Info.DirectoryPath & "\ComMain.dll"), Nothing)
        If myFileVersion Is Nothing OrElse myFileVersion.FileVersion <> "2.8.12.602" Then
            File = My.Application.Info.DirectoryPath & "\ComMain.dll"
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\ComMain.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/ATF686n/ComMain.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
            ' The progress step for ComMain.dll sits inside the If, so when the file is already
            ' current the bar advances one step fewer.
            ProgressBarControl1.PerformStep()
            ProgressBarControl1.Update()
        End If

        ''''' Downloading SPDeviceKeeper.dll
        File = My.Application.Info.DirectoryPath & "\SPDeviceKeeper.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\SPDeviceKeeper.dll", IO.FileMode.Create)
                ' From here on, the remote paths use the ATF686n and TF01 subfolders, while the
                ' local copies still go straight into the executable's folder.
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/ATF686n/SPDeviceKeeper.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading AxInterop.AXIMAGELib.dll
        File = My.Application.Info.DirectoryPath & "\AxInterop.AXIMAGELib.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\AxInterop.AXIMAGELib.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/TF01/AxInterop.AXIMAGELib.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading AxInterop.FP_CLOCKLib.dll
        File = My.Application.Info.DirectoryPath & "\AxInterop.FP_CLOCKLib.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\AxInterop.FP_CLOCKLib.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/TF01/AxInterop.FP_CLOCKLib.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading AxInterop.FPCLOCK_SVRLib.dll
        File = My.Application.Info.DirectoryPath & "\AxInterop.FPCLOCK_SVRLib.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\AxInterop.FPCLOCK_SVRLib.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/TF01/AxInterop.FPCLOCK_SVRLib.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading FPCLOCK_Svr.ocx
        File = My.Application.Info.DirectoryPath & "\FPCLOCK_Svr.ocx"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\FPCLOCK_Svr.ocx", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/TF01/FPCLOCK_Svr.ocx")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
                ' After the .ocx file is downloaded, it is registered by running regsvr32 with its
                ' path. WaitForExit blocks the UI thread until registration finishes, and a
                ' failure to start regsvr32 is ignored. An .ocx that already exists is neither
                ' downloaded nor registered again.
                Try
                    Dim RegSvr As New Process
                    Dim p As Process
                    p = RegSvr
                    p.StartInfo.FileName = "regsvr32"
                    p.StartInfo.Arguments = File
                    ' RedirectStandardOutput is only allowed when UseShellExecute is False, so
                    ' both settings must change together.
                    p.StartInfo.UseShellExecute = False
                    p.StartInfo.RedirectStandardOutput = True
                    p.Start()
                    p.WaitForExit()

                    p = Nothing
                Catch Ex As Exception

                End Try

            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading RealSvrOcxTcp.ocx
        File = My.Application.Info.DirectoryPath & "\RealSvrOcxTcp.ocx"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\RealSvrOcxTcp.ocx", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/TF01/RealSvrOcxTcp.ocx")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)
                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
                ' Same download-then-register step as for FPCLOCK_Svr.ocx above, and again it runs
                ' only when the download itself succeeded.
                Try
                    Dim RegSvr As New Process
                    Dim p As Process
                    p = RegSvr
                    p.StartInfo.FileName = "regsvr32"
                    p.StartInfo.Arguments = File
                    p.StartInfo.UseShellExecute = False
                    p.StartInfo.RedirectStandardOutput = True
                    p.Start()
                    p.WaitForExit()

                    p = Nothing
                Catch Ex As Exception

                End Try

            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading Interop.AXIMAGELib.dll
        File = My.Application.Info.DirectoryPath & "\Interop.AXIMAGELib.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\Interop.AXIMAGELib.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/TF01/Interop.AXIMAGELib.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)

                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading Interop.FP_CLOCKLib.dll
        File = My.Application.Info.DirectoryPath & "\Interop.FP_CLOCKLib.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\Interop.FP_CLOCKLib.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/TF01/Interop.FP_CLOCKLib.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)

                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading Interop.FPCLOCK_SVRLib.dll
        File = My.Application.Info.DirectoryPath & "\Interop.FPCLOCK_SVRLib.dll"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\Interop.FPCLOCK_SVRLib.dll", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/TF01/Interop.FPCLOCK_SVRLib.dll")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)

                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                fs.Close()
                My.Computer.FileSystem.DeleteFile(File)
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading PayrollUpload.xls
        File = My.Application.Info.DirectoryPath & "\PayrollUpload.xls"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\PayrollUpload.xls", IO.FileMode.Create)
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/PayrollUpload.xls")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)

                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                Try
                    fs.Close()
                    My.Computer.FileSystem.DeleteFile(File)
                Catch ex1 As Exception
                End Try
            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()

        ''''' Downloading AttendanceFormat.xls
        File = My.Application.Info.DirectoryPath & "\AttendanceFormat.xls"
        If IO.File.Exists(File) = False Then
            Try
                Application.DoEvents()
                Dim MyPath As String = My.Application.Info.DirectoryPath
                fs = New FileStream(MyPath & "\AttendanceFormat.xls", IO.FileMode.Create)
                ' The remote AttendanceFormat.xlsx is written under the local name
                ' AttendanceFormat.xls, which is the name the existence check looks for.
                ftpRequest = DirectCast(WebRequest.Create(New Uri("ftp://" & My.Settings.FtpServer & "/AttendanceFormat.xlsx")), FtpWebRequest)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True

                ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

                InStr = ftpResponse.GetResponseStream()

                fTotal = ftpResponse.ContentLength

                Dim iBufferSize As Integer = 25000
                Dim bbytes(iBufferSize - 1) As Byte

                iRead = InStr.Read(bbytes, 0, iBufferSize)
                While iRead > 0
                    fs.Write(bbytes, 0, iRead)
                    iRead = InStr.Read(bbytes, 0, iBufferSize)

                    Application.DoEvents()
                End While

                InStr.Close()
                fs.Close()
                ftpResponse.Close()
            Catch ex As Exception
                Try
                    fs.Close()
                    My.Computer.FileSystem.DeleteFile(File)
                Catch ex1 As Exception
                End Try

            End Try
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        LabelStatus.Text = "Checking System DateTime..."
        Application.DoEvents()
        ' Compares four patterns of the current culture with the ones the program expects; a
        ' single mismatch is enough to ask. A machine whose ShortDatePattern is "M/d/yyyy" fails
        ' the second test even if the other three match. Using Or instead of OrElse evaluates all
        ' four, which does not change the result.
        If CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern <> "dd MMMM yyyy" Or CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern <> "dd/MM/yyyy" _
            Or CultureInfo.CurrentCulture.DateTimeFormat.LongTimePattern <> "HH:mm:ss" Or CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern <> "hh:mm tt" Then
            If XtraMessageBox.Show(ulf, "<size=10>System DateTime format is different than Required " & vbCrLf & "Do you wish to change it now?</size>", "<size=9>Confirm</size>", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' The new formats go into the current user's Control Panel\International registry
                ' values. This process keeps its cached culture, so the program exits and starts a
                ' fresh copy that picks the formats up. Application.Exit only asks the message
                ' loops to end, so Process.Start below still runs. Answering No continues with the
                ' current formats.
                Registry.CurrentUser.OpenSubKey("Control Panel\International", True).SetValue("sShortDate", "dd/MM/yyyy")

                Registry.CurrentUser.OpenSubKey("Control Panel\International", True).SetValue("sLongDate", "dd MMMM yyyy")
                Registry.CurrentUser.OpenSubKey("Control Panel\International", True).SetValue("sShortTime", "hh:mm tt")
                Registry.CurrentUser.OpenSubKey("Control Panel\International", True).SetValue("sTimeFormat", "HH:mm:ss")
                Application.Exit()
                Process.Start(Application.ExecutablePath)
                Exit Sub
            End If
        End If
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        HomeLoad = False
        ProgressBarControl1.PerformStep()
        ProgressBarControl1.Update()
        ' Reached only when every step above succeeded; each earlier return skips this log entry.
        Call LogPost("Application Login")
        LabelStatus.Text = ""
        Application.DoEvents()
        ' The login form is hidden, not closed, because it is the form Application.Run watches;
        ' closing it would end the program while the main window is open.
        Me.Hide()
        XtraMasterTest.Show()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Opens the database settings dialog modally. This handler neither re-reads db.txt nor
    ''' reconnects after the dialog closes.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        XtraDB.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closing the main form ends Application.Run and, with it, the message loop started in Main.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rewrites db.txt as one line that keeps the first three or five fields and puts the current
    ''' ApplicationType last. "SRV01:1433,TimeDB,Win,S" with type C becomes
    ''' "SRV01:1433,TimeDB,Win,C", and a SQL-login line keeps the user and password before the type.
    ''' Only the first line is read here, while Load uses the last, and any further lines are
    ''' dropped.
    ''' </summary>
    Private Sub SaveDBTxt()
        Dim fs As New System.IO.FileStream("db.txt", IO.FileMode.Open, IO.FileAccess.Read)
        Dim sr As New System.IO.StreamReader(fs)
        Dim line As String
        Dim field() As String
        ' field(0) is taken straight from the file, so a stored colon stays a colon; the comma
        ' swap from Load is not applied when writing back.
        line = sr.ReadLine
        field = line.Split(",")

        ' The read stream is closed before the file is reopened with FileMode.Create, which
        ' truncates it. The read stream's default FileShare.Read would otherwise block opening the
        ' file for writing.
        fs.Close()
        If field(2) = "Win" Then
            line = field(0) & "," & field(1) & "," & field(2) & "," & ApplicationType
        Else
            line = field(0) & "," & field(1) & "," & field(2) & "," & field(3) & "," & field(4) & "," & ApplicationType
        End If
        fs = New System.IO.FileStream("db.txt", IO.FileMode.Create, IO.FileAccess.Write)
        Dim sw As New System.IO.StreamWriter(fs)
        sw.Write(line)
        sw.Flush()
        sw.Close()
        fs.Close()
    End Sub

End Class
