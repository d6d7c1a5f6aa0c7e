' Handles one access-control event from a Hikvision device. It pulls a card or employee number and
' the punch time out of the SDK event structure, appends a line to a text data file, and looks up
' the active employee who holds that card. For a canteen device the punch goes into TBLCANTEEN
' with the meal type of the matching time slab. For any other device it is inserted into, or
' matched against, MachineRawPunch and MachineRawPunchAll with an in/out flag, then queued on
' AttlogList, optionally mirrored through parallelInsert and announced by SMS. Every database step
' picks an OleDb or SqlClient path by testing servername = "Access".
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management
Imports System.IO
Imports System.Text
Imports System.IO.Ports
Imports dralaVia.AscDemo.CHCNetSDK

Partial Public Class XtraDevice
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' MachineIN_OUT is the device's direction flag, where "B" makes the direction come from the
    ''' day's punch count. ID_NO goes into MC_NO and the text line, datafile is the text log path,
    ''' and DeviceAdd is the key looked up in MachineNonAdminUltra. Any exception ends the method
    ''' silently because the outer Catch is empty.
    ''' </summary>
    Private Sub AddAcsEventToList(ByRef struEventCfg As AscDemo.CHCNetSDK.NET_DVR_ACS_EVENT_CFG, ByVal MachineIN_OUT As String, ByVal ID_NO As String, datafile As String, DeviceAdd As String)
        Dim strLogTime As String
        Dim cardno As String
        Dim comm As New Common
        Dim cmd1 As New SqlCommand
        Dim cmd As New OleDbCommand
        Dim cn1 As OleDbConnection
        Dim con As SqlConnection
        ' Only one of the two connections is created, so every later branch must test servername
        ' the same way to use the one that exists.
        If servername = "Access" Then
            cn1 = New OleDbConnection(ConnectionString)
        Else
            con = New SqlConnection(ConnectionString)
        End If

        Try
            ' The SDK fills fixed-size byte buffers padded with NUL characters; trimming
            ' vbNullChar leaves only the characters actually received.
            cardno = System.Text.Encoding.UTF8.GetString(struEventCfg.struAcsEventInfo.byCardNo).Trim(vbNullChar)
            Dim EMPPAYCOD As String = struEventCfg.struAcsEventInfo.dwEmployeeNo.ToString.Trim(vbNullChar)
            Dim EMPNEWNO As String = System.Text.Encoding.UTF8.GetString(struEventCfg.struAcsEventInfo.byEmployeeNo).Trim(vbNullChar)
            Dim ATTTYPE As String = struEventCfg.dwMinor.ToString
            ' A non-empty employee number string other than "0" takes precedence over the card
            ' number as the lookup key.
            If EMPNEWNO.Trim <> "" And EMPNEWNO <> "0" Then
                cardno = EMPNEWNO.Trim
            End If
            ' The fallback order is the card/employee string first, then the numeric dwEmployeeNo;
            ' with neither, or only "0", there is nothing to record and the event is dropped.
            If cardno = "" And (EMPPAYCOD.Trim = "" Or EMPPAYCOD.Trim = "0") Then
                Exit Sub
            Else
                ' When only the numeric employee number is available the minor type is not
                ' checked; when a card number was found, events whose dwMinor is 8 are skipped.
                If cardno = "" And EMPPAYCOD <> "" Then
                    cardno = EMPPAYCOD
                ElseIf ATTTYPE = "8" Then
                    Exit Sub
                End If
            End If
            Dim tempCardNo As String = cardno
            ' Numeric keys are zero-padded to 12 digits and this padded form is used in every
            ' query and insert below, e.g. "4521" becomes "000000004521". tempCardNo keeps "4521"
            ' for parallelInsert, and a value beyond Int64 range throws into the outer Catch.
            If IsNumeric(cardno) Then
                tempCardNo = cardno
                cardno = Convert.ToInt64(cardno).ToString("000000000000")
            End If
            ' Seconds are forced to 00, so 09:14:37 becomes 09:14:00; the duplicate checks and
            ' most inserts below use this minute-level time.
            strLogTime = Convert.ToDateTime(comm.GetStrLogTime(struEventCfg.struTime)).ToString("yyyy-MM-dd HH:mm:00")
            XtraMasterTest.LabelControlStatus.Text = "Downloading " + cardno + " " + strLogTime
            ' Lets the status label repaint before the database work below runs on this thread.
            Application.DoEvents()
            Dim DS As New DataSet
            Dim str As String
            Dim Mask As String = ""
            Try
                ' Any byMask value other than 0 to 3 leaves Mask empty, and that empty text is
                ' what gets stored in MaskStatus.
                If struEventCfg.struAcsEventInfo.byMask = 2 Then
                    Mask = "Without Mask"
                ElseIf struEventCfg.struAcsEventInfo.byMask = 3 Then
                    Mask = "With Mask"
                ElseIf struEventCfg.struAcsEventInfo.byMask = 1 Or struEventCfg.struAcsEventInfo.byMask = 0 Then
                    Mask = "Unknow Behavior"
                End If
            Catch ex As Exception

            End Try
            Dim AbnomalTemp As String = ""
            Try
                ' Values other than 0 or 1 leave AbnomalTemp empty.
                If struEventCfg.struAcsEventInfo.byIsAbnomalTemperature = 0 Then
                    AbnomalTemp = "No"
                ElseIf struEventCfg.struAcsEventInfo.byIsAbnomalTemperature = 1 Then
                    AbnomalTemp = "Yes"
                End If
            Catch ex As Exception

            End Try
            Dim Temperature As String = ""
            Try
                ' The Single is converted implicitly to text, which uses the current culture's
                ' number format.
                Temperature = struEventCfg.struAcsEventInfo.fCurrTemperature
            Catch ex As Exception

            End Try

            ' The line is appended before the employee lookup, so every accepted event reaches the
            ' text file even when no active employee matches the card.
            Dim fs As New FileStream(datafile, FileMode.OpenOrCreate, FileAccess.Write)
            Dim sw As New StreamWriter(fs)
            ' OpenOrCreate positions at offset 0, so seeking to the end is what turns this write
            ' into an append instead of overwriting the start of the file.
            sw.BaseStream.Seek(0, SeekOrigin.End)
            sw.WriteLine(cardno + " " + strLogTime + " " + ID_NO)
            sw.Flush()
            sw.Close()

            ' The inner joins treat an employee with no shift master row or no matching group as
            ' not found; only ACTIVE = 'Y' employees match.
            str = String.Concat("select TblEmployee.EMPNAME,TblEmployee.PAYCODE,TblEmployee.TELEPHONE1, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id from TblEmployee, tblEmployeeShiftMaster, EmployeeGroup",
                                               " where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE and TblEmployee.ACTIVE = 'Y' and TblEmployee.PRESENTCARDNO = @p0",
                                               " and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId")
            Dim DSUser As New DataSet
            If servername = "Access" Then
                Dim da As OleDbDataAdapter
                ' Fill opens and closes a closed connection by itself, so cn1 or con is closed
                ' again after it returns.
                da = New OleDbDataAdapter(str, cn1)
                da.SelectCommand.Parameters.AddWithValue("@p0", cardno)
                da.Fill(DSUser)
            Else
                Dim da As SqlDataAdapter
                da = New SqlDataAdapter(str, con)
                da.SelectCommand.Parameters.AddWithValue("@p0", cardno)
                da.Fill(DSUser)
            End If
            ' When no employee matches, nothing is written to the database.
            If DSUser.Tables(0).Rows.Count > 0 Then
                Dim empCode As String = DSUser.Tables(0).Rows(0)("Paycode").ToString.Trim
                Dim isroundclock As String = DSUser.Tables(0).Rows(0)("ISROUNDTHECLOCKWORK").ToString.Trim
                ' Invoke runs AddControl on the UI thread and blocks until it returns; this thread
                ' then pauses 200 ms before continuing.
                Invoke(New invokeDelegate(AddressOf AddControl))
                Threading.Thread.Sleep(200)
                Dim foundRow As DataRow
                ' Rows.Find needs a primary key on MachineNonAdminUltra. An unknown DeviceAdd
                ' returns Nothing, the next line throws, and the outer empty Catch ends the method
                ' without storing the punch.
                foundRow = MachineNonAdminUltra.Rows.Find(DeviceAdd)
                Dim MachinePurpose As String = foundRow.Item("Purpose").ToString.Trim
                ' Purpose "C" sends the punch to the canteen table; every other value goes to the
                ' attendance raw-punch tables.
                If MachinePurpose = "C" Then
                    Dim strConsider As String = "select * from tblTimeSlab "
                    Dim DScons As New DataSet
                    If servername = "Access" Then
                        Dim dacons As OleDbDataAdapter
                        ' The slab query runs on con1 or Common.con, not on the cn1 or con created
                        ' in this method.
                        dacons = New OleDbDataAdapter(strConsider, con1)
                        dacons.Fill(DScons)
                    Else
                        Dim dacons As SqlDataAdapter
                        dacons = New SqlDataAdapter(strConsider, Common.con)
                        dacons.Fill(DScons)
                    End If
                    ' When no slab covers the punch time, Purpose stays "N" and shift stays
                    ' Nothing, which is stored as "".
                    Dim Purpose As String = "N"
                    Dim shift As String
                    If DScons.Tables(0).Rows.Count > 0 Then
                        For i As Integer = 0 To DScons.Tables(0).Rows.Count - 1
                            ' Each slab's BStart and BEnd times of day are placed on the punch
                            ' date and compared inclusively, and the first covering slab wins. For
                            ' example, a slab from 12:00 to 14:00 and a punch at 13:05 give that
                            ' slab's MealType and shift. A slab whose BEnd is earlier than BStart
                            ' never matches.
                            Dim startdatetime As DateTime = Convert.ToDateTime(String.Concat(Convert.ToDateTime(strLogTime).ToString("yyyy-MM-dd "), Convert.ToDateTime(DScons.Tables(0).Rows(i)("BStart").ToString.Trim).ToString("HH:mm:00")))
                            Dim enddatetime As DateTime = Convert.ToDateTime(String.Concat(Convert.ToDateTime(strLogTime).ToString("yyyy-MM-dd "), Convert.ToDateTime(DScons.Tables(0).Rows(i)("BEnd").ToString.Trim).ToString("HH:mm:00")))
                            If (Convert.ToDateTime(strLogTime) >= startdatetime And Convert.ToDateTime(strLogTime) <= enddatetime) Then
                                Purpose = DScons.Tables(0).Rows(i)("MealType").ToString.Trim
                                shift = DScons.Tables(0).Rows(i)("shift").ToString.Trim
                                Exit For
                            End If
                        Next

                    End If
                    Dim strinsert As String = "insert into TBLCANTEEN(CARDNO, OFFICEPUNCH, ISMANUAL, SHIFT, PURPOSE, ISVEG, WorkCode) VALUES(@p0,@p1,'N', @p2, @p3,'Y','')"
                    If servername = "Access" Then
                        ' A failed canteen insert is swallowed after the connection is closed, and
                        ' nothing is traced.
                        If cn1.State <> ConnectionState.Open Then
                            cn1.Open()
                        End If
                        Try
                            cmd = New OleDbCommand(strinsert, cn1)
                            cmd.Parameters.AddWithValue("@p0", cardno)
                            cmd.Parameters.AddWithValue("@p1", strLogTime)
                            cmd.Parameters.AddWithValue("@p2", If(shift, ""))
                            cmd.Parameters.AddWithValue("@p3", Purpose)
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            cn1.Close()
                        End Try
                        cn1.Close()
                    Else
                        If con.State <> ConnectionState.Open Then
                            con.Open()
                        End If
                        Try
                            cmd1 = New SqlCommand(strinsert, con)
                            cmd1.Parameters.AddWithValue("@p0", cardno)
                            cmd1.Parameters.AddWithValue("@p1", strLogTime)
                            cmd1.Parameters.AddWithValue("@p2", If(shift, ""))
                            cmd1.Parameters.AddWithValue("@p3", Purpose)
                            cmd1.ExecuteNonQuery()
                        Catch ex As Exception
                            con.Close()
                        End Try
                        con.Close()
                    End If
                Else
                    Dim newMachine_IN_OUT As String
                    ' For "B" devices the direction alternates with the number of punches already
                    ' stored for this card on the punch date. A count of 0, 2, 4 and so on gives
                    ' "I", and 1, 3 and so on gives "O", so a third punch (count 2) is an in.
                    If MachineIN_OUT.Trim = "B" Then
                        Dim DS1 As New DataSet
                        Dim strr As String
                        ' Access compares the date through FORMAT; the SQL Server text below does
                        ' the same with CONVERT style 23, which yields yyyy-mm-dd.
                        strr = "select count (CARDNO) from MachineRawPunch where CARDNO = @p0 and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = @p1"
                        If servername = "Access" Then

                            Dim da As OleDbDataAdapter
                            da = New OleDbDataAdapter(strr, cn1)
                            da.SelectCommand.Parameters.AddWithValue("@p0", cardno)
                            da.SelectCommand.Parameters.AddWithValue("@p1", Convert.ToDateTime(strLogTime).ToString("yyyy-MM-dd"))
                            da.Fill(DS1)
                        Else
                            strr = "select count (CARDNO) from MachineRawPunch where CARDNO = @p0 and convert(varchar, OFFICEPUNCH, 23) = @p1"
                            Dim da As SqlDataAdapter
                            da = New SqlDataAdapter(strr, con)
                            da.SelectCommand.Parameters.AddWithValue("@p0", cardno)
                            da.SelectCommand.Parameters.AddWithValue("@p1", Convert.ToDateTime(strLogTime).ToString("yyyy-MM-dd"))
                            da.Fill(DS1)
                        End If
                        If DS1.Tables(0).Rows(0)(0) = 0 Then
                            newMachine_IN_OUT = "I"
                        Else
                            If DS1.Tables(0).Rows(0)(0) Mod 2 = 0 Then
                                newMachine_IN_OUT = "I"
                            Else
                                newMachine_IN_OUT = "O"
                            End If
                        End If
                    Else
                        newMachine_IN_OUT = MachineIN_OUT
                    End If
                    Try
                        Dim dsraw As New DataSet
                        If servername = "Access" Then
                            ' An existing row for this card and minute whose PAYCODE is still
                            ' empty is claimed by setting its PAYCODE, instead of inserting a
                            ' second row.
                            str = "select * from MachineRawPunch where CARDNO =@p0 and  FORMAT(OFFICEPUNCH,'yyyy-MM-dd HH:mm:ss') = @p1 and PAYCODE=''"
                            Dim da As OleDbDataAdapter
                            da = New OleDbDataAdapter(str, cn1)
                            da.SelectCommand.Parameters.AddWithValue("@p0", cardno)
                            da.SelectCommand.Parameters.AddWithValue("@p1", strLogTime)
                            da.Fill(dsraw)
                        Else
                            str = "select * from MachineRawPunch where CARDNO =@p0 and OFFICEPUNCH = @p1 and PAYCODE=''"
                            Dim da As SqlDataAdapter
                            da = New SqlDataAdapter(str, con)
                            da.SelectCommand.Parameters.AddWithValue("@p0", cardno)
                            da.SelectCommand.Parameters.AddWithValue("@p1", strLogTime)
                            da.Fill(dsraw)
                        End If
                        Dim str1 As String = ""
                        Dim strValues As Object()
                        Dim str1Values As Object()
                        If dsraw.Tables(0).Rows.Count > 0 Then
                            If servername = "Access" Then
                                str = "update MachineRawPunch set PAYCODE=@p0 where  CARDNO =@p1 and FORMAT(OFFICEPUNCH,'yyyy-MM-dd HH:mm:ss') = @p2 and PAYCODE=''"
                                str1 = "update MachineRawPunchAll set PAYCODE=@p0 where  CARDNO =@p1 and FORMAT(OFFICEPUNCH,'yyyy-MM-dd HH:mm:ss') = @p2 and PAYCODE=''"
                            Else
                                str = "update MachineRawPunch set PAYCODE=@p0 where  CARDNO =@p1 and OFFICEPUNCH = @p2 and PAYCODE=''"
                                str1 = "update MachineRawPunchAll set PAYCODE=@p0 where  CARDNO =@p1 and OFFICEPUNCH = @p2 and PAYCODE=''"
                            End If
                            ' Both update statements take the same three values in placeholder
                            ' order: paycode, card number, minute-level time.
                            strValues = New Object() {empCode, cardno, strLogTime}
                            str1Values = New Object() {empCode, cardno, strLogTime}
                        Else
                            str = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[Temperature],[MaskStatus],[IsAbnomal]) values(@p0,@p1,'N', 'N','',@p2,@p3,@p4,@p5,@p6,@p7 ) "
                            strValues = New Object() {cardno, strLogTime, ID_NO, newMachine_IN_OUT, empCode, Temperature, Mask, AbnomalTemp}
                            str1 = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[Temperature],[MaskStatus],[IsAbnomal]) values(@p0,@p1,'N', 'N','',@p2,@p3,@p4,@p5,@p6,@p7 ) "
                            ' With AllowSeconds "Y", MachineRawPunchAll keeps the real seconds
                            ' while MachineRawPunch keeps the truncated time, e.g. 09:14:37
                            ' against 09:14:00.
                            If AllowSeconds = "Y" Then
                                str1Values = New Object() {cardno, Convert.ToDateTime(comm.GetStrLogTime(struEventCfg.struTime)).ToString("yyyy-MM-dd HH:mm:ss"), ID_NO, newMachine_IN_OUT, empCode, Temperature, Mask, AbnomalTemp}
                            Else
                                str1Values = New Object() {cardno, strLogTime, ID_NO, newMachine_IN_OUT, empCode, Temperature, Mask, AbnomalTemp}
                            End If
                        End If
                        ' Parameters are added in array order as @p0, @p1 and so on. OleDb binds
                        ' by position, so each array must follow the placeholder order in its SQL
                        ' text. Null entries become "".
                        If servername = "Access" Then
                            ' Opening without a state check relies on the earlier Fill calls
                            ' having left the connection closed.
                            cn1.Open()
                            ' Each statement has its own Try, so a failure on MachineRawPunch is
                            ' traced with its SQL text and the MachineRawPunchAll statement still
                            ' runs.
                            Try
                                cmd = New OleDbCommand(str, cn1)
                                For i As Integer = 0 To strValues.Length - 1
                                    cmd.Parameters.AddWithValue("@p" & i, If(strValues(i), ""))
                                Next
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception
                                Dim errMsg As String
                                errMsg = ex.ToString & ";" & str
                                TraceServiceText(errMsg)
                            End Try
                            Try
                                cmd = New OleDbCommand(str1, cn1)
                                For i As Integer = 0 To str1Values.Length - 1
                                    cmd.Parameters.AddWithValue("@p" & i, If(str1Values(i), ""))
                                Next
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception
                                Dim errMsg As String
                                errMsg = ex.ToString & ";" & str1
                                TraceServiceText(errMsg)
                            End Try
                            cn1.Close()
                        Else
                            con.Open()
                            Try
                                cmd1 = New SqlCommand(str, con)
                                For i As Integer = 0 To strValues.Length - 1
                                    cmd1.Parameters.AddWithValue("@p" & i, If(strValues(i), ""))
                                Next
                                cmd1.ExecuteNonQuery()
                            Catch ex As Exception
                                Dim errMsg As String
                                errMsg = ex.ToString & ";" & str
                                TraceServiceText(errMsg)
                            End Try
                            Try
                                cmd1 = New SqlCommand(str1, con)
                                For i As Integer = 0 To str1Values.Length - 1
                                    cmd1.Parameters.AddWithValue("@p" & i, If(str1Values(i), ""))
                                Next
                                cmd1.ExecuteNonQuery()
                            Catch ex As Exception
                                Dim errMsg As String
                                errMsg = ex.ToString & ";" & str1
                                TraceServiceText(errMsg)
                            End Try
                            con.Close()
                        End If
                        Dim punchdatetime As Date = Convert.ToDateTime(strLogTime)
                        ' Only paycode, round-the-clock flag and group Id are queued. The entry is
                        ' added even when both writes above failed, because their errors were only
                        ' traced.
                        Dim NewPunch As New AttProcessDataClass
                        NewPunch.paycode = empCode
                        NewPunch.ISROUNDTHECLOCKWORK = isroundclock
                        NewPunch.GrpId = CStr(DSUser.Tables(0).Rows(0)("Id"))
                        AttlogList.Add(NewPunch)
                        If IsParallel = "Y" Then
                            ' The mirror call gets tempCardNo, the unpadded key, together with the
                            ' direction computed above.
                            parallelInsert(tempCardNo, DSUser.Tables(0).Rows(0)("PAYCODE").ToString.Trim, CDate(strLogTime), newMachine_IN_OUT, "N", DSUser.Tables(0).Rows(0)("EMPNAME").ToString.Trim, ID_NO, "0")
                        End If
                        ' The SMS policy is loaded on first use; an empty g_SMSApplicable means it
                        ' has not been loaded yet.
                        If g_SMSApplicable = "" Then
                            Load_SMS_Policy()
                        End If
                        If g_SMSApplicable = "Y" Then
                            If g_isAllSMS = "Y" Then
                                Try

                                    If DSUser.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim <> "" Then
                                        ' The message is g_AllContent1, a space, the minute-level
                                        ' punch time, a space and g_AllContent2. Employees with no
                                        ' TELEPHONE1 are skipped, and send errors are ignored.
                                        Dim sms As String = String.Concat(g_AllContent1, " ", strLogTime, " ", g_AllContent2)
                                        comm.sendSMS(DSUser.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim, sms, AllTemplate)
                                    End If
                                Catch Exp As System.Exception

                                End Try


                            End If
                        End If
                    Catch Exp As System.Exception
                        Dim errMsg As String
                        ' str holds whichever SQL text was assigned last, which may not be the
                        ' statement that actually failed.
                        errMsg = Exp.ToString & ";" & str
                        TraceServiceText(errMsg)
                    End Try
                End If
            End If
        Catch Exp As System.Exception

        End Try
    End Sub
End Class
