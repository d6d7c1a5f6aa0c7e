' Backs a settings screen for two kinds of configuration: which branches, report types, companies,
' departments and employees receive automatic report emails and at what time, and the SMTP account
' used to send mail. Every data access uses OleDb with Common.con1 when Common.servername is
' "Access" and SqlClient with Common.con otherwise. The save handlers first read the target table
' to choose between UPDATE and INSERT, and open the connection only for the write. The popup
' handlers turn stored comma-separated codes back into grid selections, and a test button sends
' one message through the entered SMTP settings.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Net.Mail
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public Class XtraReportEmailSetting
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' When the location popup opens, the comma-separated codes in its edit value become row
    ''' selections in GridViewBranch, so the popup shows what was saved; for example "01,02" selects
    ''' the rows whose BRANCHCODE is "01" and "02".
    ''' </summary>
    Private Sub PopupContainerEditLocation_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEditLocation.QueryPopUp

        Dim val As Object = PopupContainerEditLocation.EditValue
        ' Clearing first means rows selected during an earlier opening do not stay selected
        ' alongside the current codes.
        GridViewBranch.ClearSelection()
        If val Is Nothing Then
            GridViewBranch.ClearSelection()
        Else
            ' Splitting on commas gives one code per piece; each piece is trimmed before the
            ' lookup, so "01, 02" finds the same rows as "01,02".
            Dim tst As String() = val.ToString().Split(",")
            For Each s As String In tst
                If s.Trim.Length = 1 Then
                    s = s.Trim + "  "
                ElseIf s.Trim.Length = 2 Then
                    s = s.Trim + " "
                End If
                ' LocateByValue returns the handle of the row whose BRANCHCODE cell equals the
                ' trimmed code, and SelectRow adds that row to the selection.
                Dim rowHandle As Integer = GridViewBranch.LocateByValue("BRANCHCODE", s.Trim)
                GridViewBranch.SelectRow(rowHandle)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Works like the location handler but restores selections in GridViewReports by matching the
    ''' ReportType column.
    ''' </summary>
    Private Sub PopupContainerEditReports_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEditReports.QueryPopUp

        Dim val As Object = PopupContainerEditReports.EditValue
        GridViewReports.ClearSelection()
        If val Is Nothing Then
            GridViewReports.ClearSelection()
        Else
            Dim tst As String() = val.ToString().Split(",")
            For Each s As String In tst
                If s.Trim.Length = 1 Then
                    s = s.Trim + "  "
                ElseIf s.Trim.Length = 2 Then
                    s = s.Trim + " "
                End If
                Dim rowHandle As Integer = GridViewReports.LocateByValue("ReportType", s.Trim)
                GridViewReports.SelectRow(rowHandle)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads only active employees with a non-empty E_MAIL1 into GridControlEmp, so every employee
    ''' offered for selection has an address to mail to.
    ''' </summary>
    Private Sub setEmpGrid()
        Dim strsql As String = "select * from " & _
                               "TblEmployee where E_MAIL1 <> '' and ACTIVE='Y'"
        Dim Adap As SqlDataAdapter
        Dim adapA As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        ' The backend choice repeats in every data method here: "Access" means OleDb over
        ' Common.con1, and any other value means SqlClient over Common.con.
        If Common.servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(strsql, Common.con1)
            dt = New DataTable("TblEmployee")
            adapA.Fill(dt)
        Else
            Adap = New SqlDataAdapter(strsql, Common.con)
            dt = New DataTable("TblEmployee")
            Adap.Fill(dt)
        End If

        GridControlEmp.DataSource = dt
    End Sub

    ''' <summary>
    ''' Loads only branches with a non-empty Email column into GridControlBranch.
    ''' </summary>
    Private Sub setBranchGrid()
        Dim strsql As String = "select * from tblbranch where Email <> ''"
        Dim Adap As SqlDataAdapter
        Dim adapA As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        If Common.servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(strsql, Common.con1)
            dt = New DataTable("tblbranch")
            adapA.Fill(dt)
        Else
            Adap = New SqlDataAdapter(strsql, Common.con)
            dt = New DataTable("tblbranch")
            Adap.Fill(dt)
        End If

        GridControlBranch.DataSource = dt
    End Sub

    ''' <summary>
    ''' Copies the first ReportEmailSetting row into the editors and ignores any further rows; when
    ''' the table is empty, it blanks every selection and sets the send time to "10:00".
    ''' </summary>
    Private Sub setformdata()
        Dim ds As New DataSet
        Dim sSql As String
        Dim Adap As SqlDataAdapter
        Dim adapA As OleDb.OleDbDataAdapter

        sSql = "select * from ReportEmailSetting"
        If Common.servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(sSql, Common.con1)
            adapA.Fill(ds)
        Else
            Adap = New SqlDataAdapter(sSql, Common.con)
            Adap.Fill(ds)
        End If

        If ds.Tables(0).Rows.Count > 0 Then

            PopupContainerEditComp.EditValue = ds.Tables(0).Rows(0)("CompanyCode").ToString.Trim
            PopupContainerEditLocation.EditValue = ds.Tables(0).Rows(0)("BranchCode").ToString.Trim
            PopupContainerEditDept.EditValue = ds.Tables(0).Rows(0)("DepartmentCode").ToString.Trim
            PopupContainerEditReports.EditValue = ds.Tables(0).Rows(0)("ReportType").ToString.Trim
            ' Unlike the other codes, Paycode is shown without trimming.
            PopupContainerEditEmp.EditValue = ds.Tables(0).Rows(0)("Paycode").ToString

            TextEdit3.Text = ds.Tables(0).Rows(0)("SentTime").ToString.Trim
        Else
            PopupContainerEditComp.EditValue = ""
            PopupContainerEditLocation.EditValue = ""
            PopupContainerEditDept.EditValue = ""
            PopupContainerEditReports.EditValue = ""
            PopupContainerEditEmp.EditValue = ""
            TextEdit3.Text = "10:00"
        End If
    End Sub

    ''' <summary>
    ''' Saves the report-email settings. Location and report type are required, the grid selections
    ''' are turned into g_WhereClause, one statement is written, the action is logged, and the
    ''' editors are reloaded.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        ' EditValue holds a string after setformdata, which sets "" when nothing is stored, so
        ' ToString.Trim here compares text.
        If PopupContainerEditLocation.EditValue.ToString.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Location</size>", "Error")
            PopupContainerEditLocation.Select()
            Exit Sub
        End If

        If PopupContainerEditReports.EditValue.ToString.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Report Type</size>", "Error")
            PopupContainerEditReports.Select()
            Exit Sub
        End If
        Dim Comp = PopupContainerEditComp.EditValue.ToString()
        Dim branch = PopupContainerEditLocation.EditValue.ToString()
        Dim Dept = PopupContainerEditDept.EditValue.ToString()
        Dim report = PopupContainerEditReports.EditValue.ToString()
        Dim Emp = PopupContainerEditEmp.EditValue.ToString()
        Dim sentime = TextEdit3.Text.Trim()

        ' The modifier name is fixed and the timestamp is formatted as "yyyy-MM-dd HH:mm:ss"; both
        ' are built in code and concatenated into the SQL as literals, while the user-entered
        ' values go through parameters.
        Dim LastModifiedBy As String = "admin"
        Dim LastModifieDate As String = Now.ToString("yyyy-MM-dd HH:mm:ss")

        Dim ds As New DataSet
        Dim sSql As String
        Dim Adap As SqlDataAdapter
        Dim adapA As OleDb.OleDbDataAdapter

        ' Builds g_WhereClause from the company, department and branch rows currently selected in
        ' their grids, before the settings are written.
        Set_Filter_Crystal()

        ' The rows are read only so the code can count them and decide between update and insert.
        sSql = "select * from ReportEmailSetting"
        If Common.servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(sSql, Common.con1)
            adapA.Fill(ds)
        Else
            Adap = New SqlDataAdapter(sSql, Common.con)
            Adap.Fill(ds)
        End If

        ' An existing row leads to an update, which has no WHERE and so applies to every row; an
        ' empty table leads to an insert.
        If ds.Tables(0).Rows.Count > 0 Then
            sSql = "Update ReportEmailSetting set BranchCode  = @branch, ReportType = @report, SentTime = @sentime, CompanyCode = @comp, DepartmentCode = @dept, Paycode = @emp, LastModifiedBy = '" & LastModifiedBy & "', LastModifiedDate = '" & LastModifieDate & "'"
        Else
            sSql = "insert into ReportEmailSetting (BranchCode,ReportType,SentTime,CompanyCode,DepartmentCode,Paycode,LastModifiedBy,LastModifiedDate) VALUES(@branch,@report,@sentime,@comp,@dept,@emp,'" & LastModifiedBy & "','" & LastModifieDate & "')"
        End If

        If Common.servername = "Access" Then
            ' The connection is opened only when closed, because Open on an already open
            ' connection throws. It is closed again after the command runs, even when it throws.
            If Common.con1.State = ConnectionState.Closed Then
                Common.con1.Open()
            End If
            cmd1 = New OleDb.OleDbCommand(sSql, Common.con1)
            ' OleDb binds parameters by position, not by name, so these AddWithValue calls
            ' must stay in the same order as their placeholders appear in sSql.
            cmd1.Parameters.AddWithValue("@branch", branch)
            cmd1.Parameters.AddWithValue("@report", report)
            cmd1.Parameters.AddWithValue("@sentime", sentime)
            cmd1.Parameters.AddWithValue("@comp", Comp)
            cmd1.Parameters.AddWithValue("@dept", Dept)
            cmd1.Parameters.AddWithValue("@emp", Emp)
            Try
                cmd1.ExecuteNonQuery()
            Finally
                If Common.con1.State = ConnectionState.Open Then
                    Common.con1.Close()
                End If
            End Try
        Else

            If Common.con.State = ConnectionState.Closed Then
                Common.con.Open()
            End If
            cmd = New SqlCommand(sSql, Common.con)
            ' SqlClient binds parameters by name, but the order is kept identical to the OleDb
            ' branch so the two stay easy to compare.
            cmd.Parameters.AddWithValue("@branch", branch)
            cmd.Parameters.AddWithValue("@report", report)
            cmd.Parameters.AddWithValue("@sentime", sentime)
            cmd.Parameters.AddWithValue("@comp", Comp)
            cmd.Parameters.AddWithValue("@dept", Dept)
            cmd.Parameters.AddWithValue("@emp", Emp)
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Common.con.State = ConnectionState.Open Then
                    Common.con.Close()
                End If
            End Try
        End If
        ' The log entry and success message are reached only if ExecuteNonQuery did not throw; an
        ' exception leaves the method after the Finally closes the connection.
        Common.LogPost("Auto Report Email Setting Save")
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>Success</size>")

        ' Reloading makes the editors show the values as stored, trimmed by setformdata.
        setformdata()
    End Sub

    ''' <summary>
    ''' Builds g_WhereClause as department, company, branch and active conditions joined by ") AND
    ''' (", with the codes selected in each grid ORed together inside a group. Selected group rows
    ''' are skipped.
    ''' </summary>
    Private Sub Set_Filter_Crystal()
        Dim strComp As String = ""
        Dim strDepartment As String = ""
        Dim strBranch As String = ""
        Dim str As String = ""
        Dim companyNames As String = ""

        Dim rowhandles2() As Integer = GridViewComp.GetSelectedRows()
        Dim RowValues2(rowhandles2.Length - 1) As Object
        For ix As Integer = 0 To rowhandles2.Length - 1
            Dim rowHandle2 As Integer = rowhandles2(ix)
            If Not GridViewComp.IsGroupRow(rowHandle2) Then
                ' RowValues2 is sized to the selection count, so index ix lines up with the
                ' selected row being read.
                RowValues2(ix) = GridViewComp.GetRowCellValue(rowHandle2, "COMPANYCODE")
                ' Every selected row except the first is prefixed with " OR ", giving for example
                ' "tblEmployee.CompanyCode = 'C1' OR tblEmployee.CompanyCode = 'C2'".
                If ix <> 0 Then
                    strComp = strComp + " OR "
                End If
                strComp = strComp + "tblEmployee.CompanyCode = "
                strComp = strComp + "'" + RowValues2(ix) + "'"
                companyNames = companyNames & GridViewComp.GetRowCellValue(rowHandle2, "COMPANYNAME") & ", "
            End If
        Next

        Dim rowhandles3() As Integer = GridViewDept.GetSelectedRows()
        Dim RowValues3(rowhandles3.Length - 1) As Object
        For ix As Integer = 0 To rowhandles3.Length - 1
            Dim rowHandle3 As Integer = rowhandles3(ix)
            If Not GridViewDept.IsGroupRow(rowHandle3) Then
                RowValues3(ix) = GridViewDept.GetRowCellValue(rowHandle3, "DEPARTMENTCODE")
                If ix <> 0 Then
                    strDepartment = strDepartment + " OR "
                End If
                strDepartment = strDepartment + "tblEmployee.DepartmentCode = "
                strDepartment = strDepartment + "'" + RowValues3(ix) + "'"
            End If
        Next

        Dim rowhandles1() As Integer = GridViewBranch.GetSelectedRows()
        Dim RowValues(rowhandles1.Length - 1) As Object
        For ix As Integer = 0 To rowhandles1.Length - 1
            Dim rowHandle1 As Integer = rowhandles1(ix)
            If Not GridViewBranch.IsGroupRow(rowHandle1) Then
                RowValues(ix) = GridViewBranch.GetRowCellValue(rowHandle1, "BRANCHCODE")
                If ix <> 0 Then
                    strBranch = strBranch + " OR "
                End If
                strBranch = strBranch + "tblEmployee.BRANCHCODE = "
                strBranch = strBranch + "'" + RowValues(ix) + "'"
            End If
        Next

        ' The active-employee condition is always added, so the clause always holds at least this
        ' condition.
        str = "tblEmployee.Active = 'Y'"
        ' Each non-empty group is followed by ") AND (". For example, departments D1 and D2 plus
        ' branch B1 give " tblEmployee.DepartmentCode = 'D1' OR tblEmployee.DepartmentCode = 'D2')
        ' AND ( tblEmployee.BRANCHCODE = 'B1') AND ( tblEmployee.Active = 'Y') AND (".
        g_WhereClause = IIf(Len(Trim(strDepartment)) = 0, "", " " + Trim(strDepartment) + ") AND (") & IIf(Len(Trim(strComp)) = 0, "", " " + Trim(strComp) + ") AND (") & IIf(Len(Trim(strBranch)) = 0, "", " " + Trim(strBranch) + ") AND (") & IIf(Len(Trim(str)) = 0, "", " " + Trim(str) + ") AND (")
        If g_WhereClause = "(" Then
            g_WhereClause = ""
        End If
        If Len(Trim(g_WhereClause)) <> 0 Then
            ' The string has one leading space, so Trim.Length is its length minus one. Removing
            ' from Trim.Length - 5 therefore drops the last six characters, " AND (", and keeps
            ' the closing ")". The traced example ends as "...tblEmployee.Active = 'Y')".
            g_WhereClause = g_WhereClause.Remove(g_WhereClause.Trim.Length - 5)
        End If
    End Sub

    ''' <summary>
    ''' Saves the SMTP account settings from the form into tblMailSetup. The existing rows are read
    ''' only to choose between update and insert.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click

        Dim ds As New DataSet
        Dim sSql As String
        Dim Adap As SqlDataAdapter
        Dim adapA As OleDb.OleDbDataAdapter

        sSql = "select * from tblMailSetup"
        If Common.servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(sSql, Common.con1)
            adapA.Fill(ds)
        Else
            Adap = New SqlDataAdapter(sSql, Common.con)
            Adap.Fill(ds)
        End If
        Dim S_Server = TextServer.Text.Trim()
        Dim S_sender = TextSender.Text.Trim()
        Dim S_type = ComboType.Text.Trim()
        Dim S_username = TextUser.Text.Trim()
        Dim S_password = TextPwd.Text.Trim()
        Dim S_enable As String
        ' The toggle is stored as "Y" or "N"; the test handler uses the same toggle as the
        ' EnableSsl flag.
        If ToggleSwitch1.IsOn Then
            S_enable = "Y"
        Else
            S_enable = "N"
        End If

        Dim S_Port = TextPort.Text.Trim()
        Dim S_SName = TextSenderName.Text.Trim()
        Dim S_CC = TextCC.Text.Trim()
        ' As with the report settings, an update without WHERE rewrites every row, and an insert
        ' is used only when the table is empty.
        If ds.Tables(0).Rows.Count > 0 Then
            sSql = "update tblMailSetup set [Server]=@p0, [sender]=@p1, [type]=@p2, [username]=@p3, [password]=@p4, [IsEnable]=@p5, [Port] = @p6, [SenderName]=@p7, [CCMail]=@p8"
        Else
            sSql = "INSERT into tblMailSetup ([Server], [sender], [type], [username], [password], [IsEnable], [Port], [SenderName], [CCMail]) VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)"
        End If
        ' The array order matches the @p0 to @p8 placeholders in both statements, so the loop's
        ' names line up, and the positional binding of OleDb receives the values in the right
        ' order.
        Dim prmValues() As String = {S_Server, S_sender, S_type, S_username, S_password, S_enable, S_Port, S_SName, S_CC}

        If Common.servername = "Access" Then
            If Common.con1.State = ConnectionState.Closed Then
                Common.con1.Open()
            End If
            cmd1 = New OleDb.OleDbCommand(sSql, Common.con1)
            For i As Integer = 0 To prmValues.Length - 1
                cmd1.Parameters.AddWithValue("@p" & i, prmValues(i))
            Next
            Try
                cmd1.ExecuteNonQuery()
            Finally
                If Common.con1.State = ConnectionState.Open Then
                    Common.con1.Close()
                End If
            End Try
        Else

            If Common.con.State = ConnectionState.Closed Then
                Common.con.Open()
            End If
            cmd = New SqlCommand(sSql, Common.con)
            For i As Integer = 0 To prmValues.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, prmValues(i))
            Next
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Common.con.State = ConnectionState.Open Then
                    Common.con.Close()
                End If
            End Try
        End If
        Common.LogPost("Email Setting Save")
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>Success</size>")

    End Sub

    ''' <summary>
    ''' Sends a test message to the address in TextEditTest using the values currently typed on the
    ''' form, not the stored ones, so the settings can be tried before saving.
    ''' </summary>
    Private Sub SimpleButtonTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonTest.Click
        If TextEditTest.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Valid Email Id</size>", "<size=9>Error</size>")
            Exit Sub
        End If

        If emailaddresscheck(TextEditTest.Text.Trim) = False Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Valid Email Id</size>", "<size=9>Error</size>")
            Exit Sub
        End If

        ' The wait cursor is reset on both exits: in the Catch before its Exit Sub, and after a
        ' successful send.
        Cursor = Cursors.WaitCursor
        Dim S_Server = TextServer.Text.Trim()
        Dim S_sender = TextSender.Text.Trim()
        Dim S_username = TextUser.Text.Trim()
        Dim S_password = TextPwd.Text.Trim()
        Dim S_enable As Boolean
        If ToggleSwitch1.IsOn Then
            S_enable = True
        Else
            S_enable = False
        End If

        Dim S_Port = TextPort.Text.Trim()
        Dim S_SName = TextSenderName.Text.Trim()
        ' The client and message are created before the Try so the Finally can dispose them
        ' whether the send succeeds or throws.
        Dim SmtpServer As New SmtpClient()
        Dim mail As New MailMessage()
        SmtpServer.UseDefaultCredentials = False
        ' The username field is used as the login name, or the sender address when it is empty.
        SmtpServer.Credentials = New Net.NetworkCredential(If(S_username <> "", S_username, S_sender), S_password)
        Try
        ' The port text must parse as an Int16 (-32768 to 32767). Empty or non-numeric text throws
        ' here and is reported by the Catch below.
        SmtpServer.Port = Convert.ToInt16(S_Port)
        SmtpServer.EnableSsl = S_enable
        SmtpServer.Host = S_Server

        mail = New MailMessage()
        ' MailAddress throws on a malformed sender, and the Catch reports that message.
        mail.From = New MailAddress(S_sender)

            ' The recipient was already checked by emailaddresscheck, so format errors here come
            ' only from the sender or CC fields.
            mail.To.Add(TextEditTest.Text.Trim)

            If TextCC.Text.Trim <> "" Then
                ' MailAddressCollection.Add accepts a comma-separated list, so several CC
                ' addresses can be entered in one field.
                mail.CC.Add(TextCC.Text.Trim)
            End If

            mail.IsBodyHtml = True
            mail.IsBodyHtml = True
            mail.Subject = "dralaVia Test Mail"
            mail.Body = "This is test mail sent from dralaVia on " + Now.ToString("dd/MM/yyyy")

            ' Connection, authentication and send failures all throw and are shown by the Catch as
            ' the exception message.
            SmtpServer.Send(mail)
        Catch ex As Exception
            Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.ToString.Trim & "</size>", "<size=9>dralaVia</size>")
            Exit Sub
        Finally
            ' The Finally also runs after the Catch's Exit Sub, so both objects are disposed on
            ' the failure path.
            mail.Dispose()
            SmtpServer.Dispose()
        End Try
        Common.LogPost("Test Mail Sent")
        Cursor = Cursors.Default
        XtraMessageBox.Show(ulf, "<size=10>Mail Sent</size>", "<size=9>Success</size>")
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
End Class
