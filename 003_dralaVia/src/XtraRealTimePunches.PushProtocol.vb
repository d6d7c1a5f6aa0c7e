Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Threading

Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub saveoplog(oplog As String)
        If oplog.IndexOf("PLOG", 1) > 0 Then 'eg: OPLOG 31	326	0	0	0	0

            Dim operation As String = oplog.Substring(0, oplog.IndexOf(vbTab, 1))
            Dim devicetype As String = operation.Substring(6)
            Dim fromuser As String = oplog.Substring(oplog.IndexOf(vbTab, 1) + 1) : Dim opuser As String = fromuser.Substring(0, fromuser.IndexOf(vbTab, 1))
            Dim touser As String = fromuser.Substring(fromuser.IndexOf(vbTab, 1) + 1) : Dim touserid As String = touser.Substring(0, touser.IndexOf(vbTab, 1))
            Dim time As String = touser.Substring(touser.IndexOf(vbTab, 1) + 1) : Dim timevalue As String = time.Substring(0, time.IndexOf(vbTab, 1))
            Dim v1 As String = time.Substring(time.IndexOf(vbTab, 1) + 1) : Dim v1value As String = v1.Substring(0, v1.IndexOf(vbTab, 1))
            Dim v2 As String = v1.Substring(v1.IndexOf(vbTab, 1) + 1) : Dim v2value As String = v2.Substring(0, v2.IndexOf(vbTab, 1))
            Dim v3 As String = v2.Substring(v2.IndexOf(vbTab, 1) + 1) : Dim oplogtime As String = v3
            Dim optxt As String = ""

            Select Case devicetype.TrimEnd()
                Case "0"
                    optxt = "Power ON Device"
                Case "1"
                    optxt = "Power OFF Device"
                Case "2"
                    optxt = "Fail Verification"
                Case "3"
                    optxt = "Generate an Alarm"
                Case "4"
                    optxt = "Enter Menu"
                Case "5"
                    optxt = "Modify Configuration"
                Case "6"
                    optxt = "Enroll FingerPrint"
                Case "7"
                    optxt = "Enroll Password"
                Case "8"
                    optxt = "Enroll HID Card"
                Case "9"
                    optxt = "Delete one User"
                Case "10"
                    optxt = "Delete FingerPrint"
                Case "11"
                    optxt = "Delete Password"
                Case "12"
                    optxt = "Delete RF Card"
                Case "13"
                    optxt = "Purge Data"
                Case "14"
                    optxt = "Create MF Card"
                Case "15"
                    optxt = "Enroll MF Card"
                Case "16"
                    optxt = "Register MF Card"
                Case "17"
                    optxt = "Delete MF Card"
                Case "18"
                    optxt = "Clean MF Card"
                Case "19"
                    optxt = "Copy Data to Card"
                Case "20"
                    optxt = "Copy C. D. to Device"
                Case "21"
                    optxt = "Set New Time"
                Case "22"
                    optxt = "Factory Setting"
                Case "23"
                    optxt = "Delete Att. Records"
                Case "24"
                    optxt = "Clean Admin. Privilege"
                Case "25"
                    optxt = "Modify Group Settings"
                Case "26"
                    optxt = "Modify User AC Settings"
                Case "27"
                    optxt = "Modify Time Zone"
                Case "28"
                    optxt = "Modify Unlock Settings"
                Case "29"
                    optxt = "Open Door Lock"
                Case "30"
                    optxt = "Enroll one User"
                Case "31"
                    optxt = "Modify FP Template"
                Case "32"
                    optxt = "Duress Alarm"
                Case "68"
                    optxt = "User pic"
            End Select
        End If
    End Sub

    Public Sub enfplogprocess(ByVal sBuffer As String)
        Try

            Dim cr As Integer
            Dim crt As String = ""

            cr = sBuffer.IndexOf(vbLf, 1)


            If (cr > 0) Then
                crt = sBuffer.Substring(0, cr)
            Else
                crt = sBuffer
            End If
            saveenfplog(crt)
            If cr < 0 Then Exit Sub

            Dim substr As String = sBuffer.Substring(cr + 1)
            If substr <> "" Then
                enfplogprocess(substr)
            End If
        Catch


        End Try
    End Sub

    Public Sub saveenfplog(enfplog As String)
        If enfplog.IndexOf("FP PIN", 0) >= 0 Then

            If enfplog.IndexOf("FID", 0) > 0 Then 'Add Enhancedfp 
                Dim operation As String = enfplog.Substring(0, enfplog.IndexOf(vbTab, 0)) : Dim fromuser As String = enfplog.Substring(enfplog.IndexOf(vbTab, 0) + 1) : Dim fpno As String = fromuser.Substring(0, fromuser.IndexOf(vbTab, 0)) : Dim touser As String = fromuser.Substring(fromuser.IndexOf(vbTab, 0) + 1) : Dim FID As String = touser.Substring(0, touser.IndexOf(vbTab, 0)) : Dim size As String = "" : size = FID.Substring(5) : Dim Valid As String = touser.Substring(touser.IndexOf(vbTab, 0) + 1) : Dim validflag As String = Valid.Substring(0, Valid.IndexOf(vbTab, 0)) : Dim tmp As String = Valid.Substring(Valid.IndexOf(vbTab, 0) + 1)
                Dim formate As String = tmp.Substring(0, Convert.ToInt32(size))
            End If

        End If
    End Sub

    Protected Function GetIP() As String
        Dim H As System.Net.IPHostEntry = System.Net.Dns.Resolve(System.Net.Dns.GetHostName())
        Dim Ip As System.Net.IPAddress = H.AddressList(0)
        GetIP = Ip.ToString()
    End Function

    Public Sub cdataProcess(ByVal bReceive As Byte(), ByVal connection As tcpServer.TcpServerConnection, ByVal SN As String)
        Dim strReceive As String = System.Text.Encoding.ASCII.GetString(bReceive)
        Dim ip As String = strReceive.Substring(0, 70)
        Dim transferTo_New As String = SN
        Dim sHttpVersion As String = ""
        Dim sMIMEHeader As String = "text/plain"
        Dim iTotBytes As Integer = 0
        sHttpVersion = strReceive.Substring(strReceive.IndexOf("HTTP", 1), 8)
        If strReceive.Substring(0, 3) = "GET" Then

            Dim Access_Cn As OleDb.OleDbConnection
            Dim Sql_Cn As SqlClient.SqlConnection
            If Common.servername = "Access" Then
                Access_Cn = New OleDb.OleDbConnection(Common.ConnectionString)
            Else
                Sql_Cn = New SqlClient.SqlConnection(Common.ConnectionString)
            End If

            Try
                Dim timezone As String = "" : Dim newstamp As String = ""
                Dim OpStamp As String = "" : Dim PhotoStamp As String = "1" : Dim ErrorDelay As String = "30" : Dim Delay As String = "15"
                Dim TransTimes As String = "" : Dim TransInterval As String = ""
                Dim TransFlag As String = "1111101111" : Dim Realtime As String = "" : Dim Encrypt As String = ""

                Realtime = "1" : TransTimes = "00:00;14:05" : Encrypt = "0" : timezone = "1" : TransInterval = "1"

                Realtime = "1" : TransTimes = "00:00;14:05" : Encrypt = "0" : timezone = "1" : TransInterval = "1"

                Realtime = "1" : TransTimes = "00:00;14:05" : Encrypt = "0"
                Dim tzone As String = "0" : timezone = "1" : TransInterval = "1"
                Dim dralaVia_stamp As String = "select * from ZKATTLOGStamp where SN=@SN"
                Dim ds As New DataSet
                If Common.servername = "Access" Then
                    adapA = New OleDb.OleDbDataAdapter(dralaVia_stamp, Access_Cn)
                    adapA.SelectCommand.Parameters.AddWithValue("@SN", SN)
                    adapA.Fill(ds)
                Else
                    adap = New SqlClient.SqlDataAdapter(dralaVia_stamp, Sql_Cn)
                    adap.SelectCommand.Parameters.AddWithValue("@SN", SN)
                    adap.Fill(ds)
                End If
                If ds.Tables(0).Rows.Count > 0 Then
                    newstamp = ds.Tables(0).Rows(0)("ATTLOGStamp").ToString.Trim
                Else
                    newstamp = "1"
                End If
                If newstamp.Trim = "" Then
                    newstamp = "1"
                End If

                Dim data As String = "GET OPTION FROM:" & SN & vbCrLf _
                        & "Stamp=" & newstamp & vbCrLf _
                        & "OpStamp=" & OpStamp & vbCrLf _
                        & "PhotoStamp=" & PhotoStamp & vbCrLf _
                        & "ErrorDelay=" & ErrorDelay & vbCrLf _
                        & "Delay=" & Delay & vbCrLf _
                        & "TransTimes=" & TransTimes & vbCrLf _
                        & "TransInterval=" & TransInterval & vbCrLf _
                        & "TransFlag=" & TransFlag & vbCrLf _
                        & "Realtime=" & Realtime & vbCrLf _
                        & "Encrypt=" & Encrypt & vbCrLf _
                        & "TimeZoneclock=" & timezone & vbCrLf _
                        & "TimeZone=" & tzone & vbCrLf

                Dim bSendData As Byte() = System.Text.Encoding.GetEncoding("gb2312").GetBytes(data)
                iTotBytes = bSendData.Length
                Me.SendHeader(sHttpVersion, sMIMEHeader, iTotBytes, " 200 OK", connection, transferTo_New)
                Me.SendToBrowser(bSendData, connection, transferTo_New)
                connection.Socket.Close()

            Catch ex As Exception
                connection.Socket.Close()
            End Try

        ElseIf strReceive.Substring(0, 4) = "POST" Then
            Try
                Dim bSendData As Byte() = System.Text.Encoding.GetEncoding("gb2312").GetBytes("OK")
                iTotBytes = bSendData.Length
                Me.SendHeader(sHttpVersion, sMIMEHeader, iTotBytes, " 200 OK", connection, transferTo_New)
                Me.SendToBrowser(bSendData, connection, transferTo_New)
                Dim pth As New Thread(Sub() Me.DataCheck(strReceive, transferTo_New))
                pth.Start()
            Catch ex As Exception
                Exit Sub
            End Try
        End If


    End Sub

    Private Sub DataCheck(ByVal sBuffer As String, ByVal deviceSerialNumber As String)
        If sBuffer.IndexOf("Stamp", 1) > 0 And sBuffer.IndexOf("OPERLOG", 1) < 0 And sBuffer.IndexOf("ATTLOG", 1) > 0 And sBuffer.IndexOf("OPLOG", 1) < 0 Then
            attlog(sBuffer, deviceSerialNumber)
        End If
    End Sub

    Public Sub Analysis(ByVal bReceive As Byte(), ByVal connection As tcpServer.TcpServerConnection)
        Dim strReceive As String = System.Text.Encoding.ASCII.GetString(bReceive)
        Dim PgData As String = System.Text.Encoding.Default.GetString(bReceive)

        Console.WriteLine(strReceive)

        Dim ip As String = strReceive.Substring(0, 70)
        Dim deviceSerialNumber As String = GetDeviceSerialNumber(strReceive)
        If deviceSerialNumber.Trim() = "" Or deviceSerialNumber.Trim() = "0" Then
            Exit Sub
        End If
        If strReceive.IndexOf("cdata?") > 0 Or strReceive.IndexOf("cdata.aspx?") > 0 Then

            cdataProcess(bReceive, connection, deviceSerialNumber.Trim())
        ElseIf strReceive.IndexOf("getrequest?") > 0 Or strReceive.IndexOf("getrequest.aspx?") > 0 Then
            getrequestProcess(bReceive, connection, deviceSerialNumber)
            deviceSerialNumber = ""
        ElseIf strReceive.IndexOf("devicecmd?") > 0 Then
            getrequestProcess(bReceive, connection, deviceSerialNumber)
            deviceSerialNumber = ""
        ElseIf strReceive.IndexOf("fdata?") > 0 Then
            Dim pos As Integer = 0
            For i As Integer = 0 To bReceive.Length - 1
                pos = i
                If bReceive(i) = 0 Then Exit For
            Next

            pos = pos + 1

            Me.getrequestProcess(bReceive, connection, deviceSerialNumber)
            deviceSerialNumber = ""

            Dim bImgData As Byte() = New Byte(bReceive.Length - pos - 1) {}
            Array.Copy(bReceive, pos, bImgData, 0, (bReceive.Length - pos))

            Dim path As String = System.Environment.CurrentDirectory & "\RealTimeImages"

            PathofImage = path

            path &= "\" & strImageNumber.Replace("PIN=", "")

            Dim imageFolder As String = System.IO.Path.GetFullPath(PathofImage).TrimEnd("\"c) & "\"
            Dim imageFile As String = System.IO.Path.GetFullPath(path)
            If imageFile.StartsWith(imageFolder, StringComparison.OrdinalIgnoreCase) AndAlso imageFile.Length > imageFolder.Length Then
                System.IO.File.WriteAllBytes(imageFile, bImgData)
            End If

            If PathofImage IsNot Nothing AndAlso PathofImage <> "" Then
                Try

                Catch ex As Exception
                End Try
            End If

            GC.Collect()
        End If
    End Sub

    Public Sub getnumber(ByVal sBuffer As String, ByRef numberstr As String)
        numberstr = ""
        Try
            numberstr = sBuffer.Substring(0, sBuffer.IndexOf(" "))
        Catch ex As Exception
        End Try
    End Sub

    Public Sub getrequestProcess(ByVal bReceive As Byte(), ByVal connection As tcpServer.TcpServerConnection, ByVal transferTo_New As String)
        Dim strReceive As String = System.Text.Encoding.GetEncoding("gb2312").GetString(bReceive)
        Dim sHttpVersion As String = ""
        Dim sMIMEHeader As String = "text/plain"

        Dim sContent As String = ""
        Dim iTotBytes As Integer = 0
        sHttpVersion = strReceive.Substring(strReceive.IndexOf("HTTP", 1), 8)

        Dim deviceSerialNumber As String = Nothing

        Dim tSerialNumber As String = strReceive.Substring(strReceive.IndexOf("SN=") + 3)
        deviceSerialNumber = GetDeviceSerialNumber(strReceive)
        sContent = "OK"
        If strReceive.Substring(0, 3) = "GET" AndAlso strReceive.Substring(12, 10) = "getrequest" Then
            If strReceive.IndexOf("INFO") > 0 Then
                sContent = "OK"
            ElseIf strReceive.IndexOf("options") > 0 Then
                sContent = "OK"
            ElseIf flagreboot = True Then
                sContent = "C:ID1:REBOOT" + vbLf
                flagreboot = False
            ElseIf flagshell = True Then
                sContent = "C:ID10:SHELL " + shellinput + vbLf
                flagshell = False
                shellinput = ""
            ElseIf flagcheck = True Then
                sContent = "C:20:CHECK" + vbLf
                flagcheck = False
            ElseIf flaginfo = True Then
                sContent = "C:ID30:INFO ls" + vbLf
                flaginfo = False
            ElseIf flagoption = True Then
                sContent = "C:ID40:SET OPTION " + optioninput + vbLf
                flagoption = False
                optioninput = ""
            ElseIf flagclear = True Then
                sContent = "C:ID50:" + clearinput + vbLf
                flagclear = False
            ElseIf flagupduserinfo = True Then
                sContent = "C:ID60:" + upduserinfoinput + vbLf
                flagupduserinfo = False
            ElseIf flagunlock = True Then
                sContent = "C:ID80:CHECK" + vbLf
                flagunlock = False
            ElseIf flagdeluserinfo = True Then
                sContent = "C:ID65:" + deluserinfoinput + vbLf
                flagdeluserinfo = False
            End If
        End If

        If strReceive.Substring(0, 4) = "POST" Then
            If strReceive.IndexOf("Stamp", 1) > 0 AndAlso (strReceive.IndexOf("Photo", 1) > 0 OrElse strReceive.IndexOf("ATTPHOTO", 1) > 0) AndAlso strReceive.IndexOf("OPLOG", 1) < 0 Then

            End If
        End If

        Dim bSendData As Byte() = System.Text.Encoding.GetEncoding("gb2312").GetBytes(sContent)
        iTotBytes = bSendData.Length
        Me.SendHeader(sHttpVersion, sMIMEHeader, iTotBytes, " 200 OK", connection, transferTo_New)
        Me.SendToBrowser(bSendData, connection, transferTo_New)
        connection.Socket.Close()
        sContent = ""

    End Sub

    Public Sub devicecmdProcess(ByVal bReceive As Byte())
        Dim strReceive As String = System.Text.Encoding.ASCII.GetString(bReceive)

        Select Case strReceive
            Case Else
                If strReceive.IndexOf("Return=0") > 0 Then

                End If
        End Select
    End Sub

    Public Sub SendHeader(ByVal sHttpVersion As String, ByVal sMIMEHeader As String, ByVal iTotBytes As Integer, ByVal sStatusCode As String, ByRef connection As tcpServer.TcpServerConnection, ByVal deviceSerialNumber As String)
        Dim sBuffer As String = Nothing
        If sMIMEHeader.Length = 0 Then
            sMIMEHeader = "text/html"
        End If
        sBuffer = sBuffer & sHttpVersion & sStatusCode & vbCrLf
        sBuffer = sBuffer & "Server: cx1193719-b" & vbCrLf
        sBuffer = sBuffer & "Content-Type: " & sMIMEHeader & vbCrLf
        sBuffer = sBuffer & "Accept-Ranges: bytes" & vbCrLf
        Dim maxRetryCount As Integer = 330
        Dim tzDay As String = DateTime.UtcNow.AddMinutes(maxRetryCount).DayOfWeek.ToString().Remove(3)
        Dim tzMonth As String = DateTime.UtcNow.AddMinutes(maxRetryCount).Month.ToString()
        Dim tzTime As DateTime
        Dim tzHour As String
        Dim tzMin As String
        Dim tzSec As String
        If tzMonth = "1" Then
            tzMonth = "Jan"

        End If
        If tzMonth = "2" Then
            tzMonth = "Feb"

        End If
        If tzMonth = "3" Then
            tzMonth = "Mar"

        End If
        If tzMonth = "4" Then
            tzMonth = "Apr"

        End If
        If tzMonth = "5" Then
            tzMonth = "May"

        End If
        If tzMonth = "6" Then
            tzMonth = "Jun"

        End If
        If tzMonth = "7" Then
            tzMonth = "Jul"

        End If
        If tzMonth = "8" Then
            tzMonth = "Aug"

        End If
        If tzMonth = "9" Then
            tzMonth = "Sep"

        End If
        If tzMonth = "10" Then
            tzMonth = "Oct"

        End If
        If tzMonth = "11" Then
            tzMonth = "Nov"

        End If
        If tzMonth = "12" Then
            tzMonth = "Dec"

        End If
        tzTime = DateTime.UtcNow.AddMinutes(maxRetryCount)
        tzHour = tzTime.Hour.ToString()
        tzMin = tzTime.Minute.ToString()
        tzSec = tzTime.Second.ToString()
        If tzHour.Length = 1 Then
            tzHour = "0" & tzHour
        End If
        If tzMin.Length = 1 Then
            tzMin = "0" & tzMin
        End If
        If tzSec.Length = 1 Then
            tzSec = "0" & tzSec
        End If
        sBuffer = sBuffer & "Date: " & tzDay & ", " & tzTime.Day & " " & tzMonth & " " & tzTime.Year & " " + tzHour + ":" + tzMin + ":" + tzSec + " GMT" + vbCrLf

        sBuffer = sBuffer & "Content-Length: " & iTotBytes & vbCrLf & vbCrLf
        Dim bSendData As Byte() = System.Text.Encoding.GetEncoding("gb2312").GetBytes(sBuffer)
        SendToBrowser(bSendData, connection, deviceSerialNumber)
    End Sub

    Public Sub SendToBrowser(ByVal sData As String, ByRef connection As tcpServer.TcpServerConnection, ByVal deviceSerialNumber As String)
        SendToBrowser(System.Text.Encoding.GetEncoding("gb2312").GetBytes(sData), connection, deviceSerialNumber)
    End Sub

    Public Sub SendToBrowser(ByVal bSendData As Byte(), ByRef connection As tcpServer.TcpServerConnection, ByVal deviceSerialNumber As String)

        Dim numBytes As Integer = 0

        Try
            If connection.Socket.Connected Then
                If (connection.Socket.Client.Send(bSendData, bSendData.Length, Net.Sockets.SocketFlags.None)) = (-1) Then
                Else
                End If
            Else
            End If

        Catch e As Net.Sockets.SocketException

        End Try
    End Sub

    Public Sub attpholog(ByVal sBuffer As String)
        Dim tSerialNumber As String = sBuffer.Substring(sBuffer.IndexOf("SN=") + 3)
        Dim deviceSerialNumber As String = ""
        deviceSerialNumber = GetDeviceSerialNumber(sBuffer)
        Dim tInfoArray As String = sBuffer.Substring(sBuffer.IndexOf("Stamp=") + 6)
        Dim Stamp As String = ""
        getnumber(tInfoArray, Stamp)
        ATTPHOTOStamp = Stamp
        Dim Header_Address As Integer = sBuffer.IndexOf(vbCrLf & vbCrLf, 1)
        Dim Header_data As String = sBuffer.Substring(Header_Address + 4)
        attphoprocess(Header_data)
    End Sub

    Public Sub attphoprocess(ByVal sBuffer As String)
        Try
            Dim cr As Integer
            Dim crt As String = ""

            cr = sBuffer.IndexOf(vbLf, 1)
            If (cr > 0) Then
                crt = sBuffer
            End If
            saveattpho(crt)
            Dim substr As String = sBuffer.Substring(cr + 1)
            If Not substr = "" Then
                If Not substr Is Nothing Then
                    attphoprocess(substr)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub saveattpho(ByVal attpho As String)
        ' attpho format:
        ' 35521_20090106_204410_80_1     103 0 26112 34288 7680 4272 27
        ' 35521_20090106_204410_80_0     103 0 14176 25696 7392 1968 27
        Dim attpholog As String = attpho.Substring(0, attpho.IndexOf(vbNullChar, 1))
        Dim imgName As String = attpholog.Substring(0, attpholog.IndexOf(vbLf, 1))
        Dim SN As String = attpholog.Substring(attpholog.IndexOf(vbLf, 1) + 1)
        Dim type As String = SN.Substring(0, SN.IndexOf(vbLf, 1))
        Dim size As String = SN.Substring(SN.IndexOf(vbLf, 1) + 1)
        Dim Verify As String = size.Substring(0, size.IndexOf(vbLf, 1))
        Dim index As String = size.Substring(size.IndexOf(vbLf, 1) + 1)
        Dim workcode As String = index

        'For saving relavant photos from device to server's images folder
        strImageNumber = imgName

    End Sub

    Private Function GetDeviceSerialNumber(ByVal strReceive As String) As String
        Dim s As String = ""
        Try
            Dim begin_pos As Integer = 0
            begin_pos = strReceive.IndexOf("?SN=")
            Dim sBuffer As String = strReceive.Substring(begin_pos, 30)
            Dim end_pos As Integer = 0
            If sBuffer.IndexOf(" ") > 0 Then
                end_pos = sBuffer.IndexOf(" ")
            Else
                end_pos = sBuffer.IndexOf("&")
            End If
            s = sBuffer.Substring(4, end_pos - 4)
        Catch ex As Exception
            Dim tempstr As String = ex.ToString()
        End Try

        Return s
    End Function

    Private Sub openTcpPort()
        Try
            tcpServer1.Close()
            tcpServer1.Port = Convert.ToInt32(ZKPort)
            tcpServer1.Open()
            TcpServerUltra800.Close()
            TcpServerUltra800.Port = Convert.ToInt32(Ultra800Port)
            TcpServerUltra800.Open()
        Catch ex As Exception
        End Try
    End Sub

End Class
