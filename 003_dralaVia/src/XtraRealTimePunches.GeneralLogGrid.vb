' Records each real-time punch sent by a device. It turns the device's verify code into display
' text, finds the machine and the employee in the database, and settles an In/Out flag. It then
' writes the punch to MachineRawPunch and MachineRawPunchAll, starts attendance reprocessing and
' an optional SMS, and adds a row to GridView1. Every query runs either through OleDb on
' Common.con1 or through SqlClient on Common.con, chosen by whether Common.servername is "Access".
' Both paths bind their values through AddTextParameters. The form-level VerifyMode, PunchDate and
' PunchTime fields are set here first and are read back when the grid row is filled.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False only when the insert into MachineRawPunch fails for a reason other than a
    ''' duplicate key. An unregistered card still gets a grid row and returns True.
    ''' </summary>
    Private Function funcShowGeneralLogDataToGrid(ByVal aEnrollNumber As String, ByVal aVerifyMode As Long, ByVal aInOutMode As Long, ByVal adtLog As DateTime, ByVal abDrawFlag As Boolean, ByVal astrRemoteIP As String, ByVal anRemotePort As Long, ByVal anDeviceID As String, ByVal astrSerialNo As String, ByVal astrRouterIP As String, ByVal deviceModel As String, ByVal Temperature As String) As Boolean

        Dim strVerifyMode As String = Nothing
        Dim lnDoorMode As Integer = 0
        Dim lnIOMode As Integer = 0
        ' Codes 1 to 7 and 20 to 24 are mapped here, so 22 gives "Face+Pass". Any other code is
        ' passed to GetStringVerifyMode.
        Select Case aVerifyMode
            Case 1
                strVerifyMode = "Fp"
            Case 2
                strVerifyMode = "Password"
            Case 3
                strVerifyMode = "Card"
            Case 4
                strVerifyMode = "Fp+Password"
            Case 5
                strVerifyMode = "Fp+Card"
            Case 6
                strVerifyMode = "Password+Fp"
            Case 7
                strVerifyMode = "Card+Fp"
            Case 20
                strVerifyMode = "Face"
            Case 21
                strVerifyMode = "Face+Card"
            Case 22
                strVerifyMode = "Face+Pass"
            Case 24
                strVerifyMode = "Pass+Face"
            Case 23
                strVerifyMode = "Card+Face"
            Case Else
                strVerifyMode = GetStringVerifyMode(aVerifyMode)
        End Select

        ' The VerifyMode field feeds grid column 4. Devices whose model is "TF-01" always show it
        ' blank.
        VerifyMode = strVerifyMode

        If deviceModel.Trim = "TF-01" Then
            VerifyMode = ""
        End If

        Call GetIoModeAndDoorMode(aInOutMode, lnIOMode, lnDoorMode)

        If lnDoorMode = 0 Then
            strVerifyMode = "( " & lnIOMode & " )"
        Else
            strVerifyMode = "( " & lnIOMode & " ) "
        End If

        Select Case lnDoorMode
            Case 1
                strVerifyMode = strVerifyMode + "Close Door"
            Case 2
                strVerifyMode = strVerifyMode + "Hand Open"
            Case 3
                strVerifyMode = strVerifyMode + "Prog Open"
            Case 4
                strVerifyMode = strVerifyMode + "Prog Close"
            Case 5
                strVerifyMode = strVerifyMode + "Illegal Open"
            Case 6
                strVerifyMode = strVerifyMode + "Illegal Close"
            Case 7
                strVerifyMode = strVerifyMode + "Cover Open"
            Case 8
                strVerifyMode = strVerifyMode + "Cover Close"
            Case 9
                strVerifyMode = strVerifyMode + "Open door"
            Case 10
                strVerifyMode = strVerifyMode + "Open Door as Threat"
        End Select

        If strVerifyMode = "" Then
            strVerifyMode = "--"
        End If
        strVerifyMode = Convert.ToString(adtLog)
        ' PunchDate holds the day, abbreviated month name and year. PunchTime holds a 24-hour time
        ' without seconds.
        PunchDate = adtLog.ToString("dd MMM yyyy")
        PunchTime = adtLog.ToString("HH:mm")

        Dim DS As DataSet
        DS = New DataSet
        Dim strSql As String
        Dim InOut As String = ""
        Dim Branch As String = ""
        Dim Branch_Code As String = ""
        Dim machineKey As String = ""

        strSql = ""
        InOut = ""
        Branch = ""
        Branch_Code = ""
        ' The machine row is found by ID_NO for "Bio1Eco" devices. Other devices use LOCATION
        ' matched against the remote IP when no serial number came in, and MAC_ADDRESS matched
        ' against the serial otherwise.
        If deviceModel = "Bio1Eco" Then
            strSql = "SELECT ID_NO, IN_OUT from tblMachine where ID_NO=@p0"
            machineKey = anDeviceID
        Else
            strSql = "SELECT ID_NO, IN_OUT, branch from tblMachine where MAC_ADDRESS=@p0"
            If astrSerialNo = "" Then
                strSql = "SELECT ID_NO, IN_OUT, branch, BRANCHCODE from tblMachine, tblbranch where LOCATION=@p0 and tblMachine.branch=tblbranch.BRANCHNAME"
                machineKey = astrRemoteIP
            Else
                strSql = "SELECT ID_NO, IN_OUT, branch, BRANCHCODE from tblMachine, tblbranch where MAC_ADDRESS=@p0 and tblMachine.branch=tblbranch.BRANCHNAME"
                machineKey = astrSerialNo
            End If
        End If
        If Common.servername = "Access" Then
            adapA = New OleDbDataAdapter(strSql, Common.con1)
            AddTextParameters(adapA.SelectCommand, machineKey)
            adapA.Fill(DS)
        Else
            adap = New SqlDataAdapter(strSql, Common.con)
            AddTextParameters(adap.SelectCommand, machineKey)
            adap.Fill(DS)
        End If
        ' When a machine matches, anDeviceID is replaced by its ID_NO. That value is stored as
        ' MC_NO and shown in grid column 8.
        If DS.Tables(0).Rows.Count > 0 Then
            anDeviceID = DS.Tables(0).Rows(0)("ID_NO").ToString.Trim()
            InOut = DS.Tables(0).Rows(0)("IN_OUT").ToString.Trim()
            ' The "Bio1Eco" query selects no branch columns, so reading them throws. The exception
            ' is swallowed, and Branch and Branch_Code stay empty.
            Try
                Branch_Code = DS.Tables(0).Rows(0)("BRANCHCODE").ToString.Trim()
                Branch = DS.Tables(0).Rows(0)("branch").ToString.Trim()
            Catch ex As Exception

            End Try

        Else
            ' For an unknown machine the punch is still saved, but with a blank MC_NO and a blank
            ' INOUT.
            anDeviceID = ""
            InOut = ""
        End If
        ' Numeric card numbers are zero-padded to twelve digits to match PRESENTCARDNO, so "42"
        ' becomes "000000000042". Non-numeric values are looked up unchanged.
        If IsNumeric(aEnrollNumber) Then
            aEnrollNumber = Convert.ToDouble(aEnrollNumber).ToString("000000000000")
        End If
        ' Only the first matching employee row is used. It also supplies TELEPHONE1 for the SMS
        ' step further down.
        strSql = "select * from tblemployee, EmployeeGroup where PRESENTCARDNO=@p0 and EmployeeGroup.GroupId=TblEmployee.EmployeeGroupId"
        DS = New DataSet
        If Common.servername = "Access" Then
            adapA = New OleDbDataAdapter(strSql, Common.con1)
            AddTextParameters(adapA.SelectCommand, aEnrollNumber)
            adapA.Fill(DS)
        Else
            adap = New SqlDataAdapter(strSql, Common.con)
            AddTextParameters(adap.SelectCommand, aEnrollNumber)
            adap.Fill(DS)
        End If
        Dim value As String = ""
        Dim EmpName As String = ""
        If DS.Tables(0).Rows.Count > 0 Then
            EmpName = DS.Tables(0).Rows(0)("EMPNAME").ToString.Trim()
            value = DS.Tables(0).Rows(0)("PAYCODE").ToString.Trim()
            Dim EmpId As Integer = DS.Tables(0).Rows(0)("Id")
            Branch_Code = DS.Tables(0).Rows(0)("COMPANYCODE").ToString.Trim()
            ' For machines marked "B", the flag alternates on how many punches this card already
            ' has on the punch date. The current punch is not yet inserted, so it is not counted.
            If InOut.Trim = "B" Then
                Dim scanlatest As New DataSet
                If Common.servername = "Access" Then
                    Dim adapfp As OleDbDataAdapter
                    strSql = "select count (CARDNO) from MachineRawPunch where CARDNO = @p0 and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = @p1"
                    adapfp = New OleDbDataAdapter(strSql, Common.con1)
                    AddTextParameters(adapfp.SelectCommand, aEnrollNumber, adtLog.ToString("yyyy-MM-dd"))
                    adapfp.Fill(scanlatest)
                Else
                    Dim adapfp As SqlDataAdapter
                    strSql = "select count (CARDNO) from MachineRawPunch where CARDNO = @p0 and convert(varchar, OFFICEPUNCH, 23) = @p1"
                    adapfp = New SqlDataAdapter(strSql, Common.con)
                    AddTextParameters(adapfp.SelectCommand, aEnrollNumber, adtLog.ToString("yyyy-MM-dd"))
                    adapfp.Fill(scanlatest)
                End If
                ' A count of 0 gives "I". A count of 3 is odd and gives "O", and a count of 4
                ' gives "I".
                If scanlatest.Tables(0).Rows(0)(0) = 0 Then
                    InOut = "I"
                Else
                    If scanlatest.Tables(0).Rows(0)(0) Mod 2 = 0 Then
                        InOut = "I"
                    Else
                        InOut = "O"
                    End If
                End If
            ElseIf InOut = "D" Then
                ' For machines marked "D", the device's aInOutMode decides: 1 means in and 2 means
                ' out. Any other mode leaves InOut as "D".
                If aInOutMode = 1 Then
                    InOut = "I"
                ElseIf aInOutMode = 2 Then
                    InOut = "O"
                End If
            End If
            ' MachineRawPunch stores the time truncated to the minute. Array positions map to @p0
            ' to @p6 in order, which matters because OleDb binds parameters by position.
            strSql = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[Temperature]) values(@p0,@p1,'N', 'N','',@p2,@p3,@p4,@p5,@p6 ) "
            Dim punchValues() As String = {aEnrollNumber, adtLog.ToString("yyyy-MM-dd HH:mm:00"), anDeviceID, InOut, value, Now.ToString("yyyy-MM-dd HH:mm:ss"), Temperature}
            Dim strSql1 As String
            Dim punchAllValues() As String
            ' With AllowSeconds set to "Y", MachineRawPunchAll keeps the seconds. Otherwise it
            ' gets the same minute-truncated time as MachineRawPunch.
            If Common.AllowSeconds = "Y" Then
                strSql1 = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[Temperature]) values(@p0,@p1,'N', 'N','',@p2,@p3,@p4,@p5 ,@p6 ) "
                punchAllValues = {aEnrollNumber, adtLog.ToString("yyyy-MM-dd HH:mm:ss"), anDeviceID, InOut, value, Now.ToString("yyyy-MM-dd HH:mm:ss"), Temperature}
            Else
                strSql1 = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[Temperature]) values(@p0,@p1,'N', 'N','',@p2,@p3,@p4,@p5,@p6  ) "
                punchAllValues = {aEnrollNumber, adtLog.ToString("yyyy-MM-dd HH:mm:00"), anDeviceID, InOut, value, Now.ToString("yyyy-MM-dd HH:mm:ss"), Temperature}
            End If
            ' saveFailed starts as True. It becomes False only once the connection is open, so a
            ' failure to open leaves it True and reaches the check after the outer Catch.
            Dim saveFailed As Boolean = True
            Try

                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then
                        Common.con1.Open()
                    End If
                    saveFailed = False
                    Try
                        cmd1 = New OleDbCommand(strSql, Common.con1)
                        AddTextParameters(cmd1, punchValues)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception
                        ' A duplicate-key error means this punch is already stored, so it counts
                        ' as saved and processing continues.
                        saveFailed = Not ex.ToString.Contains("duplicate values")
                    End Try

                    ' Errors from the MachineRawPunchAll insert are ignored and do not change the
                    ' result.
                    Try
                        cmd1 = New OleDbCommand(strSql1, Common.con1)
                        AddTextParameters(cmd1, punchAllValues)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try

                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then
                        Common.con.Open()
                    End If
                    saveFailed = False
                    Try
                        cmd = New SqlCommand(strSql, Common.con)
                        AddTextParameters(cmd, punchValues)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        saveFailed = Not ex.ToString.Contains("Violation of PRIMARY KEY constraint")
                    End Try
                    Try
                        cmd = New SqlCommand(strSql1, Common.con)
                        AddTextParameters(cmd, punchAllValues)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try

                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
                ' A failed save returns before any reprocessing, SMS or grid update.
                If saveFailed Then
                    Return False
                End If
                ' When Common.IsParallel is "Y", the midnight-punch handling runs on a separate
                ' thread, so this method does not wait for it.
                If Common.IsParallel = "Y" Then
                    Dim thdmxPunch As New System.Threading.Thread(Sub() funcProcessMidnightPunchSandwich(aEnrollNumber, adtLog))
                    thdmxPunch.Start()
                    thdmxPunch.IsBackground = True
                End If
                ' An empty g_SMSApplicable means the SMS policy has not been loaded yet, so it is
                ' loaded here on first use.
                If Common.g_SMSApplicable = "" Then
                    Call Common.Load_SMS_Policy()
                End If
                If Common.g_SMSApplicable = "Y" Then
                    If Common.g_isAllSMS = "Y" Then
                        Try
                            ' DS still holds the employee query result at this point, so
                            ' TELEPHONE1 is that employee's number. Any error in composing or
                            ' sending the SMS is swallowed.
                            If DS.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim() <> "" Then
                                Dim smsContent As String = ""
                                Dim messageTemplate As String = ""
                                ' With device-wise content, the In or Out template follows the
                                ' resolved flag. Otherwise one shared text is used for every
                                ' punch.
                                If Common.g_DeviceWiseInOut = "Y" Then
                                    If InOut = "I" Then
                                        smsContent = Common.g_InContent1 & " " & adtLog.ToString("yyyy-MM-dd HH:mm") & " " & Common.g_InContent2
                                        messageTemplate = Common.InTemplate
                                    ElseIf InOut = "O" Then
                                        smsContent = Common.g_OutContent1 & " " & adtLog.ToString("yyyy-MM-dd HH:mm") & " " & Common.g_OutContent2
                                        messageTemplate = Common.OutTemplate
                                    End If
                                Else
                                    smsContent = Common.g_AllContent1 & " " & adtLog.ToString("yyyy-MM-dd HH:mm") & " " & Common.g_AllContent2
                                    messageTemplate = Common.AllTemplate
                                End If

                                Cn.sendSMS(DS.Tables(0).Rows(0)("TELEPHONE1").ToString.Trim(), smsContent, messageTemplate)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If

            Catch ex As Exception
            End Try
            ' Catches the case where an exception was thrown before saveFailed was cleared, such
            ' as the connection failing to open.
            If saveFailed Then
                Return False
            End If
            ' Duplicate cleanup runs before the reprocessing calls below, so they work on the
            ' cleaned punches.
            Cn.Remove_Duplicate_Punches(adtLog, value, EmpId)

            ' Attendance is reprocessed only for an active employee who has a shift-master row.
            strSql = "select TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK from TblEmployee, tblEmployeeShiftMaster where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE and TblEmployee.ACTIVE = 'Y' and TblEmployee.PAYCODE = @p0"
            DS = New DataSet
            If Common.servername = "Access" Then
                adapA = New OleDbDataAdapter(strSql, Common.con1)
                AddTextParameters(adapA.SelectCommand, value)
                adapA.Fill(DS)
            Else
                adap = New SqlDataAdapter(strSql, Common.con)
                AddTextParameters(adap.SelectCommand, value)
                adap.Fill(DS)
            End If
            If DS.Tables(0).Rows.Count > 0 Then
                ' Round-the-clock staff are reprocessed from the day before the punch up to today.
                ' This lets a shift that crosses midnight be rebuilt.
                If DS.Tables(0).Rows(0)("ISROUNDTHECLOCKWORK").ToString = "Y" Then
                    Cn.Process_AllRTC(adtLog.AddDays(-1), Now.Date, value, value, EmpId)
                Else
                    Cn.Process_AllnonRTC(adtLog, Now.Date, value, value, EmpId)
                    ' EmpGrpArr is indexed by the employee's Id. For a "M" shift type, the
                    ' multi-shift pass runs after the normal one.
                    If Common.EmpGrpArr(EmpId).SHIFTTYPE = "M" Then
                        Cn.Process_AllnonRTCMulti(adtLog, Now.Date, value, value, EmpId)
                    End If
                End If
            End If
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
        Else
            ' Unregistered cards skip every insert and only appear in the grid.
            EmpName = "Not registered"
            value = ""
        End If
        Try
            ' The row handle is taken for the new item row and checked before writing, so nothing
            ' is written if no new row exists.
            GridView1.AddNewRow()
            Dim rowHandle As Integer = GridView1.GetRowHandle(GridView1.DataRowCount)
            If GridView1.IsNewItemRow(rowHandle) Then
                ' Column 0 holds the running serial. It takes the current RowCount, which already
                ' includes the new row.
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(0), GridView1.RowCount)
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(1), aEnrollNumber)
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(2), value)
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(3), EmpName)
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(4), VerifyMode)
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(5), PunchDate)
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(6), PunchTime)
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(7), astrRemoteIP)
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(8), anDeviceID)
                GridView1.SetRowCellValue(rowHandle, GridView1.Columns(9), Temperature)
            End If

            lblTotal.Text = GridView1.RowCount

            Try
                ' The photo file is named by paycode and is looked up relative to the working
                ' directory. A failed load only leaves the picture as it was.
                If File.Exists("./EmpImages/" & value & ".jpg") Then
                    PictureEdit.LoadAsync("./EmpImages/" & value & ".jpg")
                Else
                    PictureEdit.Image = Nothing
                End If
            Catch ex As Exception
            End Try
            ' Past 500 rows, the count label is reset and SetupLogListview is called to rebuild
            ' the log view.
            If GridView1.RowCount > 500 Then
                lblTotal.Text = "Total : 0"
                SetupLogListview()
            End If
        Catch ex As Exception
        End Try
        System.GC.Collect()
        Return True

    End Function

    Private Shared Sub AddTextParameters(ByVal command As System.Data.Common.DbCommand, ByVal ParamArray values() As String)
        For i As Integer = 0 To values.Length - 1
            Dim parameter As System.Data.Common.DbParameter = command.CreateParameter()
            parameter.ParameterName = "@p" & i
            ' A Nothing entry is sent as an empty string rather than as a null parameter value.
            parameter.Value = If(values(i), "")
            command.Parameters.Add(parameter)
        Next
    End Sub
End Class
