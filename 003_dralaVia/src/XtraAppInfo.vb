Imports DevExpress.XtraEditors
Imports System.Net.Http
Imports DevExpress.LookAndFeel
Imports Newtonsoft.Json


Public Class XtraAppInfo
    ''' <summary>
    ''' Created in the Load handler and passed to every message box, so the update button depends on
    ''' Load having run first.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
    Private Sub XtraAppInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        lblVersion.Text = getVersion()
        lblKey.Text = LicenseStr
        ' Remaining days count from the install date. For example, 12 days after install the label
        ' shows 30 - 12 = 18.
        If license.TrialPerioad And Not license.TrialExpired Then
            lblType.Text = "Trial Version. Remaining  Days: " & (30 - Now.Subtract(license.InstallDate).Days).ToString() & "  "
        Else
            lblType.Text = "Standard"
        End If

        Try
            ' If InstalledDate cannot be parsed as a date, the catch below shows the raw text
            ' instead.
            lblInstDate.Text = Convert.ToDateTime(InstalledDate).ToString("dd MMM yyyy HH:mm")
        Catch ex As Exception
            lblInstDate.Text = InstalledDate
        End Try


        Try
            lblUpdDate.Text = Convert.ToDateTime(LastUpdated).ToString("dd MMM yyyy HH:mm")
        Catch ex As Exception
            lblUpdDate.Text = LastUpdated
        End Try



    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim msg As String = ""
        Dim ver As String = ""
        ' The result is True only when the server reports a different version. On False, msg is
        ' empty when the versions match and holds the exception text when the check failed.
        If checkUpdate(msg, ver) Then

            If XtraMessageBox.Show(ulf, "<size=10>Newer Version Is Available. " & vbCrLf & "Do you wish to download " & ver & "?</size>", "<size=9>Confirm</size>", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            ' Application.Exit only asks the forms to close and then returns, so the updater is
            ' still started on the next line.
            Application.Exit()
            Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "dralaViaUpdater.exe"))
        Else

            If msg = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Latest Version Is Already Installed.</size>", "<size=10>dralaVia</size>")
            Else
                XtraMessageBox.Show(ulf, "<size=10>" & msg & "</size>", "<size=10>dralaVia</size>")
            End If

            Me.Close()
        End If

    End Sub

    Public Shared Function checkUpdate(ByRef errorMsg As String, ByRef newVersion As String) As Boolean

        Try
            Dim wc As New System.Net.WebClient()
            Dim _URI As String = String.Format("http://" & My.Settings.LicenceServer & "/Service1.svc/GetVsersion/Current_Version_Merged")
            Dim _Out As Byte()
            _Out = wc.DownloadData(_URI)

            Dim stream1 As System.IO.Stream = New System.IO.MemoryStream(_Out)

            Dim json As String = System.Text.Encoding.UTF8.GetString(_Out)

            Dim info As New VersionInfo()

            info = JsonConvert.DeserializeObject(Of VersionInfo)(json)


            Dim Cur_Version As String = info.GetVsersionResult
            If getVersion() <> Cur_Version Then
                newVersion = Cur_Version
                errorMsg = ""
                Return True
            Else
                errorMsg = ""
                Return False
            End If

        Catch ex As Exception
            ' Download and JSON errors end here and return False, with the message passed back to
            ' the caller.
            errorMsg = ex.Message.ToString.Trim
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Any failure gives an empty string, which will not match a real server version.
    ''' </summary>
    Public Shared Function getVersion() As String
        Try
            Return FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Matches a JSON object that has a single GetVsersionResult string property.
    ''' </summary>
    Public Class VersionInfo
        Public Property GetVsersionResult As String
    End Class
End Class
