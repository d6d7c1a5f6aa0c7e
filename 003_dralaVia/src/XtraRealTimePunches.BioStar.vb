' Handles real-time attendance records that arrive as tab-separated text. saveattlog parses one
' record, looks up the sending machine and the employee, and works out the in/out direction. It
' then writes the punch to MachineRawPunch and MachineRawPunchAll, can start a parallel send and
' an SMS, and passes control to the UI thread through Me.Invoke: ProcessDB for a known card,
' NotProcessDB otherwise. SetText adds a row to the live grid, shows the photo and, for an active
' employee with a shift record, reprocesses attendance from the punch date. oplogprocess splits a
' line-feed buffer for saveoplog, and AddQueryParameters fills the @p0, @p1 … placeholders used by
' every query on both the Access and SQL Server paths chosen by servername.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Image
Imports System.Threading
Imports DevExpress.XtraEditors
Imports dralaVia.Common

Partial Public Class XtraRealTimePunches
    Inherits XtraForm

    ''' <summary>
    ''' Expects at least four tab-separated fields in this order: card or paycode, punch time, a
    ''' value used only for "D" machines, verify mode, and optionally an in/out mode.
    ''' </summary>
    Public Sub saveattlog(ByVal attlog As String, ByVal machine As String)

        If (attlog.Trim = "") Then Exit Sub
        Dim constr As SqlConnection
        Dim constrAccess As OleDbConnection
        ' Only one of the two connections is created, and every later database step tests
        ' servername again to use the matching one.
        If servername = "Access" Then
            constrAccess = New OleDbConnection(ConnectionString)
        Else
            constr = New SqlConnection(ConnectionString)
        End If

        Dim PAYCODE As String
        Dim PunchTimeText As String
        Dim EnrollNumber As String
        Dim EnrollNumberFormat As String

        Dim VerifyMode As String
        ' IndexOf(vbTab, 1) starts searching at index 1, and if any of the first three fields
        ' lacks a trailing tab it returns -1, so Substring throws and the exception leaves this
        ' method.
        PAYCODE = attlog.Substring(0, attlog.IndexOf(vbTab, 1))
        If PAYCODE = "" Then Exit Sub
        Dim tmpvar As String = attlog.Substring(attlog.IndexOf(vbTab, 1) + 1)
        PunchTimeText = tmpvar.Substring(0, tmpvar.IndexOf(vbTab, 1))

        Dim tmpvar1 As String = tmpvar.Substring(tmpvar.IndexOf(vbTab, 1) + 1)
        EnrollNumber = tmpvar1.Substring(0, tmpvar1.IndexOf(vbTab, 1))

        Dim tmpvar2 As String = tmpvar1.Substring(tmpvar1.IndexOf(vbTab, 1) + 1)
        VerifyMode = ""
        ' When verify mode is the last field there is no tab after it, so Substring(0, -1) throws
        ' and the Catch takes the whole remainder.
        Try
            VerifyMode = tmpvar2.Substring(0, tmpvar2.IndexOf(vbTab, 1))
        Catch ex As Exception
            VerifyMode = tmpvar2
        End Try

        ' Known numeric codes become the labels stored in the VerifyMode column, and any other
        ' code is stored unchanged.
        If VerifyMode = "0" Then
            VerifyMode = "PIN"
        ElseIf VerifyMode = "1" Then
            VerifyMode = "Fp"
        ElseIf VerifyMode = "2" Then
            VerifyMode = "Card"
        ElseIf VerifyMode = "3" Then
            VerifyMode = "PIN & PW"
        ElseIf VerifyMode = "4" Then
            VerifyMode = "PIN & FP"
        ElseIf VerifyMode = "5" Then
            VerifyMode = "FP & (PIN & PW)"
        ElseIf VerifyMode = "6" Then
            VerifyMode = "FP & Card"
        ElseIf VerifyMode = "7" Then
            VerifyMode = "(PIN & PW) & Card"
        ElseIf VerifyMode = "8" Then
            VerifyMode = "FP & PW & Card"
        ElseIf VerifyMode = "9" Then
            VerifyMode = "(PIN & PW) & FP"
        ElseIf VerifyMode = "101" Then
            VerifyMode = "Slave Device"
        ElseIf VerifyMode = "15" Then
            VerifyMode = "Face"
        End If

        Dim tmpvar3 As String = ""
        Dim InOutMode As String = ""
        ' With no tab after verify mode, IndexOf gives -1, so tmpvar3 equals tmpvar2 and the Catch
        ' leaves InOutMode empty; when the fifth field is last, the Catch takes it trimmed.
        Try
            tmpvar3 = tmpvar2.Substring(tmpvar2.IndexOf(vbTab, 1) + 1)
            InOutMode = tmpvar3.Substring(0, tmpvar3.IndexOf(vbTab, 1)).Trim
        Catch ex As Exception
            If tmpvar3 <> tmpvar2 Then InOutMode = tmpvar3.Trim
        End Try

        ' Empty or non-numeric modes become "0", which is stored in ReasonCode through @p1.
        If Not (IsNumeric(InOutMode.Trim)) Then
            InOutMode = "0"
        End If

        ' PunchTime is a class-level field, so the last parsed time stays visible to other
        ' members; text that is not a date throws here.
        PunchTime = Convert.ToDateTime(PunchTimeText.ToString)
        ' Numeric cards are padded to 12 digits to match PRESENTCARDNO and CARDNO, for example
        ' "123" becomes "000000000123".
        If IsNumeric(PAYCODE) Then
            EnrollNumberFormat = Convert.ToInt64(PAYCODE).ToString("000000000000")
        Else
            EnrollNumberFormat = PAYCODE
        End If

        Dim TmEnrollNumber As String = ""
        Dim inout As String = ""
        Dim LEDIP As String = ""
        Dim Compno As String = ""
        Dim Branchno As String = ""
        Dim strsql As String = "SELECT ID_NO, IN_OUT, LEDIP from tblMachine where MAC_ADDRESS=@p0"
        ' The machine is joined to its branch by branch name and only the first row is read; with
        ' no row, inout and TmEnrollNumber stay empty, so no direction rule applies and MC_NO is
        ' stored empty.
        strsql = "SELECT ID_NO, IN_OUT, branch, BRANCHCODE,LEDIP from tblMachine, tblbranch where MAC_ADDRESS=@p0 and tblMachine.branch=tblbranch.BRANCHNAME"

        Dim data As New DataSet
        If servername = "Access" Then
            adapA = New OleDbDataAdapter(strsql, constrAccess)
            AddQueryParameters(adapA.SelectCommand, machine)
            adapA.Fill(data)
        Else
            adap = New SqlDataAdapter(strsql, constr)
            AddQueryParameters(adap.SelectCommand, machine)
            adap.Fill(data)
        End If
        If (data.Tables(0).Rows.Count > 0) Then
            TmEnrollNumber = data.Tables(0).Rows(0).Item("ID_NO").ToString.Trim
            inout = data.Tables(0).Rows(0).Item("IN_OUT").ToString.Trim
            LEDIP = data.Tables(0).Rows(0).Item("LEDIP").ToString.Trim
            Branchno = data.Tables(0).Rows(0).Item("BRANCHCODE").ToString.Trim
            Compno = data.Tables(0).Rows(0).Item("branch").ToString.Trim
        End If

        ' For "B" machines the direction comes from how many punches this card already has that
        ' day: an even count gives "I" and an odd count gives "O", so 0 gives I, 1 gives O and 2
        ' gives I.
        If inout = "B" Then
            Dim ds As New DataSet
            Dim strSql1 As String
            If servername = "Access" Then
                ' Both branches compare the day as yyyy-MM-dd text, using FORMAT in Access and
                ' CONVERT style 23 in SQL Server.
                strSql1 = "select count (CARDNO) from MachineRawPunch where CARDNO = @p0 and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = '" & Convert.ToDateTime(PunchTimeText.ToString).ToString("yyyy-MM-dd") & "'"
                Dim adp As OleDbDataAdapter = New OleDbDataAdapter(strSql1, constrAccess)
                AddQueryParameters(adp.SelectCommand, EnrollNumberFormat)
                adp.Fill(ds)
            Else
                strSql1 = "select count (CARDNO) from MachineRawPunch where CARDNO = @p0 and convert(varchar, OFFICEPUNCH, 23) = '" & Convert.ToDateTime(PunchTimeText.ToString).ToString("yyyy-MM-dd") & "'"
                Dim adp As SqlDataAdapter = New SqlDataAdapter(strSql1, constr)
                AddQueryParameters(adp.SelectCommand, EnrollNumberFormat)
                adp.Fill(ds)
            End If

            If ds.Tables(0).Rows(0).Item(0) = 0 Then
                inout = "I"
            Else
                If (ds.Tables(0).Rows(0).Item(0) Mod 2) = 0 Then
                    inout = "I"
                Else
                    inout = "O"
                End If

            End If
        ElseIf inout = "D" Then
            ' For "D" machines the third field decides the direction, and any value other than "0"
            ' or "1" leaves inout as "D".
            If EnrollNumber = "0" Then
                inout = "I"
            ElseIf EnrollNumber = "1" Then
                inout = "O"
            End If
        End If

        ' When no employee has this padded card, nothing is written and NotProcessDB runs instead.
        strsql = "select * from tblemployee, EmployeeGroup where PRESENTCARDNO=@p0 and EmployeeGroup.GroupId=TblEmployee.EmployeeGroupId"
        data = New DataSet
        If servername = "Access" Then
            adapA = New OleDbDataAdapter(strsql, constrAccess)
            AddQueryParameters(adapA.SelectCommand, EnrollNumberFormat)
            adapA.Fill(data)
        Else
            adap = New SqlDataAdapter(strsql, constr)
            AddQueryParameters(adap.SelectCommand, EnrollNumberFormat)
            adap.Fill(data)
        End If
        Dim TmEmpName As String = ""
        Dim TmpCardNo As String = ""
        Dim EmpId As Integer
        If (data.Tables(0).Rows.Count > 0) Then
            TmEmpName = data.Tables(0).Rows(0).Item("EMPNAME").ToString.Trim
            TmpCardNo = data.Tables(0).Rows(0).Item("Paycode").ToString.Trim
            EmpId = CType(data.Tables(0).Rows(0).Item("Id"), Integer)
            Branchno = data.Tables(0).Rows(0).Item("COMPANYCODE").ToString.Trim
            ' MachineRawPunch gets the time with seconds forced to 00. The parameters are @p0
            ' card, @p1 in/out mode as ReasonCode, @p2 machine ID_NO as MC_NO, @p3 employee
            ' Paycode and @p4 verify label.
            strsql = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) values(@p0,'" + Convert.ToDateTime(PunchTimeText.ToString).ToString("yyyy-MM-dd HH:mm:00") + "','N', 'N',@p1,@p2,'" + inout + "',@p3,'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "',@p4 ) "
            Dim vSql As String = ""
            ' MachineRawPunchAll keeps the real seconds only when AllowSeconds is "Y".
            If AllowSeconds = "Y" Then
                vSql = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) values(@p0,'" + Convert.ToDateTime(PunchTimeText.ToString).ToString("yyyy-MM-dd HH:mm:ss") + "','N', 'N',@p1,@p2,'" + inout + "',@p3,'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "',@p4 ) "
            Else
                vSql = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[DownloadedTime],[VerifyMode]) values(@p0,'" + Convert.ToDateTime(PunchTimeText.ToString).ToString("yyyy-MM-dd HH:mm:00") + "','N', 'N',@p1,@p2,'" + inout + "',@p3,'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "',@p4 ) "
            End If
            Dim invoker As invokeDelegate
            Try
                If servername = "Access" Then
                    If (constrAccess.State <> ConnectionState.Open) Then
                        constrAccess.Open()
                    End If
                    ' Each insert has its own Try with an empty Catch, so a failing first insert
                    ' does not stop the second, and neither failure is reported.
                    Try
                        cmd1 = New OleDbCommand(strsql, constrAccess)
                        AddQueryParameters(cmd1, EnrollNumberFormat, InOutMode, TmEnrollNumber, TmpCardNo, VerifyMode)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try
                    Try
                        cmd1 = New OleDbCommand(vSql, constrAccess)
                        AddQueryParameters(cmd1, EnrollNumberFormat, InOutMode, TmEnrollNumber, TmpCardNo, VerifyMode)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try

                    ' The connection is closed after both inserts, before the parallel thread and
                    ' the SMS step run.
                    If (constrAccess.State <> ConnectionState.Closed) Then
                        constrAccess.Close()
                    End If
                Else
                    If (constr.State <> ConnectionState.Open) Then
                        constr.Open()
                    End If
                    Try
                        cmd = New SqlCommand(strsql, constr)
                        AddQueryParameters(cmd, EnrollNumberFormat, InOutMode, TmEnrollNumber, TmpCardNo, VerifyMode)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try
                    Try
                        cmd = New SqlCommand(vSql, constr)
                        AddQueryParameters(cmd, EnrollNumberFormat, InOutMode, TmEnrollNumber, TmpCardNo, VerifyMode)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try

                    If (constr.State <> ConnectionState.Closed) Then
                        constr.Close()
                    End If
                End If

                ' sendParallel runs on its own thread with the padded card and the raw time text,
                ' and this method does not wait for it.
                If IsParallel = "Y" Then
                    Dim parallelThread As New Thread(Sub() sendParallel(EnrollNumberFormat, PunchTimeText))
                    parallelThread.Start()
                    parallelThread.IsBackground = True
                End If

                ' The SMS policy is loaded on the first call while g_SMSApplicable is empty, and
                ' later calls reuse the globals it set.
                If g_SMSApplicable = "" Then
                    Load_SMS_Policy()
                End If
                If g_SMSApplicable = "Y" Then
                    If g_isAllSMS = "Y" Then
                        Try
                            ' data still holds the employee row here, and a message is built only
                            ' when TELEPHONE1 is not blank.
                            If data.Tables(0).Rows(0).Item("TELEPHONE1").ToString.Trim <> "" Then
                                Dim msgstring As String = ""
                                Dim templateId As String = ""
                                If g_DeviceWiseInOut = "Y" Then
                                    If inout = "I" Then
                                        msgstring = g_InContent1 & " " & Convert.ToDateTime(PunchTimeText.ToString).ToString("yyyy-MM-dd HH:mm") & " " & g_InContent2
                                        templateId = InTemplate
                                    ElseIf inout = "O" Then
                                        msgstring = g_OutContent1 & " " & Convert.ToDateTime(PunchTimeText.ToString).ToString("yyyy-MM-dd HH:mm") & " " & g_OutContent2
                                        templateId = OutTemplate
                                    End If
                                Else
                                    msgstring = g_AllContent1 & " " & Convert.ToDateTime(PunchTimeText.ToString).ToString("yyyy-MM-dd HH:mm") & " " & g_AllContent2
                                    templateId = AllTemplate
                                End If
                                ' Any error in building or passing the message is swallowed here,
                                ' so it never reaches the outer log.
                                msgstring = TmEmpName & " " & msgstring
                                Cn.sendSMS(data.Tables(0).Rows(0).Item("TELEPHONE1").ToString.Trim, msgstring, templateId)
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
            Catch ex As Exception
                ' This catches failures outside the inner Try blocks, such as opening the
                ' connection, starting the thread or loading the policy.
                LogPost("Device Real Time Log Save Error: " & ex.Message)
            End Try

            ' Me.Invoke runs ProcessDB on the form's UI thread and blocks until it returns,
            ' whether or not the inserts succeeded.
            invoker = New invokeDelegate(Sub() ProcessDB(EnrollNumberFormat, PunchTimeText))
            Me.Invoke(invoker)

        Else


            Dim invoker As invokeDelegate
            invoker = New invokeDelegate(AddressOf NotProcessDB)
            Me.Invoke(invoker)
        End If

    End Sub

    ''' <summary>
    ''' Adds one punch to the live grid and photo panel, then reprocesses attendance for the
    ''' employee when a paycode is known.
    ''' </summary>
    Private Overloads Sub SetText(ByVal EnrNum As String, ByVal Paycode As String, ByVal name As String, ByVal verifymode As String, ByVal PunchDate As DateTime, ByVal machine As String, ByVal deviceId As String, ByVal LEDIP As String, ByVal EId As Integer)
        Dim constr As SqlConnection
        Dim constrAccess As OleDbConnection
        If servername = "Access" Then
            constrAccess = New OleDbConnection(ConnectionString)
        Else
            constr = New SqlConnection(ConnectionString)
        End If

        GridView1.AddNewRow()
        Dim rowHandle As Integer = GridView1.GetRowHandle(GridView1.DataRowCount)

        ' Cell values are written only when the handle refers to the new item row; column 0 gets
        ' the running row count.
        If GridView1.IsNewItemRow(rowHandle) Then
            GridView1.SetRowCellValue(rowHandle, GridView1.Columns(0), GridView1.RowCount)
            GridView1.SetRowCellValue(rowHandle, GridView1.Columns(1), EnrNum)
            GridView1.SetRowCellValue(rowHandle, GridView1.Columns(2), Paycode)
            GridView1.SetRowCellValue(rowHandle, GridView1.Columns(3), name)
            GridView1.SetRowCellValue(rowHandle, GridView1.Columns(4), verifymode)
            GridView1.SetRowCellValue(rowHandle, GridView1.Columns(5), PunchDate.ToString("dd MMM yyyy"))
            GridView1.SetRowCellValue(rowHandle, GridView1.Columns(6), PunchDate.ToString("HH:mm"))
            GridView1.SetRowCellValue(rowHandle, GridView1.Columns(7), machine)
            GridView1.SetRowCellValue(rowHandle, GridView1.Columns(8), (deviceId))
        End If
        ' The photo path is relative to the current directory and named by paycode, and LoadAsync
        ' keeps the UI responsive; a missing file clears the previous photo.
        If System.IO.File.Exists("./EmpImages/" & Paycode & ".jpg") Then
            PictureEdit.LoadAsync("./EmpImages/" & Paycode & ".jpg")
        Else
            PictureEdit.Image = Nothing
        End If
        lblTotal.Text = "Total : " & GridView1.RowCount
        ' Above 500 rows the total label is set to 0 and SetupLogListview is called.
        If GridView1.RowCount > 500 Then
            lblTotal.Text = "Total : 0"
            SetupLogListview()
        End If

        If Paycode <> "" Then
            Dim sqlStr As String
            Dim VehicleNo As String
            ' Reprocessing needs an active employee with a matching tblEmployeeShiftMaster row;
            ' otherwise only the grid and photo change.
            sqlStr = "select TblEmployee.PAYCODE,tblEmployee.VehicleNo, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK from TblEmployee, tblEmployeeShiftMaster where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE and TblEmployee.ACTIVE = 'Y' and TblEmployee.PAYCODE = @p0"
            Dim ds As New DataSet
            If servername = "Access" Then
                adapA = New OleDbDataAdapter(sqlStr, constrAccess)
                AddQueryParameters(adapA.SelectCommand, Paycode)
                adapA.Fill(ds)
            Else
                adap = New SqlDataAdapter(sqlStr, constr)
                AddQueryParameters(adap.SelectCommand, Paycode)
                adap.Fill(ds)
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                ' Duplicate removal runs before reprocessing. Round-the-clock employees are
                ' reprocessed from the day before the punch to today, and others from the punch
                ' date, with an extra multi pass when EmpGrpArr(EId).SHIFTTYPE is "M".
                Cn.Remove_Duplicate_Punches(PunchDate, Paycode, EId)
                VehicleNo = ds.Tables(0).Rows(0).Item("VehicleNo").ToString
                If ds.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString = "Y" Then
                    Cn.Process_AllRTC(PunchDate.AddDays(-1), Now.Date, Paycode, Paycode, EId)
                Else
                    Cn.Process_AllnonRTC(PunchDate, Now.Date, Paycode, Paycode, EId)
                    If EmpGrpArr(EId).SHIFTTYPE = "M" Then
                        Cn.Process_AllnonRTCMulti(PunchDate, Now.Date, Paycode, Paycode, EId)
                    End If
                End If
                ' The LED address is kept in TmpLED before LEDPeDIkhana is called with the vehicle
                ' number.
                If LEDIP <> "" Then
                    TmpLED = LEDIP
                    LEDPeDIkhana(VehicleNo, LEDIP)
                End If
                XtraMasterTest.LabelControlStatus.Text = ""
                ' DoEvents lets the cleared status label repaint before control returns.
                Application.DoEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Splits a line-feed separated buffer and passes each line to saveoplog, recursing once per
    ''' line; any exception ends the loop silently.
    ''' </summary>
    Public Sub oplogprocess(ByVal sBuffer As String)
        Try
            Dim lastcomma As Integer
            ' The search starts at index 1, so a line feed at position 0 is skipped.
            lastcomma = sBuffer.IndexOf(vbLf, 1)
            Dim tmpvar As String = ""
            ' With no line feed found, saveoplog receives an empty string and the recursion stops
            ' because lastcomma is not positive.
            If lastcomma > 0 Then
                tmpvar = sBuffer.Substring(0, lastcomma)
            End If
            saveoplog(tmpvar)
            Dim tmpremaining As String = sBuffer.Substring(lastcomma + 1)
            If tmpremaining <> "" AndAlso lastcomma > 0 Then
                oplogprocess(tmpremaining)
            End If
        Catch
        End Try
    End Sub

    Private Shared Sub AddQueryParameters(ByVal command As System.Data.Common.DbCommand, ByVal ParamArray values() As String)
        For i As Integer = 0 To values.Length - 1
            Dim parameter As System.Data.Common.DbParameter = command.CreateParameter()
            parameter.ParameterName = "@p" & i
            ' A Nothing value is sent as an empty string.
            parameter.Value = If(values(i), "")
            command.Parameters.Add(parameter)
        Next
    End Sub

End Class
