' Shows an application info dialog and checks for a newer build. checkUpdate downloads JSON from
' the configured licence server, reads the version string into VersionInfo, and compares it with
' the installed version. It reports the outcome through its return value and the ByRef errorMsg
' and newVersion arguments. SimpleButton1_Click turns that outcome into a message, or exits the
' application and starts the updater that sits beside the executable.
Imports System.Net
Imports System.IO
Imports System.Text
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors

Public Class XtraAppInfoCopy

    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub XtraAppInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every XtraMessageBox call below passes ulf, so the dialogs take the skin set on this
        ' form.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        ' This lets the <size=...> tags in the message texts render as formatting instead of
        ' showing as literal text.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True

        If license.TrialPerioad = True And license.TrialExpired = False Then

        Else

        End If


        Try

        Catch ex As Exception

        End Try
        Try

        Catch ex As Exception

        End Try

    End Sub
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim errMsg As String = ""
        Dim newVersion As String = ""
        ' There are three outcomes: True means a differing version was found, False with an empty
        ' errMsg means the versions match, and False with text means the check failed.
        If checkUpdate(errMsg, newVersion) Then
            Dim result As System.Windows.Forms.DialogResult = XtraMessageBox.Show(ulf, "<size=10>Newer Version Is Available. " & vbCrLf & "Do you wish to download " + newVersion + "?</size>", "<size=9>Confirm</size>", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.No Then Exit Sub
            ' Application.Exit returns instead of ending the process at once, so the next line
            ' still starts the updater.
            Application.Exit()
            Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "dralaViaUpdater.exe"))
        Else
            If errMsg = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Latest Version Is Already Installed.</size>", "<size=10>dralaVia</size>")
            Else
                XtraMessageBox.Show(ulf, "<size=10>" & errMsg & "</size>", "<size=10>dralaVia</size>")
            End If
            Me.Close()
        End If
    End Sub

    Public Shared Function checkUpdate(ByRef errorMsg As String, ByRef newVersion As String) As Boolean
        Try
            Dim client = New WebClient()

            ' The format string has no placeholders, so the URL is just the concatenation built
            ' around the LicenceServer setting.
            Dim dataURI As String = String.Format("http://" & My.Settings.LicenceServer & "/Service1.svc/GetVsersion/Current_Version_Merged")

            Dim responseData As Byte() = client.DownloadData(dataURI)
            Dim dataStream As Stream = New MemoryStream(responseData)
            Dim u As String = Encoding.UTF8.GetString(responseData)
            Dim vinfo As VersionInfo = New VersionInfo()

            vinfo = JsonConvert.DeserializeObject(Of VersionInfo)(u)
            Dim getVer As String = vinfo.GetVsersionResult
            If XtraAppInfo.getVersion <> getVer Then
                newVersion = getVer
                errorMsg = ""
                Return True
            Else
                errorMsg = ""
                Return False
            End If
        Catch ex As Exception
            ' Download, decode and parse failures all land here, and the caller shows the message
            ' text.
            errorMsg = ex.Message.ToString.Trim
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The property name has to match the JSON key for the deserializer to fill it.
    ''' </summary>
    Public Class VersionInfo
        Public Property GetVsersionResult As String
    End Class

    Public Shared Function getVersion() As String
        Try

            ' Reads the file version of the running executable and falls back to an empty string
            ' if that throws.
            Return System.Diagnostics.FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
