Imports Newtonsoft.Json
Imports System.Net
Imports System.Net.Mail
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Globalization
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Data.OleDb

''' <summary>
''' Form for entering company details and activating a license. It checks the fields and derives or
''' obtains a license key from license.HDDSerialNo. It then writes License.lic and stores the
''' details in InstallSystemInfo and dralaViaSystemInfo, using the Access connection con1 when
''' servername is "Access" and the SQL Server connection con otherwise. Offline activation works by
''' writing UserKey.lic out and reading an ActivationKey.lic back in.
''' </summary>
Public Class XtraCompanyInfo
    ''' <summary>
    ''' Created in XtraCompanyInfo_Load and passed as the owner look-and-feel to the form's message
    ''' boxes, so it is Nothing until Load has run.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Expected device count as text. GetDefault sets it from license.NoOfDevices, and
    ''' SimpleButtonUpload_Click replaces it with the count from the uploaded file. Save refuses to
    ''' continue unless TextEditDeviceNO matches it exactly.
    ''' </summary>
    Dim tmpDeviceCount As String
    ''' <summary>
    ''' Expected user count as text, set and replaced the same way as tmpDeviceCount and compared
    ''' the same way in the save handler.
    ''' </summary>
    Dim TmpUserCount As String
    ''' <summary>
    ''' Downloads the page of a public IP-echo service and cuts out the text between "Address: " and
    ''' "&lt;/body&gt;". If the marker is missing, IndexOf gives -1, so first becomes 8 and
    ''' Substring returns other text or throws. The only caller wraps the call in Try.
    ''' </summary>
    Private Shared Function GetPublicIPAddress() As String

        Dim ip As String
        ip = ""
        Dim request As WebRequest = WebRequest.Create("http://checkip.dyndns.org/")
        Using response As WebResponse = request.GetResponse()
            Using stream As New StreamReader(response.GetResponseStream())
                ip = stream.ReadToEnd()
            End Using
        End Using

        'Search for the ip in the html
        Dim first As Integer = ip.IndexOf("Address: ") + 9
        Dim last As Integer = ip.LastIndexOf("</body>")
        ip = ip.Substring(first, last - first)

        Return ip

    End Function
    ''' <summary>
    ''' Shape of the JSON returned by the IP lookup service. JsonProperty maps its lower-case keys
    ''' onto these properties, and only Country is read in this form.
    ''' </summary>
    Public Class IpInfo
        <JsonProperty("ip")>
        Public Property Ip As String

        <JsonProperty("hostname")>
        Public Property Hostname As String

        <JsonProperty("city")>
        Public Property City As String

        <JsonProperty("region")>
        Public Property Region As String

        <JsonProperty("country")>
        Public Property Country As String

        <JsonProperty("loc")>
        Public Property Loc As String

        <JsonProperty("org")>
        Public Property Org As String

        <JsonProperty("postal")>
        Public Property Postal As String
    End Class

    ''' <summary>
    ''' Looks up the given address and turns the two-letter country code into its English name
    ''' through RegionInfo, so "IN" becomes "India". Any failure goes to Catch and returns Nothing:
    ''' a network error, bad JSON, or a missing or unknown code. The save handler then substitutes
    ''' "".
    ''' </summary>
    Public Shared Function GetUserCountryByIp(ip As String) As String
        Dim info As New IpInfo()
        Try
            Dim json As String = (New WebClient()).DownloadString("http://ipinfo.io/" + ip)
            info = JsonConvert.DeserializeObject(Of IpInfo)(json)
            ' RegionInfo throws when Country is Nothing or is not a region code it knows, which is
            ' one of the routes into Catch.
            Dim r As New RegionInfo(info.Country)
            info.Country = r.EnglishName
        Catch ex As Exception
            info.Country = Nothing
        End Try
        Return info.Country
    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing the offending field. After that
    ''' come the license-key check, optional online verification, the rewrite of License.lic and the
    ''' two table updates. The handler ends with either an application restart or a success message.
    ''' </summary>
    Private Sub SimpleButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSave.Click

        If TextEditCompanyName.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Company Name cannot be empty</size>", "<size=9>Error</size>")
            TextEditCompanyName.Select()
            Exit Sub
        End If
        If MemoEditAddress.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Company Address cannot be empty</size>", "<size=9>Error</size>")
            MemoEditAddress.Select()
            Exit Sub
        End If
        If TextEditCity.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>City cannot be empty</size>", "<size=9>Error</size>")
            TextEditCity.Select()
            Exit Sub
        End If
        If TextEditState.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>State cannot be empty</size>", "<size=9>Error</size>")
            TextEditState.Select()
            Exit Sub
        End If
        If TextEditPincode.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Pincode cannot be empty</size>", "<size=9>Error</size>")
            TextEditPincode.Select()
            Exit Sub
        End If
        If TextEditContact.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Company Contact cannot be empty</size>", "<size=9>Error</size>")
            TextEditContact.Select()
            Exit Sub
        End If
        If TextEditEmail.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Company Email cannot be empty</size>", "<size=9>Error</size>")
            TextEditEmail.Select()
            Exit Sub
        End If
        ' A non-empty email must also pass the pattern in emailaddresscheck.
        If emailaddresscheck(TextEditEmail.Text.Trim) = False Then
            XtraMessageBox.Show(ulf, "<size=10>Invalid Email </size>", "<size=9>Error</size>")
            TextEditEmail.Select()
            Exit Sub
        End If

        ' This is a plain string comparison, so "5" and "05" count as different. The expected
        ' values come from the license at load or from an uploaded activation file.
        If TextEditUserNo.Text <> TmpUserCount Then
            XtraMessageBox.Show(ulf, "<size=10>No of Users do not match with lic file </size>", "<size=9>Error</size>")
            TextEditUserNo.Select()
            Exit Sub
        End If

        If TextEditDeviceNO.Text <> tmpDeviceCount Then
            XtraMessageBox.Show(ulf, "<size=10>No of Devices do not match with lic file </size>", "<size=9>Error</size>")
            TextEditDeviceNO.Select()
            Exit Sub
        End If


        Dim cmd As New SqlCommand
        Dim cmd1 As New OleDbCommand

        Dim c As Double
        Dim l As Double

        Dim hddserarray() As String

        Dim bta As String
        Dim sta As String

        ' Derives the expected key digits from the machine serial. For example, c = 12345 is
        ' traced through the next lines.
        c = license.Num(license.HDDSerialNo)
        ' 1234567890 * 12345 = 15240740602050. With c = 12345, this gives 123437655 +
        ' 15240740602050 = 15240864039705.
        l = CType(c * 9999 + CType("1234567890", Double) * 12345, Double)
        ' The regex appends a dash after every five characters, and TrimEnd drops the dash left
        ' when the length is a multiple of five. 15240864039705 becomes "15240-86403-9705". The
        ' text needs at least 11 characters so that three groups exist for the next lines.
        bta = System.Text.RegularExpressions.Regex.Replace(l.ToString(), ".{5}", "$0-").TrimEnd(CType("-", Char))
        hddserarray = bta.Split(CType("-", Char))
        ' The example gives "15240P-86403N-9705O", the key form this code produces itself.
        sta = hddserarray(0) & "P-" & hddserarray(1) & "N-" & hddserarray(2) & "O"
        ' On the device path the license box is hidden, so the derived key is written into it, and
        ' the check below compares the key with itself.
        If CallCompInfoFromDevice = True Then
            TextEditLicense.Text = sta
        End If
        Dim lickeyarray() As String
        Dim LicenseKey As String
        LicenseKey = TextEditLicense.Text.Trim
        lickeyarray = LicenseKey.Trim.Split(CType("-", Char))
        ' A key is accepted when its first part is the first group plus "P". Its second part must
        ' be the second group plus "Y" or "N", and its third the last group plus "C" or "O". That
        ' makes four accepted combinations, whose branches are empty on purpose. Anything else
        ' shows Invalid License and stops.
        If lickeyarray(0) = hddserarray(0) & "P" Then
            If lickeyarray(1) = hddserarray(1) & "Y" And lickeyarray(2) = hddserarray(2) & "C" Then
            ElseIf lickeyarray(1) = hddserarray(1) & "Y" And lickeyarray(2) = hddserarray(2) & "O" Then
            ElseIf lickeyarray(1) = hddserarray(1) & "N" And lickeyarray(2) = hddserarray(2) & "C" Then
            ElseIf lickeyarray(1) = hddserarray(1) & "N" And lickeyarray(2) = hddserarray(2) & "O" Then
            Else
                XtraMessageBox.Show(XtraMasterTest.ulf, "<size=10>Invalid License</size>", "<size=9>Error</size>")
                Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            XtraMessageBox.Show(XtraMasterTest.ulf, "<size=10>Invalid License</size>", "<size=9>Error</size>")
            Cursor = Cursors.Default
            Exit Sub
        End If


        ' The wait cursor covers the network call made by VerifyOL, which restores the default
        ' cursor itself on its message paths.
        Cursor = Cursors.WaitCursor
        ' An empty upload path means no activation file was loaded, so activation goes online.
        ' VerifyOL can still overwrite TextEditLicense after the check above, and that value is
        ' what gets written to the file and the tables below.
        If TextEditUpload.Text.Trim = "" Then
            If VerifyOL() = False Then

                Exit Sub

            End If

        End If

        Dim NoOfUsers As String = TextEditUserNo.Text.Trim
        Dim NoOfDevice As String = TextEditDeviceNO.Text.Trim
        ' Replaces License.lic in the working directory rather than appending to it.
        My.Computer.FileSystem.DeleteFile("License.lic")

        ' File layout: encrypted serial, encrypted save time, encrypted user count and encrypted
        ' device count, one per line. The plain license key comes last, with no trailing newline.
        Dim DESFile As New System.IO.FileStream("License.lic", IO.FileMode.Create, IO.FileAccess.Write)

        Dim DesWrite As New IO.StreamWriter(DESFile)
        Dim line As String = ""
        line = EncyDcry.Encrypt(license.HDDSerialNo, True)
        DesWrite.WriteLine(line)
        ' The time written is when this save runs, whereas UserKey.lic carries license.InstallDate
        ' instead.
        DesWrite.WriteLine(EncyDcry.Encrypt(Now.ToString("yyyy-MM-dd HH:mm:ss"), True))
        line = EncyDcry.Encrypt(NoOfUsers, True)
        DesWrite.WriteLine(line)
        line = EncyDcry.Encrypt(NoOfDevice, True)
        DesWrite.WriteLine(line)
        DesWrite.Write(TextEditLicense.Text.Trim)

        ' The writer is flushed and closed before its underlying stream, so every buffered line
        ' reaches the file.
        DesWrite.Flush()
        DesWrite.Close()
        DESFile.Close()

        Dim CName As String = TextEditCompanyName.Text.Trim
        Dim CAdd As String = MemoEditAddress.Text.Trim
        Dim CCont As String = TextEditContact.Text.Trim
        Dim CEmail As String = TextEditEmail.Text.Trim
        Dim valkey As String = TextEditUserKey.Text
        ' The country lookup is best effort: any exception leaves UserCounty as "", and the save
        ' still goes ahead.
        Dim UserCounty As String = ""
        Try
            Dim strIPAddress As String
            strIPAddress = GetPublicIPAddress()
            UserCounty = GetUserCountryByIp(strIPAddress)
            If UserCounty Is Nothing Then UserCounty = ""
        Catch ex As Exception

        End Try

        ' The statement has no WHERE clause, so every row of InstallSystemInfo receives these
        ' values. GetDefault reads back only the first row.
        Dim sqlstr As String = ("Update InstallSystemInfo set Country=@Country, MAC=@MAC, ComName=@ComName, ComAdd=@ComAdd, ComContact=@ComContact, ComEmail=@ComEmail, UserKey=@UserKey, License=@License, City=@City, State=@State, Pincode=@Pincode")
        ' Names pair with sqlValues by index. OleDb binds parameters by position rather than name,
        ' so both arrays must stay in the same order as the placeholders in sqlstr.
        Dim sqlParams As String() = {"@Country", "@MAC", "@ComName", "@ComAdd", "@ComContact", "@ComEmail", "@UserKey", "@License", "@City", "@State", "@Pincode"}
        ' The MAC column receives the machine serial, or "" when it is Nothing.
        Dim sqlValues As String() = {UserCounty.Trim, If(license.HDDSerialNo, ""), CName, CAdd, CCont, CEmail, TextEditUserKey.Text.Trim, TextEditLicense.Text.Trim, TextEditCity.Text.Trim, TextEditState.Text.Trim, TextEditPincode.Text.Trim}
        ' The Access branch opens con1 only if needed, closes it afterwards and swallows any
        ' error. The SQL Server branch lets exceptions escape, which ends the save before the
        ' second update runs.
        If servername = "Access" Then
            Try
                If con1.State = ConnectionState.Open Then

                Else
                    con1.Open()
                End If
                cmd1 = New OleDbCommand(sqlstr, con1)
                For i As Integer = 0 To sqlParams.Length - 1
                    cmd1.Parameters.AddWithValue(sqlParams(i), sqlValues(i))
                Next
                cmd1.ExecuteNonQuery()
                If con1.State = ConnectionState.Closed Then

                Else
                    con1.Close()
                End If
            Catch ex As Exception

                If con1.State = ConnectionState.Closed Then

                Else
                    con1.Close()
                End If
            End Try
        Else
            con.Open()
            cmd = New SqlCommand(sqlstr, con)
            For i As Integer = 0 To sqlParams.Length - 1
                cmd.Parameters.AddWithValue(sqlParams(i), sqlValues(i))
            Next
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        ' The second update stores the license key in dralaViaSystemInfo.Lic, again for every row.
        sqlstr = ("update dralaViaSystemInfo set Lic=@Lic")
        sqlParams = {"@Lic"}
        sqlValues = {TextEditLicense.Text.Trim}

        If servername = "Access" Then
            Try
                If con1.State = ConnectionState.Open Then

                Else
                    con1.Open()
                End If
                cmd1 = New OleDbCommand(sqlstr, con1)
                For i As Integer = 0 To sqlParams.Length - 1
                    cmd1.Parameters.AddWithValue(sqlParams(i), sqlValues(i))
                Next
                cmd1.ExecuteNonQuery()
                If con1.State = ConnectionState.Closed Then

                Else
                    con1.Close()
                End If
            Catch ex As Exception

                If con1.State = ConnectionState.Closed Then

                Else
                    con1.Close()
                End If
            End Try
        Else
            con.Open()
            cmd = New SqlCommand(sqlstr, con)
            For i As Integer = 0 To sqlParams.Length - 1
                cmd.Parameters.AddWithValue(sqlParams(i), sqlValues(i))
            Next
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' These run only after License.lic and both tables have been written.
        checkLicenseFile()
        getLicenseInfo()
        LogPost("License Information Save")
        Cursor = Cursors.Default
        ' PanelControl1 is visible on the full layout, or after VerifyOL has failed on the device
        ' path. In that case the form closes, Application.Exit is requested and a new copy of the
        ' executable is started.
        If PanelControl1.Visible = True Then
            XtraMessageBox.Show(ulf, "<size=10>Application will Restart to get effects</size>", "<size=10>dralaVia</size>")
            Me.Close()
            Application.Exit()
            Process.Start(Application.ExecutablePath)
        Else
            XtraMessageBox.Show(ulf, "<size=10>Information Saved Successfully</size>", "<size=10>dralaVia</size>")
        End If

    End Sub
    Private Sub XtraCompanyInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The message boxes use this skin, and AllowHtmlText is needed because every message here
        ' is wrapped in <size=...> tags that would otherwise show as text.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' GetDefault runs only after ulf exists, because its callers may later show message boxes.
        GetDefault()
    End Sub
    ''' <summary>
    ''' Fills the form from the license object and the first row of InstallSystemInfo. It also
    ''' switches between the device layout and the full layout.
    ''' </summary>
    Private Sub GetDefault()
        tmpDeviceCount = license.NoOfDevices
        TmpUserCount = license.NoOfUsers
        ' The device layout hides the counts and the license key, because the save handler derives
        ' the key itself. Hiding PanelControl1 also makes save show a message instead of
        ' restarting.
        If CallCompInfoFromDevice = True Then
            PanelControl1.Visible = False
            PanelControl2.Visible = True
            TextEditDeviceNO.Visible = False
            LabelControl15.Visible = False
            LabelControl16.Visible = False
            TextEditUserNo.Visible = False
            LabelControl13.Visible = False
            LabelControl14.Visible = False
            TextEditLicense.Visible = False
            LabelControl6.Visible = False
            LabelControl12.Visible = False
        Else
            PanelControl1.Visible = True
            PanelControl2.Visible = True
            TextEditDeviceNO.Visible = True
            LabelControl15.Visible = True
            LabelControl16.Visible = True
            TextEditUserNo.Visible = True
            LabelControl13.Visible = True
            LabelControl14.Visible = True
            TextEditLicense.Visible = True
            LabelControl6.Visible = True
            LabelControl12.Visible = True
        End If

        Dim msda As SqlDataAdapter
        Dim adapt1 As OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmdstr1 As String = "select * from InstallSystemInfo"
        If servername = "Access" Then
            adapt1 = New OleDbDataAdapter(cmdstr1, con1)
            adapt1.Fill(ds)
        Else
            msda = New SqlDataAdapter(cmdstr1, con)
            msda.Fill(ds)
        End If
        ' With no row, every text field is cleared, so the required-field checks will stop a save
        ' until the user fills them in.
        If ds.Tables(0).Rows.Count > 0 Then
            TextEditLicense.Text = ds.Tables(0).Rows(0).Item("License").ToString.Trim
            TextEditCompanyName.Text = ds.Tables(0).Rows(0).Item("ComName").ToString.Trim
            MemoEditAddress.Text = ds.Tables(0).Rows(0).Item("ComAdd").ToString.Trim
            TextEditContact.Text = ds.Tables(0).Rows(0).Item("ComContact").ToString.Trim
            TextEditEmail.Text = ds.Tables(0).Rows(0).Item("ComEmail").ToString.Trim
            TextEditCity.Text = ds.Tables(0).Rows(0).Item("City").ToString.Trim
            TextEditState.Text = ds.Tables(0).Rows(0).Item("State").ToString.Trim
            TextEditPincode.Text = ds.Tables(0).Rows(0).Item("Pincode").ToString.Trim
        Else
            TextEditLicense.Text = ""
            TextEditCompanyName.Text = ""
            MemoEditAddress.Text = ""
            TextEditContact.Text = ""
            TextEditEmail.Text = ""
            TextEditCity.Text = ""
            TextEditState.Text = ""
            TextEditPincode.Text = ""
        End If

        ' The user key shown is the machine serial, and VerifyOL derives its key from this box.
        TextEditUserKey.Text = license.HDDSerialNo
        TextEditUserNo.Text = license.NoOfUsers
        TextEditDeviceNO.Text = license.NoOfDevices

    End Sub


    Private Sub XtraCompanyInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub
    Private Function emailaddresscheck(ByVal emailaddress As String) As Boolean

        Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As Match = Regex.Match(emailaddress, pattern)
        If emailAddressMatch.Success Then
            emailaddresscheck = True
        Else
            emailaddresscheck = False
        End If

    End Function

    ''' <summary>
    ''' When both TrialPerioad and TrialExpired are True, closing ends the whole application;
    ''' otherwise only this form closes.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonClose.Click
        If TrialPerioad = True And TrialExpired = True Then
            Application.Exit()
        Else
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Turns a serial into a number using the digits of its first 12 characters only.
    ''' </summary>
    Private Shared Function Num(ByVal value As String) As Double
        Dim result As Double
        Try
            Const nMax As Integer = 12

            If value.Length > nMax Then
                value = value.Substring(0, nMax)
            End If

            Dim numStr As String = String.Empty
            ' Every run of digits is concatenated, so "AB12-34C5" gives "12345" and the result is
            ' 12345.
            Dim m As System.Text.RegularExpressions.MatchCollection = System.Text.RegularExpressions.Regex.Matches(value, "\d+")

            For Each i As System.Text.RegularExpressions.Match In m
                numStr += i.ToString()
            Next

            result = Convert.ToDouble(numStr)

        Catch
            result = 0
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Registers the company details with the license server and, on a "true" reply, puts a derived
    ''' key into TextEditLicense.
    ''' </summary>
    Function VerifyOL() As Boolean
        Dim ol As New infolicense
        ol.MAC = license.HDDSerialNo
        ol.ComName = TextEditCompanyName.Text.Trim
        ' Line breaks and commas in the address become spaces because the URL below joins its
        ' fields with commas. The other fields are passed unchanged.
        ol.ComAdd = MemoEditAddress.Text.Trim.Replace(vbCrLf, " ").Replace(",", " ")
        ol.ComContact = TextEditContact.Text.Trim
        ol.ComEmailPublic = TextEditEmail.Text.Trim
        ol.AppName = "dralaVia"
        ol.NoOfTime = "1"
        ol.LastModifiedBy = "admin"
        ol.City = TextEditCity.Text.Trim
        ol.State = TextEditState.Text.Trim
        ol.Pincode = TextEditPincode.Text.Trim
        ol.NoOfUsers = TextEditUserNo.Text.Trim
        ol.NoOfDevices = TextEditDeviceNO.Text.Trim


        Try
            Dim result As String
            Dim filename As String
            Dim wcTest As New WebClient
            ' The host comes from My.Settings.LicenceServer. Thirteen fields follow
            ' SetLicenseInfo/, separated by commas, in a fixed order that the server side reads by
            ' position.
            Dim MyURL As String = ("http://" & My.Settings.LicenceServer & "/Service1.svc/SetLicenseInfo/" & _
                                   ol.MAC & "," & ol.ComName & "," & ol.ComAdd & "," & ol.ComContact & "," & ol.ComEmailPublic & "," & ol.AppName & "," & _
                                   ol.NoOfTime & "," & ol.LastModifiedBy & "," & ol.City & "," & ol.State & "," & ol.Pincode & "," & _
                                   ol.NoOfUsers & "," & ol.NoOfDevices)

            filename = String.Format(MyURL)
            ' Any download failure, including having no connection, jumps to Catch.
            Dim downBytes As Byte() = wcTest.DownloadData(filename)
            ' here we get the downloaded htmlpage as memorystream

            Dim ms As Stream = New MemoryStream(downBytes)

            result = System.Text.Encoding.UTF8.GetString(downBytes)

            Dim ver As New VersionInfo()
            ' The reply must be a JSON object carrying SetLicenseInfoResult. If that value is
            ' missing, GetKey is Nothing, and the Trim below throws into Catch.
            ver = JsonConvert.DeserializeObject(Of VersionInfo)(result)
            Dim GetKey As String = (ver.SetLicenseInfoResult)
            ' Any reply other than "true" (trimmed, any case) is shown as the server's message.
            ' The function still returns True, so the save handler carries on with whatever key is
            ' already in the box.
            If GetKey.Trim.ToLower <> "true" Then
                XtraMessageBox.Show(ulf, "<size=10>" & GetKey & "</size>", "<size=9>dralaVia</size>")
                Cursor = Cursors.Default
                Return True
            End If
            If GetKey.Trim.ToLower = "true" Then
                Dim PriKey As Double
                Dim MyKey As Double
                Dim KeyStr As String
                ' Uses the same arithmetic as the save handler, but with this class's Num applied
                ' to TextEditUserKey. The "N" and "O" suffixes are one of the four combinations
                ' that handler accepts.
                PriKey = Num(TextEditUserKey.Text.ToString.Trim)
                MyKey = CType(PriKey * 9999 + CType("1234567890", Double) * 12345, Double)
                KeyStr = System.Text.RegularExpressions.Regex.Replace(MyKey.ToString(), ".{5}", "$0-").TrimEnd(CType("-", Char))
                Dim hddserarray() As String
                hddserarray = Split(KeyStr, "-")
                ' With c = 12345 this again yields "15240P-86403N-9705O".
                KeyStr = hddserarray(0) & "P-" & hddserarray(1) & "N-" & hddserarray(2) & "O"
                TextEditLicense.Text = KeyStr
                Return True
            End If

        Catch ex As Exception
            ' Reached on any failure of the request, the parsing or the key derivation.
            XtraMessageBox.Show(ulf, "<size=10>Please make sure that you are connected to Internet, Try Offline Mode.</size>", "<size=9>dralaVia</size>")
            Cursor = Cursors.Default
            ' On the device path this reveals PanelControl1 and the license box so a key can be
            ' typed in. Exit Function then returns the Boolean default, False, just as the later
            ' Return does.
            If CallCompInfoFromDevice = True Then
                PanelControl1.Visible = True
                TextEditLicense.Visible = True
                Exit Function
            End If
            Return False
        End Try
        Dim MailServer As String = "smtp.mail.example"
        Dim FromEmail As String = "noreply@mail.example"
        Dim ToEmail As String = "IMAP"
        Dim LoginId As String = "noreply@mail.example"
        Dim LoginPwd As String = "SMTP_PASSWORD"
        Dim chkEnableSSL As Boolean = False
        Dim Port As String = "25"
        Dim SenderName As String = "dralaVia"
        Dim CCEmail As String = "noreply@mail.example"
        Dim SmtpServer As New SmtpClient()
        Dim mail As New MailMessage()
        SmtpServer.UseDefaultCredentials = False
        SmtpServer.Credentials = New Net.NetworkCredential(FromEmail, LoginPwd)
        SmtpServer.Port = Convert.ToInt16(Port)
        SmtpServer.EnableSsl = chkEnableSSL

        SmtpServer.Host = MailServer
        mail = New MailMessage()
        mail.From = New MailAddress(FromEmail)

        Try

            mail.To.Add("licensing@mail.example,helpdesk@mail.example")

            If CCEmail.Trim <> "" Then
                mail.Bcc.Add(CCEmail)
            End If
            mail.IsBodyHtml = True
            mail.IsBodyHtml = True
            mail.Subject = "dralaVia License Activation Request"
            mail.Body = ("Please find the below informtion for License Activation" & vbCrLf & _
                         "<table border=1><tr><td>Customer Name: </td><td>" & TextEditCompanyName.Text.Trim & "</td></tr>" & vbCrLf & _
                         "<tr><td>Address: </td><td>" & MemoEditAddress.Text.Trim & "</td></tr>" & vbCrLf & _
                         "<tr><td>Contact No: </td><td>" & TextEditContact.Text.Trim & "</td></tr>" & vbCrLf & _
                         "<tr><td>Email Id: </td><td>" & TextEditEmail.Text.Trim & "</td></tr>" & vbCrLf & _
                         "<tr><td>User Key: </td><td>" & TextEditUserKey.Text.Trim & "</td></tr>" & vbCrLf & _
                         "<tr><td>No of Users: </td><td>" & TextEditUserNo.Text.Trim & "</td></tr>" & vbCrLf & _
                         "<tr><td>No of Device: </td><td>" & TextEditDeviceNO.Text.Trim & "</td></tr></table>")

            SmtpServer.Send(mail)
        Catch ex As Exception
        End Try
        Cursor = Cursors.Default


    End Function

    ''' <summary>
    ''' Writes an offline activation request file and lets the user save a copy of it. Any exception
    ''' along the way is shown as a message.
    ''' </summary>
    Private Sub SimpleButtonDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDownload.Click
        Try
            If TextEditCompanyName.Text.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Company Name cannot be empty</size>", "<size=9>Error</size>")
                TextEditCompanyName.Select()
                Exit Sub
            End If
            If MemoEditAddress.Text.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Company Address cannot be empty</size>", "<size=9>Error</size>")
                MemoEditAddress.Select()
                Exit Sub
            End If
            If TextEditCity.Text.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>City cannot be empty</size>", "<size=9>Error</size>")
                TextEditCity.Select()
                Exit Sub
            End If
            If TextEditState.Text.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>State cannot be empty</size>", "<size=9>Error</size>")
                TextEditState.Select()
                Exit Sub
            End If
            If TextEditPincode.Text.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Pincode cannot be empty</size>", "<size=9>Error</size>")
                TextEditPincode.Select()
                Exit Sub
            End If
            If TextEditContact.Text.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Company Contact cannot be empty</size>", "<size=9>Error</size>")
                TextEditContact.Select()
                Exit Sub
            End If
            If TextEditEmail.Text.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Company Email cannot be empty</size>", "<size=9>Error</size>")
                TextEditEmail.Select()
                Exit Sub
            End If
            If emailaddresscheck(TextEditEmail.Text.Trim) = False Then
                XtraMessageBox.Show(ulf, "<size=10>Invalid Email </size>", "<size=9>Error</size>")
                TextEditEmail.Select()
                Exit Sub
            End If

            ' Any earlier UserKey.lic is removed before the new one is created.
            If IO.File.Exists("UserKey.lic") = True Then
                My.Computer.FileSystem.DeleteFile("UserKey.lic")
            End If

            ' Layout: seven plain lines (name, address, city, state, pincode, contact, email),
            ' then the encrypted serial at index 7 and the encrypted install date at 8. The
            ' encrypted user count follows at 9 and the encrypted device count at 10, with no
            ' trailing newline. SimpleButtonUpload_Click reads this same layout plus a key at
            ' index 11.
            Dim DESFile As New System.IO.FileStream("UserKey.lic", IO.FileMode.Create, IO.FileAccess.Write)

            Dim DesWrite As New IO.StreamWriter(DESFile)
            Dim line As String = ""
            DesWrite.WriteLine(TextEditCompanyName.Text.Trim)
            ' CRLF pairs in the address become spaces so it stays on one line and the later line
            ' indexes remain fixed.
            DesWrite.WriteLine(MemoEditAddress.Text.Trim.Replace(vbCrLf, " "))
            DesWrite.WriteLine(TextEditCity.Text.Trim)
            DesWrite.WriteLine(TextEditState.Text.Trim)
            DesWrite.WriteLine(TextEditPincode.Text.Trim)
            DesWrite.WriteLine(TextEditContact.Text.Trim)
            DesWrite.WriteLine(TextEditEmail.Text.Trim)
            Dim NoOfUsers As String = TextEditUserNo.Text.Trim
            Dim NoOfDevice As String = TextEditDeviceNO.Text.Trim

            DesWrite.WriteLine(EncyDcry.Encrypt(license.HDDSerialNo, True))
            DesWrite.WriteLine(EncyDcry.Encrypt(license.InstallDate.ToString("yyyy-MM-dd HH:mm:ss"), True))
            DesWrite.WriteLine(EncyDcry.Encrypt(NoOfUsers, True))
            DesWrite.Write(EncyDcry.Encrypt(NoOfDevice, True))

            DesWrite.Flush()
            DesWrite.Close()
            DESFile.Close()

            Dim wcTest As New WebClient
            Dim saveDialog As New SaveFileDialog
            saveDialog.FileName = "UserKey.lic"
            saveDialog.ShowDialog()

            ' WebClient resolves the relative name against the working directory and copies that
            ' file to the path picked in the dialog.
            wcTest.DownloadFile("UserKey.lic", saveDialog.FileName)
            Try
                ' The temporary file is then deleted, and a failure to delete it is ignored.
                My.Computer.FileSystem.DeleteFile("UserKey.lic")
            Catch ex As Exception

            End Try

        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.Trim & "</size>", "<size=9>dralaVia</size>")
        End Try

    End Sub

    ''' <summary>
    ''' Cancelling the picker leaves FileName empty, which clears the box, so the upload button
    ''' shows its prompt.
    ''' </summary>
    Private Sub TextEdit1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEditUpload.Click
        Dim FD As New OpenFileDialog
        FD.Filter = "Office Files|*.lic;"
        FD.ShowDialog()
        TextEditUpload.Text = FD.FileName
    End Sub

    Private Sub SimpleButtonUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonUpload.Click
        If TextEditUpload.Text.Trim <> "" Then

            Dim wcTest As New WebClient
            ' Copies the chosen file into ActivationKey.lic in the working directory before
            ' reading it.
            wcTest.DownloadFile(TextEditUpload.Text, "ActivationKey.lic")

            Dim lines() As String
            Dim FT As New FileStream("ActivationKey.lic", FileMode.Open, FileAccess.Read)
            Dim SRead As StreamReader = New StreamReader(FT)
            Dim mylist As New List(Of String)
            ' Peek returns -1 only at end of stream, so every line is collected, including the
            ' last one without a newline.
            While SRead.Peek <> -1
                mylist.Add(SRead.ReadLine())
            End While
            SRead.Close()
            FT.Close()
            lines = mylist.ToArray
            ' Fewer than 12 lines are rejected, because indexes 0 to 11 are read below.
            If lines.Length < 12 Then
                XtraMessageBox.Show(ulf, "<size=10>Incorrect file</size>", "<size=9>dralaVia</size>")
                TextEditUpload.Select()
                Exit Sub

            End If

            If EncyDcry.Decrypt(lines(7), True) <> license.HDDSerialNo Then
                XtraMessageBox.Show(ulf, "<size=10>Incorrect User Key</size>", "<size=9>dralaVia</size>")
                TextEditUpload.Select()
                Exit Sub
            End If

            TextEditCompanyName.Text = lines(0).Trim
            MemoEditAddress.Text = lines(1).Trim
            TextEditCity.Text = lines(2).Trim
            TextEditState.Text = lines(3).Trim
            TextEditPincode.Text = lines(4).Trim
            TextEditContact.Text = lines(5).Trim
            TextEditEmail.Text = lines(6).Trim
            ' The key is taken as is, and the save handler later checks it against the derived
            ' groups.
            TextEditLicense.Text = lines(11)
            TextEditUserNo.Text = EncyDcry.Decrypt(lines(9), True)
            TextEditDeviceNO.Text = EncyDcry.Decrypt(lines(10), True)
            ' The expected counts now come from the file. A non-empty TextEditUpload also makes
            ' save skip VerifyOL.
            tmpDeviceCount = TextEditDeviceNO.Text
            TmpUserCount = TextEditUserNo.Text

        Else

            XtraMessageBox.Show(ulf, "<size=10>Please Select The file</size>", "<size=9>dralaVia</size>")
            TextEditUpload.Select()
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Runs the same field checks as save, then VerifyOL, which shows its own messages and may fill
    ''' the license box. Nothing else follows either way.
    ''' </summary>
    Private Sub SimpleButtonVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonVerify.Click
        If TextEditCompanyName.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Company Name cannot be empty</size>", "<size=9>Error</size>")
            TextEditCompanyName.Select()
            Exit Sub
        End If
        If MemoEditAddress.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Company Address cannot be empty</size>", "<size=9>Error</size>")
            MemoEditAddress.Select()
            Exit Sub
        End If
        If TextEditCity.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>City cannot be empty</size>", "<size=9>Error</size>")
            TextEditCity.Select()
            Exit Sub
        End If
        If TextEditState.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>State cannot be empty</size>", "<size=9>Error</size>")
            TextEditState.Select()
            Exit Sub
        End If
        If TextEditPincode.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Pincode cannot be empty</size>", "<size=9>Error</size>")
            TextEditPincode.Select()
            Exit Sub
        End If
        If TextEditContact.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Company Contact cannot be empty</size>", "<size=9>Error</size>")
            TextEditContact.Select()
            Exit Sub
        End If
        If TextEditEmail.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Company Email cannot be empty</size>", "<size=9>Error</size>")
            TextEditEmail.Select()
            Exit Sub
        End If
        If emailaddresscheck(TextEditEmail.Text.Trim) = False Then
            XtraMessageBox.Show(ulf, "<size=10>Invalid Email </size>", "<size=9>Error</size>")
            TextEditEmail.Select()
            Exit Sub
        End If
        If VerifyOL() = True Then
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Opens the address through the shell with the "open" verb, so the default handler starts. Any
    ''' failure is shown as a message.
    ''' </summary>
    Private Sub HyperlinkLabelControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HyperlinkLabelControl1.Click
        Dim myProcess As New Process
        myProcess.StartInfo.FileName = "http://crm.example/"
        myProcess.StartInfo.Verb = "open"
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        Try
            myProcess.Start()
        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.ToString & "</size>", "<size=9>Error</size>")
        End Try
    End Sub
    ''' <summary>
    ''' Payload assembled by VerifyOL. The fields have no As clause, so they are Object, and they
    ''' are only concatenated into the request URL.
    ''' </summary>
    Public Class infolicense
        Public MAC
        Public ComName
        Public ComAdd
        Public ComContact
        Public ComEmailPublic
        Public AppName
        Public NoOfTime
        Public LastModifiedBy
        Public City
        Public State
        Public Pincode
        Public NoOfUsers
        Public NoOfDevices
    End Class

    ''' <summary>
    ''' Shape of the JSON reply from SetLicenseInfo; only this result string is read.
    ''' </summary>
    Public Class VersionInfo
        Public Property SetLicenseInfoResult As String
    End Class
End Class
