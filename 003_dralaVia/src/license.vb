Imports System.IO
Imports System.Management
Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Holds the licence state as shared fields and fills them from License.lic, which is written one
''' value per line: encrypted serial, encrypted install date, encrypted user count, encrypted device
''' count, then an optional plain key and an optional comma-joined list of encrypted MAC addresses.
''' checkLicenseFile creates or repairs that file against the dralaViaSystemInfo table, and
''' getLicenseInfo only reads it.
''' </summary>
Public Class license

    Public Shared HDDSerialNo As String
    ''' <summary>
    ''' Starts as an empty array so callers can loop over it before any licence with a device list
    ''' has been read; once filled it holds decrypted, de-duplicated MAC addresses.
    ''' </summary>
    Public Shared DeviceSerialNo() As String = {}
    Public Shared InstallDate As DateTime
    Public Shared NoOfUsers As Double
    Public Shared NoOfDevices As Double
    Public Shared InstalledCompName As String = ""
    ''' <summary>
    ''' True when the file has no licence key line or that line is empty; TrialExpired is computed
    ''' from it.
    ''' </summary>
    Public Shared TrialPerioad As Boolean
    Public Shared TrialExpired As Boolean
    Public Shared LicenseKey As String
    ''' <summary>
    ''' Reads the first physical media serial number through WMI and stores it in HDDSerialNo; if no
    ''' instance has a non-empty serial, or the query throws, the fixed value "123" is used instead,
    ''' so HDDSerialNo is set whenever this returns True.
    ''' </summary>
    Public Shared Function GetHddSerialNo() As Boolean

        Dim mc As ManagementClass
        Dim mn As ManagementObjectCollection
        Dim mo As ManagementObject
        Try
            mc = New ManagementClass("Win32_PhysicalMedia")
            mn = mc.GetInstances()
            For Each mo In mn
                Dim moPDC As PropertyDataCollection = mo.Properties
                ' Stops at the first media entry with a non-blank serial, so on machines with
                ' several disks the enumeration order decides which one is used.
                HDDSerialNo = Convert.ToString(moPDC("SerialNumber").Value).ToString().Trim()
                If HDDSerialNo <> "" Then Return True
            Next
            If HDDSerialNo.Trim() = "" Then
                HDDSerialNo = "123"
                Return True
            End If
            Return False
        Catch ex As Exception
            HDDSerialNo = "123"
            Return True
        End Try

    End Function

    ''' <summary>
    ''' Makes License.lic agree with the database and loads the shared fields. With no file, it
    ''' either builds a new licence from hardware and install data and saves it to the table, or
    ''' rewrites the file from an existing table row. With a file, it checks the stored key against
    ''' the current machine serial before reading the counts and trial state.
    ''' </summary>
    Public Shared Sub checkLicenseFile()
        Dim serial As Boolean
        ' The serial is read first because both the key generation and the key check below derive
        ' the expected key from the current hardware serial, not from the one stored in the file.
        serial = GetHddSerialNo()
        Dim dtp As DateTime

        If Not File.Exists("License.lic") Then
            ' An empty file is created at once, so a failure further down still leaves the file
            ' present and the next call takes the "file exists" branch.
            Dim fse As FileStream = File.Create("License.lic")
            fse.Dispose()

            Dim sql1 As String = "select * from dralaViaSystemInfo"
            Dim DA1 As SqlDataAdapter
            Dim dad As OleDbDataAdapter
            Dim DS1 As New DataSet
            ' This pattern repeats throughout: servername "Access" sends the query through OleDb
            ' on con1; any other value sends it through SqlClient on con.
            If Common.servername = "Access" Then
                dad = New OleDbDataAdapter(sql1, Common.con1)
                dad.Fill(DS1)
            Else
                DA1 = New SqlDataAdapter(sql1, Common.con)
                DA1.Fill(DS1)
            End If
            ' An empty table means a first install, so a new licence is built; otherwise the else
            ' branch copies the saved row back into the file.
            If DS1.Tables(0).Rows.Count = 0 Then
                Dim ser As Boolean
                ser = GetHddSerialNo()
                If ser = True Then
                    Dim fs As FileStream = New FileStream("License.lic", FileMode.Create, FileAccess.Write)
                    Dim sw As StreamWriter = New StreamWriter(fs)
                    Dim writestr As String = ""
                    writestr = EncyDcry.Encrypt(HDDSerialNo, True)
                    sw.WriteLine(writestr)

                    Dim DS11 = New DataSet
                    Dim sq1 As String = "select InstalledDate from InstallSystemInfo "
                    DS11 = New DataSet
                    Dim DA11 As SqlDataAdapter
                    Dim dad1 As OleDbDataAdapter
                    If Common.servername = "Access" Then
                        dad1 = New OleDbDataAdapter(sq1, Common.con1)
                        dad1.Fill(DS11)
                    Else
                        DA11 = New SqlDataAdapter(sq1, Common.con)
                        DA11.Fill(DS11)
                    End If
                    ' Takes the first row of InstallSystemInfo, so that table must already hold at
                    ' least one row here.
                    dtp = Convert.ToDateTime(DS11.Tables(0).Rows(0).Item(0).ToString.Trim())
                    ' The date is written in a fixed sortable format; this same ciphertext goes
                    ' into the file and into the ISD column, which later lets the check compare
                    ' them directly.
                    Dim tee As String = EncyDcry.Encrypt(dtp.ToString("yyyy-MM-dd HH:mm:ss"), True)
                    sw.WriteLine(tee)

                    writestr = EncyDcry.Encrypt("500", True)
                    sw.WriteLine(writestr)

                    writestr = EncyDcry.Encrypt("100", True)
                    sw.WriteLine(writestr)

                    Dim sql As String = "insert into dralaViaSystemInfo (HSerialNo , ISD , NOU ,NOD ) values (@p0, @p1, @p2, @p3)"
                    ' This four-column insert is the default and is replaced below when a key is
                    ' generated.
                    Dim sqlValues() As String = {EncyDcry.Encrypt(HDDSerialNo, True), tee, EncyDcry.Encrypt("500", True), EncyDcry.Encrypt("100", True)}

                    dtp = Convert.ToDateTime(DS11.Tables(0).Rows(0).Item(0).ToString.Trim())
                    Dim fdate As String = dtp.ToString("yyyy-MM-dd")

                    ' yyyy-MM-dd strings compare in date order, so this is true only when the
                    ' install date is earlier than today; an install dated today falls to the else
                    ' branch and starts a trial.
                    If fdate < Now.ToString("yyyy-MM-dd") Then

                        Dim heSr As Double = Num(HDDSerialNo)
                        ' The key is a fixed affine function of the digits in the serial: the Num
                        ' result times 9999, plus a fixed constant.
                        Dim lknm As Double = (heSr * 9999) + (Convert.ToDouble(1234567890) * 12345)
                        ' Inserts a dash after every five characters and trims a trailing dash,
                        ' e.g. "123456789012345" becomes "12345-67890-12345"; g(2) exists only if
                        ' the number text has at least eleven characters.
                        Dim co As String = Regex.Replace(lknm.ToString(), ".{5}", "$0-").TrimEnd(New Char() {"-"c})
                        Dim g() As String = co.Split(New Char() {"-"c})
                        Dim tty As String = g(0) & "P" & "-" & g(1) & "Y" & "-" & g(2) & "E"
                        ' Each of the three groups gets a letter suffix; this key uses N and O,
                        ' which getLicenseInfo reads as no full payroll and no compliance.
                        Dim qq1 As String = g(0) & "P" & "-" & g(1) & "N" & "-" & g(2) & "O"
                        sw.WriteLine(qq1)

                        Dim sq As String = "select MAC_ADDRESS from tblmachine where MAC_ADDRESS<>''"
                        Dim DS2 As New DataSet
                        Dim DA2 As SqlDataAdapter
                        Dim dad2 As OleDbDataAdapter
                        If Common.servername = "Access" Then
                            dad2 = New OleDbDataAdapter(sq, Common.con1)
                            dad2.Fill(DS2)
                        Else
                            DA2 = New SqlDataAdapter(sq, Common.con)
                            DA2.Fill(DS2)
                        End If

                        Dim dtlog As String = ""
                        Dim finalDvcStr As String = ""
                        For i As Integer = 0 To DS2.Tables(0).Rows.Count - 1
                            ' Blank MAC addresses are skipped, so the joined list has no empty
                            ' entries; the leading comma left by the loop is trimmed below.
                            If (DS2.Tables(0).Rows(i).Item(0).ToString.Trim() <> "") Then
                                finalDvcStr = finalDvcStr & "," & EncyDcry.Encrypt(DS2.Tables(0).Rows(i).Item(0).ToString.Trim(), True)
                            End If
                        Next i

                        finalDvcStr = finalDvcStr.TrimStart(New Char() {","c})
                        ' Write rather than WriteLine is used, so the device list is the last line
                        ' and has no line break after it.
                        sw.Write(finalDvcStr)
                        TrialPerioad = False
                        sql = "insert into dralaViaSystemInfo (HSerialNo,ISD,NOU,NOD,Lic,DSerialNo) values (@p0, @p1, @p2, @p3, @p4, @p5)"
                        ' The row stores the same key and device list as the file, so the "file
                        ' exists" branch can later detect a changed device list.
                        sqlValues = New String() {EncyDcry.Encrypt(HDDSerialNo, True), tee, EncyDcry.Encrypt("40000", True), EncyDcry.Encrypt("100", True), qq1, finalDvcStr}
                    Else
                        dtp = Convert.ToDateTime(DS11.Tables(0).Rows(0).Item(0).ToString.Trim())
                        Dim fdate23 As String = dtp.ToString("yyyy-MM-dd")

                        If fdate23 = Now.ToString("yyyy-MM-dd") Then
                            TrialPerioad = True
                        End If

                    End If
                    ' The file is flushed and closed before the insert, so a database error cannot
                    ' leave buffered licence lines unwritten.
                    sw.Flush()
                    sw.Close()
                    fs.Close()
                    If Common.servername = "Access" Then 'Access
                        If Common.con1.State <> ConnectionState.Open Then Common.con1.Open()
                        Dim cad1 As New OleDbCommand(sql, Common.con1)
                        ' Parameters are added in @p0..@pN order; OleDb binds by position rather
                        ' than by name, so this order must match the VALUES list.
                        For p As Integer = 0 To sqlValues.Length - 1
                            cad1.Parameters.AddWithValue("@p" & p, sqlValues(p))
                        Next p
                        cad1.ExecuteNonQuery()
                        If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
                    Else
                        If Common.con.State <> ConnectionState.Open Then Common.con.Open()
                        Dim cad As New SqlCommand(sql, Common.con)
                        For p As Integer = 0 To sqlValues.Length - 1
                            cad.Parameters.AddWithValue("@p" & p, sqlValues(p))
                        Next p
                        cad.ExecuteNonQuery()
                        If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
                    End If
                End If
            Else

                'dralaViaSystemInfo
                Dim fs As FileStream = New FileStream("License.lic", FileMode.Create, FileAccess.Write)
                ' Rebuilds the file from the saved row: columns 0 to 3 are taken to be the serial,
                ' install date, user count and device count in the file's line order.
                Dim sw As StreamWriter = New StreamWriter(fs)
                sw.WriteLine(DS1.Tables(0).Rows(0).Item(0).ToString.Trim())
                sw.WriteLine(DS1.Tables(0).Rows(0).Item(1).ToString.Trim())
                sw.WriteLine(DS1.Tables(0).Rows(0).Item(2).ToString.Trim())
                sw.WriteLine(DS1.Tables(0).Rows(0).Item(3).ToString.Trim())

                If DS1.Tables(0).Rows(0).Item(4).ToString.Trim() <> "" Then
                    sw.WriteLine(DS1.Tables(0).Rows(0).Item(4).ToString.Trim())
                    If DS1.Tables(0).Rows(0).Item(5).ToString.Trim() <> "" Then
                        sw.Write(DS1.Tables(0).Rows(0).Item(5).ToString.Trim())
                    End If
                End If
                sw.Flush()
                sw.Close()
                fs.Close()
            End If

        Else
            Dim DS2 As New DataSet
            Dim sql As String = "select * from dralaViaSystemInfo"
            Dim DA2 As SqlDataAdapter
            Dim dad2 As OleDbDataAdapter
            If Common.servername = "Access" Then
                dad2 = New OleDbDataAdapter(sql, Common.con1)
                dad2.Fill(DS2)
            Else
                DA2 = New SqlDataAdapter(sql, Common.con)
                DA2.Fill(DS2)
            End If

            If DS2.Tables(0).Rows.Count > 0 Then
                '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<< get lic info
                Dim fsn As FileStream = New FileStream("License.lic", FileMode.Open, FileAccess.Read)
                Dim lin As StreamReader = New StreamReader(fsn)
                Dim lines() As String
                Dim temp As List(Of String) = New List(Of String)()
                Do While lin.Peek <> -1
                    temp.Add(lin.ReadLine())
                Loop
                lin.Close()
                fsn.Close()
                lines = temp.ToArray()
                ' The stored ciphertext strings are compared as they are, without decrypting; the
                ' key check runs only when the file's serial and install-date lines equal the
                ' table's first row.
                If lines(0) = DS2.Tables(0).Rows(0).Item(0).ToString.Trim And lines(1) = DS2.Tables(0).Rows(0).Item(1).ToString.Trim Then
                    If lines.Length > 4 Then
                        If lines(4).Trim <> "" Then
                            Dim lick As Boolean = False
                            ' The expected key groups are derived from the current hardware serial
                            ' in the same way as at creation, so a key from another machine's
                            ' serial does not match.
                            Dim heSr As Double = Num(HDDSerialNo)
                            Dim lknm As Double = (heSr * 9999) + (Convert.ToDouble(1234567890) * 12345)
                            Dim co As String = Regex.Replace(lknm.ToString(), ".{5}", "$0-").TrimEnd(New Char() {"-"c})
                            Dim chh() As String = co.Split(New Char() {"-"c})
                            Dim cyf As String = chh(0) & "P" & "-" & chh(1) & "Y" & "-" & chh(2) & "E"
                            Dim fgf As String = chh(0) & "P" & "-" & chh(1) & "N" & "-" & chh(2) & "O"
                            Dim licere() As String = lines(4).Trim.Split(New Char() {"-"c})

                            If lines(4).Trim <> "" Then
                                ' Only the first group must match exactly with suffix P; the
                                ' second and third groups may end in Y or N and C or O, which
                                ' gives four accepted combinations.
                                If licere(0) = chh(0) & "P" Then
                                    If licere(1) = chh(1) & "Y" And licere(2) = chh(2) & "C" Then
                                        lick = True
                                    ElseIf licere(1) = chh(1) & "Y" And licere(2) = chh(2) & "O" Then
                                        lick = True
                                    ElseIf licere(1) = chh(1) & "N" And licere(2) = chh(2) & "C" Then
                                        lick = True
                                    ElseIf licere(1) = chh(1) & "N" And licere(2) = chh(2) & "O" Then
                                        lick = True
                                    Else
                                        ' On an unknown suffix combination the application is
                                        ' closed only when ApplicationType is "S"; for other types
                                        ' lick stays False.
                                        If Common.ApplicationType = "S" Then
                                            DevExpress.XtraEditors.XtraMessageBox.Show(XtraMasterTest.ulf, "<size=10>Incorrect License, Application will Close Now.</size>", "<size=9>Error</size>")
                                            Application.Exit()
                                        End If
                                    End If

                                Else
                                    lick = False
                                    If Common.ApplicationType = "C" Then
                                        DevExpress.XtraEditors.XtraMessageBox.Show(XtraMasterTest.ulf, "<size=10>Incorrect License, Application will Close Now.</size>", "<size=9>Error</size>")
                                        Application.Exit()
                                    End If
                                End If
                            End If
                            If lick = True Then
                                If lines.Length > 5 Then
                                    ' When the key is valid and the file's device list differs
                                    ' from column 5, the database is updated from the file; the
                                    ' UPDATE has no WHERE clause, so it rewrites every row.
                                    If lines(5).Trim <> DS2.Tables(0).Rows(0).Item(5).ToString.Trim Then
                                        sql = "update dralaViaSystemInfo set DSerialNo=@p0, Lic=@p1"
                                        If Common.servername = "Access" Then 'Access
                                            If Common.con1.State <> ConnectionState.Open Then Common.con1.Open()
                                            Dim cad1 As New OleDbCommand(sql, Common.con1)
                                            cad1.Parameters.AddWithValue("@p0", lines(5))
                                            cad1.Parameters.AddWithValue("@p1", lines(4).Trim)
                                            cad1.ExecuteNonQuery()
                                            If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
                                        Else
                                            If Common.con.State <> ConnectionState.Open Then Common.con.Open()
                                            Dim cad As New SqlCommand(sql, Common.con)
                                            cad.Parameters.AddWithValue("@p0", lines(5))
                                            cad.Parameters.AddWithValue("@p1", lines(4).Trim)
                                            cad.ExecuteNonQuery()
                                            If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
                                        End If
                                    End If
                                End If

                            Else
                                If Common.ApplicationType = "S" Then
                                    DevExpress.XtraEditors.XtraMessageBox.Show(XtraMasterTest.ulf, "<size=10>Incorrect License, Application will Close Now.</size>", "<size=9>Error</size>")
                                    Application.Exit()
                                End If
                            End If
                        End If

                    End If

                End If

                ' The counts are decrypted strings assigned to Double through implicit conversion,
                ' so text that is not numeric makes these lines throw.
                InstallDate = Convert.ToDateTime(EncyDcry.Decrypt(lines(1), True))
                NoOfUsers = EncyDcry.Decrypt(lines(2), True)
                NoOfDevices = EncyDcry.Decrypt(lines(3), True)
                ' Fewer than five lines, or an empty fifth line, means a trial; any non-empty key
                ' ends the trial here whatever its validity check found above.
                If lines.Length <= 4 Then
                    TrialPerioad = True
                    LicenseKey = ""
                Else
                    TrialPerioad = False
                    LicenseKey = lines(4)
                    If LicenseKey = "" Then
                        TrialPerioad = True
                        LicenseKey = ""
                    End If

                    ' Devices are read only when the file has exactly six lines; they are
                    ' decrypted one by one and duplicates are dropped with Distinct.
                    If lines.Length = 6 Then
                        Dim allDvcs() As String = lines(5).Split(New Char() {","c})

                        Dim tempStr As List(Of String) = New List(Of String)()
                        For j As Integer = 0 To allDvcs.Length - 1
                            tempStr.Add(EncyDcry.Decrypt(allDvcs(j), True))
                        Next j
                        DeviceSerialNo = tempStr.Distinct.ToArray()
                    End If

                End If

                If TrialPerioad = True Then
                    Dim tdate As String = InstallDate.ToString("yyyy-MM-dd")
                    ' The trial expires once the install date is strictly earlier than today minus
                    ' 30 days, so an install exactly 30 days ago is still in trial and one 31 days
                    ' ago is expired.
                    If tdate < Now.AddDays(-30).ToString("yyyy-MM-dd") Then
                        TrialExpired = True
                    Else
                        TrialExpired = False
                    End If
                Else
                    TrialExpired = False
                End If

            End If

        End If


    End Sub
    ''' <summary>
    ''' Keeps only the first 12 characters, then joins every digit run in them, e.g.
    ''' "AB12CD345EFG6789" gives "AB12CD345EFG", then "12345", then 12345; a value with no digits
    ''' makes the conversion throw, and 0 is returned.
    ''' </summary>
    Public Shared Function Num(ByVal value As String) As Double
        Try
            If value.Length > 12 Then
                value = value.Substring(0, 12)
            End If
            Dim str As String = String.Empty
            For Each item As Match In Regex.Matches(value, "\d+")
                str += item.ToString()
            Next
            Return Convert.ToDouble(str)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Loads the shared fields from an existing License.lic without using the database and sets
    ''' Common.IsFullPayroll and Common.IsComplianceFromLic from the key suffixes; the file must
    ''' exist and have at least four lines.
    ''' </summary>
    Public Shared Sub getLicenseInfo()


        Dim fs As FileStream = New FileStream("License.lic", FileMode.Open, FileAccess.Read)
        Dim sr As StreamReader = New StreamReader(fs)
        Dim lines() As String
        Dim temp As List(Of String) = New List(Of String)()
        Do While sr.Peek <> -1
            temp.Add(sr.ReadLine())
        Loop

        sr.Close()
        fs.Close()
        lines = temp.ToArray()

        ' Unlike checkLicenseFile, the serial used for the key check here comes from the file
        ' itself rather than from the hardware.
        HDDSerialNo = EncyDcry.Decrypt(lines(0), True)
        InstallDate = Convert.ToDateTime(EncyDcry.Decrypt(lines(1), True))
        NoOfUsers = EncyDcry.Decrypt(lines(2), True)
        NoOfDevices = EncyDcry.Decrypt(lines(3), True)
        If lines.Length <= 4 Then
            TrialPerioad = True
            LicenseKey = ""
        Else
            TrialPerioad = False
            LicenseKey = lines(4)
            If LicenseKey = "" Then
                TrialPerioad = True
                LicenseKey = ""
            Else
                Dim heSr As Double = Num(HDDSerialNo)
                Dim lknm As Double = (heSr * 9999) + (Convert.ToDouble(1234567890) * 12345)
                Dim co As String = Regex.Replace(lknm.ToString(), ".{5}", "$0-").TrimEnd(New Char() {"-"c})

                Dim chh() As String = co.Split(New Char() {"-"c})
                Dim licere() As String = lines(4).Trim.Split(New Char() {"-"c})

                Dim cyf As String = chh(0) & "P" & "-" & chh(1) & "N" & "-" & chh(2) & "O"
                ' The second-group suffix Y or N sets IsFullPayroll, and the third-group suffix C
                ' or O sets IsComplianceFromLic; each of the four valid pairs sets both flags.
                If licere(0) = chh(0) & "P" Then
                    If licere(1) = chh(1) & "Y" And licere(2) = chh(2) & "C" Then
                        Common.IsComplianceFromLic = True
                        Common.IsFullPayroll = True
                        LicenseKey = lines(4)
                    ElseIf licere(1) = chh(1) & "Y" And licere(2) = chh(2) & "O" Then
                        Common.IsComplianceFromLic = False
                        Common.IsFullPayroll = True
                        LicenseKey = lines(4)
                    ElseIf licere(1) = chh(1) & "N" And licere(2) = chh(2) & "C" Then
                        Common.IsComplianceFromLic = True
                        Common.IsFullPayroll = False
                        LicenseKey = lines(4)
                    ElseIf licere(1) = chh(1) & "N" And licere(2) = chh(2) & "O" Then
                        Common.IsComplianceFromLic = False
                        Common.IsFullPayroll = False
                        LicenseKey = lines(4)
                    Else
                        If Common.ApplicationType = "S" Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(XtraMasterTest.ulf, "<size=10>Incorrect License, Application will Close Now.</size>", "<size=9>Error</size>")
                            Application.Exit()
                        End If
                    End If

                Else
                    ' A mismatched first group closes the application only when ApplicationType is
                    ' "S"; otherwise the flags keep whatever values they had before.
                    If Common.ApplicationType = "S" Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(XtraMasterTest.ulf, "<size=10>Incorrect License, Application will Close Now.</size>", "<size=9>Error</size>")
                        Application.Exit()
                    End If

                End If
            End If

            ' This check sits inside the key branch, so a device list is loaded only when a fifth
            ' line exists, and only when the file has exactly six lines.
            If lines.Length = 6 Then
                Dim allDvcs() As String = lines(5).Split(New Char() {","c})

                Dim tempStr As List(Of String) = New List(Of String)()
                For j As Integer = 0 To allDvcs.Length - 1
                    tempStr.Add(EncyDcry.Decrypt(allDvcs(j), True))
                Next j
                DeviceSerialNo = tempStr.Distinct.ToArray()
            End If
        End If

        ' Same expiry rule as in checkLicenseFile: trial installs dated earlier than 30 days
        ' before today are expired, and licensed installs never are.
        If TrialPerioad = True Then
            Dim tdate As String = InstallDate.ToString("yyyy-MM-dd")
            If tdate < Now.AddDays(-30).ToString("yyyy-MM-dd") Then
                TrialExpired = True
            Else
                TrialExpired = False
            End If
        Else
            TrialExpired = False
        End If

    End Sub


End Class
