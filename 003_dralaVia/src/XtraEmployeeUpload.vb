Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

''' <summary>
''' Imports employees from the first worksheet of a chosen Excel workbook into either an Access
''' database (through Common.con1 and OleDb) or SQL Server (through Common.con and SqlClient),
''' picked by Common.servername. The button handler checks that a file was chosen, then
''' CmdEmployeeUpdate opens the workbook through Excel automation and walks the rows from row 2. For
''' each row it resolves company, department, branch, grade and category codes by name, creating
''' missing ones, picks an employee group, and passes everything to Emp_Update. Emp_Update writes
''' tblEmployee, copies the group's shift settings into tblEmployeeShiftMaster and can add a tbluser
''' login. After the last row, Common's cached lists are reloaded and the form closes.
''' </summary>
Public Class XtraEmployeeUpload
    Dim APP As Excel.Application
    Dim worksheet As Excel.Worksheet
    Dim workbook As Excel.Workbook
    Dim numRow As Integer
    Dim numCol As Integer
    ''' <summary>
    ''' Look-and-feel passed to every XtraMessageBox.Show call here, so each dialog is drawn with
    ''' the skin set in the constructor.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    ''' <summary>
    ''' Reassigned to a new SqlCommand before each SQL Server statement in both CmdEmployeeUpdate
    ''' and Emp_Update, so it only ever holds the most recent command.
    ''' </summary>
    Dim cmd As New SqlCommand
    ''' <summary>
    ''' OleDb counterpart of cmd, reassigned the same way for each Access statement.
    ''' </summary>
    Dim cmd1 As New OleDbCommand
    Dim comclass As New Common
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Binds the look-and-feel to this form and picks a named DevExpress skin for it.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Add any initialization after the InitializeComponent() call.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub
    Private Sub XtraEmployeeUpload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts with an empty path, so the upload button rejects the click until a file has been
        ' picked.
        TextEdit1.Text = ""
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Blank or whitespace-only paths stop here, before Excel is started or any data is read.
        If TextEdit1.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the file to upload</size>", "<size>Error</size>")
            Exit Sub
        End If
        ' Logging runs after CmdEmployeeUpdate returns, whether it finished, showed an error and
        ' exited, or closed the form on success.
        CmdEmployeeUpdate()
        Common.LogPost("Employee Excel Import")
    End Sub
    Private Sub TextEdit1_Click(sender As Object, e As EventArgs) Handles TextEdit1.Click
        ' Clicking the text box opens the file picker instead of accepting typed input.
        Dim op As New OpenFileDialog
        op.Filter = "Office Files|*.xlsx;*.xls;"
        ' The dialog result is ignored; on Cancel FileName comes back empty, which clears the text
        ' box and makes the upload button refuse to run.
        op.ShowDialog()
        TextEdit1.Text = op.FileName
    End Sub
    ''' <summary>
    ''' Does the whole import on the UI thread. It holds one Excel instance for the run, disables
    ''' the form's controls while rows are processed, and reads cells by fixed column numbers. Every
    ''' database statement stands alone, so rows already written stay in the database when a later
    ''' row fails. Each exit path quits Excel before showing its message.
    ''' </summary>
    Private Sub CmdEmployeeUpdate()
        Dim sSql As String
        Dim xlApp As Excel.Application
        Dim xlWorkBook As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet
        Dim filePath As Object
        Dim ds, dsexist, dsTemp As DataSet
        Dim mAddress1 As String
        Dim mCat As String = Nothing
        Dim mDept As String = Nothing
        Dim mdesig As String = Nothing
        Dim MMSEX As String
        Dim mbranch As String
        Dim mComp As String
        Dim mName As String
        Dim mPaycode As String
        Dim mgrade As String
        Dim mShift As String
        Dim mCardno As String
        Dim mPrasentcardno As String
        Dim mFather As String
        Dim mtel1 As String
        Dim mpinCode As String
        Dim mOtApplicable As String
        Dim mUid As String
        Dim mPan As String
        Dim mMachineCard As String
        Dim mAddress2 As String
        Dim mEmail As String
        Dim mDeptInCharge As String
        Dim mGrpId As String
        Dim mUsert As String
        Dim EmpGroup As String
        ' Worksheet row index; it stays 0 until the workbook opens and is then set to the first
        ' data row.
        Dim j As Integer
        j = 0
        ' Wait cursor for the run; every exit path that shows a message sets it back first.
        Cursor = Cursors.WaitCursor
        filePath = TextEdit1.Text.Trim
        Try
            ' A failure here is swallowed and leaves xlApp Nothing, so the check below makes a
            ' second attempt; if that attempt throws too, the outer Catch reports the message.
            Try : xlApp = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application) : Catch : End Try
            If Err.Number <> 0 OrElse xlApp Is Nothing Then
                xlApp = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
            End If
            ' Clears the VB Err object, which the swallowed attempt may have set, so a stale error
            ' number does not linger.
            Err.Clear()
            ' Opens the selected file in the automated Excel instance; a missing or unreadable
            ' file throws into the Catch below.
            xlWorkBook = xlApp.Workbooks.Open(filePath)
            ' Row 1 is treated as the header, so data starts at row 2. Setting j only after the
            ' open succeeds keeps it 0 on failure.
            j = 2
        Catch ex As Exception
            ' Quits the Excel instance before leaving, so no background Excel process stays
            ' running after a failed open.
            If xlApp IsNot Nothing Then xlApp.Quit()
            Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>" + ex.Message.ToString.Trim + "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try
        Try
            ' Worksheets are 1-based in Excel automation, so this takes the first sheet whatever
            ' its name.
            xlWorkSheet = xlWorkBook.Worksheets(1)
        Catch ex As Exception
            xlApp.Quit()
            Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>Sheet not found</size>", "<size=9>Success</size>")
            Exit Sub
        End Try
        Dim ctrl As Control
        Try
            ' Disables each control on the form so the upload cannot be started again while
            ' DoEvents below keeps the window responsive. The Catch and the normal end of the
            ' method turn them back on.
            For Each ctrl In Controls
                ctrl.Enabled = False
            Next
            ' Column layout read per row: 1 card, 2 paycode, 3 name, 4 guardian, 5 company, 6
            ' department, 7 group, 8 grade, 9 category, 10 joining date, 11 birth date, 12
            ' designation, 13 sex, 14 branch, 15 e-mail, 16 address 1, 17 pin code, 18 telephone,
            ' 19 and 20 two ID numbers, 21 machine card, 22 address 2. The loop stops at the first
            ' row whose column 1 has no value.
            Do While xlWorkSheet.Cells(j, 1).value <> Nothing
                ' Numeric card numbers are zero-padded to 12 digits, so 4512 becomes 000000004512.
                ' A value such as 12.5 passes IsNumeric, but Convert.ToInt64 on that string
                ' throws, which ends the whole import through the outer Catch.
                If IsNumeric(xlWorkSheet.Cells(j, 1).value.ToString) = True Then
                    mCardno = Convert.ToInt64(CType(xlWorkSheet.Cells(j, 1).value.ToString, String)).ToString("000000000000")
                Else
                    ' Non-numeric card values are kept exactly as typed, with no padding or
                    ' trimming.
                    mCardno = CType(xlWorkSheet.Cells(j, 1).value.ToString, String)
                End If
                ' A card value of only spaces skips the row. Incrementing j before Continue
                ' matters: without it the loop would test the same row forever.
                If Trim(mCardno) = "" Then j = j + 1 : Continue Do
                ' The present card number is always the same value as the card number here.
                mPrasentcardno = mCardno
                mPaycode = Trim(xlWorkSheet.Cells(j, 2).value)
                ' Shows progress on another form's status label; DoEvents lets it repaint during
                ' the long loop.
                XtraMasterTest.LabelControlStatus.Text = "Uploading Employee " & mPaycode
                Application.DoEvents()

                Dim Mdoj As DateTime
                Dim Mdob As DateTime
                Dim MdojS As String
                Dim MdobS As String
                ' Name is cut to its first 25 characters and guardian to 30, before any further
                ' cleaning.
                mName = Mid(CType(xlWorkSheet.Cells(j, 3).value, String), 1, 25)
                mFather = Mid(CType(xlWorkSheet.Cells(j, 4).value, String), 1, 30)
                Try
                    ' Joining date comes from column 10 through Convert.ToDateTime on the trimmed
                    ' text, so a blank or unparsable cell falls into the Catch.
                    Mdoj = Convert.ToDateTime(Trim(xlWorkSheet.Cells(j, 10).value))
                    MdojS = Mdoj.ToString("yyyy-MM-dd")
                Catch ex As Exception
                    Mdoj = Now
                    ' Falls back to the first day of the current month: on day 17, AddDays(-16)
                    ' lands on day 1. The time of day is kept, which is why this branch formats
                    ' with hours, minutes and seconds while the parsed branch gives only the date.
                    Mdoj = Mdoj.AddDays(-(Now.Day - 1))
                    MdojS = Mdoj.ToString("yyyy-MM-dd HH:mm:ss")
                End Try
                Try
                    ' Birth date from column 11; any blank or unparsable value becomes a fixed
                    ' early date taken from the literal below.
                    Mdob = Convert.ToDateTime(Trim(xlWorkSheet.Cells(j, 11).value))
                    MdobS = Mdob.ToString("yyyy-MM-dd")
                Catch ex As Exception
                    Mdob = Convert.ToDateTime("1800-01-01 00:00:00")
                    MdobS = Mdob.ToString("yyyy-MM-dd")
                End Try
                ' Only the first character of the sex column is kept.
                MMSEX = Mid(xlWorkSheet.Cells(j, 13).value, 1, 1)
                mdesig = Mid(Trim(xlWorkSheet.Cells(j, 12).value), 1, 25)
                mEmail = Mid(Trim(xlWorkSheet.Cells(j, 15).value), 1, 50)
                mAddress1 = Mid(Trim(xlWorkSheet.Cells(j, 16).value), 1, 100)
                ' Strips apostrophes and backticks and turns commas into spaces, so 12, O'Neil St
                ' becomes 12  ONeil St. Emp_Update applies the same cleaning again.
                mAddress1 = mAddress1.Replace("'", "").Replace("`", "").Replace(",", " ")
                mpinCode = Mid(Trim(xlWorkSheet.Cells(j, 17).value), 1, 8)
                mtel1 = Mid(Trim(xlWorkSheet.Cells(j, 18).value), 1, 20)
                mUid = Mid(Trim(xlWorkSheet.Cells(j, 19).value), 1, 20)
                mPan = Mid(Trim(xlWorkSheet.Cells(j, 20).value), 1, 20)
                mMachineCard = Mid(Trim(xlWorkSheet.Cells(j, 21).value), 1, 20)
                ' Address 2 is read in its own Try. If it throws, mAddress2 keeps the value set
                ' for the previous row, because it is declared outside the loop.
                Try
                    mAddress2 = Mid(Trim(xlWorkSheet.Cells(j, 22).value), 1, 100)
                    mAddress2 = mAddress2.Replace("'", "").Replace("`", "").Replace(",", " ")
                Catch ex As Exception

                End Try
                ' Every imported row gets the same shift and overtime values; the real shift data
                ' is copied from the employee group in Emp_Update.
                mShift = "S01"
                mOtApplicable = "N"
                ' Counts active employees before each row, so rows imported earlier in this run
                ' are included in the count.
                sSql = "select count(paycode) from tblemployee where Active='Y' "
                dsTemp = New DataSet
                If Common.servername = "Access" Then
                    Dim mdaday1 As New OleDbDataAdapter(sSql, Common.con1)
                    mdaday1.Fill(dsTemp)
                Else
                    Dim mdaday1 As New SqlDataAdapter(sSql, Common.con)
                    mdaday1.Fill(dsTemp)
                End If
                Dim empNos As Integer = 0
                Try
                    empNos = Convert.ToInt32(dsTemp.Tables(0).Rows(0)(0).ToString)
                    ' The test is strictly greater than. With a limit of 100 and 100 active
                    ' employees, this row is still imported, giving 101, and the next row stops
                    ' the run.
                    If empNos > license.NoOfUsers Then
                        xlApp.Quit()
                        Cursor = Cursors.Default
                        XtraMessageBox.Show(ulf, "<size=10>Max User License Is " & license.NoOfUsers & "</size>", "<size=9>Success</size>")
                        ' Leaves right away; rows imported before this one stay in the database.
                        Exit Sub
                    End If
                Catch ex As Exception

                End Try

                ' A blank company or the word NONE in any letter case selects every company, and
                ' the first returned row is used below.
                If Trim(CType(xlWorkSheet.Cells(j, 5).value, String)) = "" Or Trim(CType(xlWorkSheet.Cells(j, 5).value, String)).ToUpper = "NONE" Then
                    sSql = "select * from tblcompany"
                Else
                    sSql = "select * from tblcompany where companyname=@companyname"
                End If
                dsTemp = New DataSet

                If Common.servername = "Access" Then
                    Dim msda1 As New OleDbDataAdapter(sSql, Common.con1)
                    ' The parameter is added even when the query has no placeholder. OleDb binds
                    ' by position, so for Access the single value fills the single placeholder
                    ' whatever its name.
                    msda1.SelectCommand.Parameters.AddWithValue("@companyname", Trim(CType(xlWorkSheet.Cells(j, 5).value, String)))
                    msda1.Fill(dsTemp)
                Else
                    Dim msda1 As New SqlDataAdapter(sSql, Common.con)
                    msda1.SelectCommand.Parameters.AddWithValue("@companyname", Trim(CType(xlWorkSheet.Cells(j, 5).value, String)))
                    msda1.Fill(dsTemp)
                End If
                ' An existing company with this name supplies its code; otherwise a new code is
                ' allocated and inserted.
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    mComp = dsTemp.Tables(0).Rows(0).Item("companycode").ToString.Trim
                Else
                    Try
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            ' Access uses val() so the maximum is taken over the numeric value of
                            ' the code text; SQL Server takes max over the column as stored.
                            sSql = "select max(val(companycode)) from tblcompany"
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            sSql = "select max(companycode) from tblcompany"
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If
                        ' An empty table, which gives a blank maximum, or a maximum of 0 both
                        ' start numbering at 001.
                        If dsexist.Tables(0).Rows(0)(0).ToString.Trim = "" Or dsexist.Tables(0).Rows(0)(0).ToString.Trim = "0" Then
                            mComp = "001"
                        Else
                            ' Next code is the maximum plus one as three digits: a maximum of 007
                            ' gives 008. Values past 999 simply get more digits, and past 32767
                            ' Convert.ToInt16 throws into the Catch.
                            mComp = (Convert.ToInt16(dsexist.Tables(0).Rows(0)(0).ToString) + 1).ToString("000")
                        End If

                        ' The new code is written into the SQL text and only the name goes in as a
                        ' parameter.
                        sSql = "insert into tblcompany(companycode,companyname) values('" & mComp & "',@companyname)"
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                            cmd1 = New OleDbCommand(sSql, Common.con1)
                            cmd1.Parameters.AddWithValue("@companyname", Trim(CType(xlWorkSheet.Cells(j, 5).value, String)))
                            cmd1.ExecuteNonQuery()
                            ' The connection is closed after each insert; later statements reopen
                            ' it when they find it closed.
                            Common.con1.Close()
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If
                            cmd = New SqlCommand(sSql, Common.con)
                            cmd.Parameters.AddWithValue("@companyname", Trim(CType(xlWorkSheet.Cells(j, 5).value, String)))
                            cmd.ExecuteNonQuery()
                            Common.con.Close()
                        End If
                    Catch ex As Exception
                        ' If allocation or insert fails, the row falls back to the first company
                        ' code the table returns. With an empty table Rows(0) throws here, outside
                        ' this Try, and the outer Catch ends the import.
                        sSql = "select companycode from tblcompany"
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If
                        mComp = dsexist.Tables(0).Rows(0)(0).ToString.Trim
                    End Try

                End If
                ' Department follows the same lookup, allocate and fallback steps as company,
                ' using column 6 and tbldepartment.
                If Trim(CType(xlWorkSheet.Cells(j, 6).value, String)) = "" Or Trim(CType(xlWorkSheet.Cells(j, 6).value, String)).ToUpper = "NONE" Then
                    sSql = "select * from tbldepartment"
                Else
                    sSql = "select * from tbldepartment where departmentname=@departmentname"
                End If
                dsTemp = New DataSet
                If Common.servername = "Access" Then
                    Dim msdaDept As New OleDbDataAdapter(sSql, Common.con1)
                    msdaDept.SelectCommand.Parameters.AddWithValue("@departmentname", Trim(CType(xlWorkSheet.Cells(j, 6).value, String)))
                    msdaDept.Fill(dsTemp)
                Else
                    Dim msdaDept As New SqlDataAdapter(sSql, Common.con)
                    msdaDept.SelectCommand.Parameters.AddWithValue("@departmentname", Trim(CType(xlWorkSheet.Cells(j, 6).value, String)))
                    msdaDept.Fill(dsTemp)
                End If
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    ' The code column is read by name from the matched department row.
                    mDept = dsTemp.Tables(0).Rows(0).Item("DepartmentCode").ToString.Trim
                Else
                    Try
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            sSql = "select max(val(departmentcode)) from tbldepartment"
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            sSql = "select max(departmentcode) from tbldepartment"
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If
                        If dsexist.Tables(0).Rows(0)(0).ToString.Trim = "" Or dsexist.Tables(0).Rows(0)(0).ToString.Trim = "0" Then
                            mDept = "001"
                        Else
                            ' Same three-digit increment as for company: a maximum of 012 gives
                            ' 013.
                            mDept = (Convert.ToInt16(dsexist.Tables(0).Rows(0)(0).ToString.Trim) + 1).ToString("000")
                        End If

                        sSql = "insert into tbldepartment(departmentcode,departmentname) values('" & mDept & "',@departmentname)"
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                            cmd1 = New OleDbCommand(sSql, Common.con1)
                            cmd1.Parameters.AddWithValue("@departmentname", Trim(CType(xlWorkSheet.Cells(j, 6).value, String)))
                            cmd1.ExecuteNonQuery()
                            Common.con1.Close()
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If
                            cmd = New SqlCommand(sSql, Common.con)
                            cmd.Parameters.AddWithValue("@departmentname", Trim(CType(xlWorkSheet.Cells(j, 6).value, String)))
                            cmd.ExecuteNonQuery()
                            Common.con.Close()
                        End If
                    Catch ex As Exception
                        ' Fallback to the first department code in the table when allocation or
                        ' insert fails.
                        sSql = "select departmentcode from tbldepartment"
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If

                        mDept = dsexist.Tables(0).Rows(0)(0).ToString.Trim
                    End Try
                End If

                ' Branch follows the same pattern with column 14 and tblbranch; a blank or NONE
                ' takes the first branch.
                If Trim(CType(xlWorkSheet.Cells(j, 14).value, String)) = "" Or Trim(CType(xlWorkSheet.Cells(j, 14).value, String)).ToUpper = "NONE" Then
                    sSql = "select * from tblbranch"
                Else
                    sSql = "select * from tblbranch where BRANCHNAME=@BRANCHNAME"
                End If
                dsTemp = New DataSet
                If Common.servername = "Access" Then
                    Dim msda1 As New OleDbDataAdapter(sSql, Common.con1)
                    msda1.SelectCommand.Parameters.AddWithValue("@BRANCHNAME", Trim(CType(xlWorkSheet.Cells(j, 14).value, String)))
                    msda1.Fill(dsTemp)
                Else
                    Dim msda1 As New SqlDataAdapter(sSql, Common.con)
                    msda1.SelectCommand.Parameters.AddWithValue("@BRANCHNAME", Trim(CType(xlWorkSheet.Cells(j, 14).value, String)))
                    msda1.Fill(dsTemp)
                End If
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    mbranch = dsTemp.Tables(0).Rows(0).Item("BRANCHCODE").ToString.Trim
                Else
                    Try
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            sSql = "select max(val(BRANCHCODE)) from tblbranch"
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            sSql = "select max(BRANCHCODE) from tblbranch"
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If
                        If dsexist.Tables(0).Rows(0)(0).ToString.Trim = "" Or dsexist.Tables(0).Rows(0)(0).ToString.Trim = "0" Then
                            mbranch = "001"
                        Else
                            ' Next branch code is the current maximum plus one as three digits,
                            ' starting at 001 for an empty table.
                            mbranch = (Convert.ToInt16(dsexist.Tables(0).Rows(0)(0).ToString.Trim) + 1).ToString("000")
                        End If

                        sSql = "insert into tblbranch(BRANCHCODE,BRANCHNAME) values('" & mbranch & "',@BRANCHNAME)"
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                            cmd1 = New OleDbCommand(sSql, Common.con1)
                            cmd1.Parameters.AddWithValue("@BRANCHNAME", Trim(CType(xlWorkSheet.Cells(j, 14).value, String)))
                            cmd1.ExecuteNonQuery()
                            Common.con1.Close()
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If
                            cmd = New SqlCommand(sSql, Common.con)
                            cmd.Parameters.AddWithValue("@BRANCHNAME", Trim(CType(xlWorkSheet.Cells(j, 14).value, String)))
                            cmd.ExecuteNonQuery()
                            Common.con.Close()
                        End If
                    Catch ex As Exception
                        ' Fallback to the first branch code when creating a new branch fails.
                        sSql = "select BRANCHCODE from tblbranch"
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If
                        mbranch = dsexist.Tables(0).Rows(0)(0).ToString.Trim
                    End Try

                End If

                ' Group names are matched exactly, with no special handling for blank or NONE, and
                ' a missing group is never created.
                sSql = "select * from EmployeeGroup where GroupName=@GroupName"
                dsTemp = New DataSet

                If Common.servername = "Access" Then
                    Dim msda1 As New OleDbDataAdapter(sSql, Common.con1)
                    msda1.SelectCommand.Parameters.AddWithValue("@GroupName", Trim(CType(xlWorkSheet.Cells(j, 7).value, String)))
                    msda1.Fill(dsTemp)
                Else
                    Dim msda1 As New SqlDataAdapter(sSql, Common.con)
                    msda1.SelectCommand.Parameters.AddWithValue("@GroupName", Trim(CType(xlWorkSheet.Cells(j, 7).value, String)))
                    msda1.Fill(dsTemp)
                End If
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    ' Both the group's GroupId and its Id are taken from the matched row: GroupId
                    ' goes into tblEmployee and drives the shift copy, and Id is the key into
                    ' Common.EmpGrpArr in Emp_Update.
                    EmpGroup = dsTemp.Tables(0).Rows(0).Item("GroupId").ToString.Trim
                    mGrpId = dsTemp.Tables(0).Rows(0).Item("Id").ToString.Trim
                Else
                    ' With no matching name the first group by Id is used. Only EmpGroup is set
                    ' here, so mGrpId keeps its value from an earlier row, or Nothing on the first
                    ' row.
                    sSql = "select GroupId from EmployeeGroup order by Id"
                    dsexist = New DataSet
                    If Common.servername = "Access" Then
                        Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                        msda.Fill(dsexist)
                    Else
                        Dim msda As New SqlDataAdapter(sSql, Common.con)
                        msda.Fill(dsexist)

                    End If

                    EmpGroup = dsexist.Tables(0).Rows(0).Item(0).ToString.Trim
                End If
                ' Grade uses the same lookup, allocate and fallback steps with column 8 and
                ' tblgrade.
                If Trim(CType(xlWorkSheet.Cells(j, 8).value, String)) = "" Or Trim(CType(xlWorkSheet.Cells(j, 8).value, String)).ToUpper = "NONE" Then
                    sSql = "select * from tblgrade"
                Else
                    sSql = "select * from tblgrade where gradename=@gradename"
                End If
                dsTemp = New DataSet
                If Common.servername = "Access" Then
                    Dim msdagrade As New OleDbDataAdapter(sSql, Common.con1)
                    msdagrade.SelectCommand.Parameters.AddWithValue("@gradename", Trim(CType(xlWorkSheet.Cells(j, 8).value, String)))
                    msdagrade.Fill(dsTemp)
                Else
                    Dim msdagrade As New SqlDataAdapter(sSql, Common.con)
                    msdagrade.SelectCommand.Parameters.AddWithValue("@gradename", Trim(CType(xlWorkSheet.Cells(j, 8).value, String)))
                    msdagrade.Fill(dsTemp)
                End If
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    mgrade = dsTemp.Tables(0).Rows(0).Item("Gradecode").ToString.Trim
                Else
                    Try
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            sSql = "select max(val(gradecode)) from tblgrade"
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            sSql = "select max(gradecode) from tblgrade"
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If
                        If dsexist.Tables(0).Rows(0)(0).ToString.Trim = "" Or dsexist.Tables(0).Rows(0)(0).ToString.Trim = "0" Then
                            mgrade = "001"
                        Else
                            ' Next grade code is the current maximum plus one as three digits.
                            mgrade = (Convert.ToInt16(dsexist.Tables(0).Rows(0)(0).ToString.Trim) + 1).ToString("000")
                        End If

                        sSql = "insert into tblgrade(gradecode,gradename) values('" & mgrade & "',@gradename)"
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                            cmd1 = New OleDbCommand(sSql, Common.con1)
                            cmd1.Parameters.AddWithValue("@gradename", Trim(CType(xlWorkSheet.Cells(j, 8).value, String)))
                            cmd1.ExecuteNonQuery()
                            Common.con1.Close()
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If
                            cmd = New SqlCommand(sSql, Common.con)
                            cmd.Parameters.AddWithValue("@gradename", Trim(CType(xlWorkSheet.Cells(j, 8).value, String)))
                            cmd.ExecuteNonQuery()
                            Common.con.Close()
                        End If
                    Catch ex As Exception
                        ' Fallback to the first grade code when creating a new grade fails.
                        sSql = "select gradecode from tblgrade"
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If
                        mgrade = dsexist.Tables(0).Rows(0)(0).ToString.Trim
                    End Try

                End If

                ' Preset to 001; each branch below assigns it again or throws.
                mCat = "001"
                ' Category uses the same pattern with column 9 and tblcatagory, whose code column
                ' is cat.
                If Trim(CType(xlWorkSheet.Cells(j, 9).value, String)) = "" Or Trim(CType(xlWorkSheet.Cells(j, 9).value, String)).ToUpper = "NONE" Then
                    sSql = "select * from tblcatagory"
                Else
                    sSql = "select * from tblcatagory where catagoryname=@catagoryname"
                End If
                dsTemp = New DataSet
                If Common.servername = "Access" Then
                    Dim msda1 As New OleDbDataAdapter(sSql, Common.con1)
                    msda1.SelectCommand.Parameters.AddWithValue("@catagoryname", Trim(CType(xlWorkSheet.Cells(j, 9).value, String)))
                    msda1.Fill(dsTemp)
                Else
                    Dim msda1 As New SqlDataAdapter(sSql, Common.con)
                    msda1.SelectCommand.Parameters.AddWithValue("@catagoryname", Trim(CType(xlWorkSheet.Cells(j, 9).value, String)))
                    msda1.Fill(dsTemp)
                End If
                If dsTemp.Tables(0).Rows.Count > 0 Then

                    mCat = dsTemp.Tables(0).Rows(0).Item("Cat").ToString.Trim
                Else
                    Try
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            sSql = "select max(val(cat)) from tblcatagory"
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            sSql = "select max(cat) from tblcatagory"
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If
                        If dsexist.Tables(0).Rows(0)(0).ToString.Trim = "" Or dsexist.Tables(0).Rows(0)(0).ToString.Trim = "0" Then
                            mCat = "001"
                        Else
                            ' Next category code is the current maximum plus one as three digits.
                            mCat = (Convert.ToInt16(dsexist.Tables(0).Rows(0)(0).ToString.Trim) + 1).ToString("000")
                        End If

                        sSql = "insert into tblcatagory(cat,catagoryname) values('" & mCat & "',@catagoryname)"
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                            cmd1 = New OleDbCommand(sSql, Common.con1)
                            cmd1.Parameters.AddWithValue("@catagoryname", Trim(CType(xlWorkSheet.Cells(j, 9).value, String)))
                            cmd1.ExecuteNonQuery()
                            Common.con1.Close()
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If
                            cmd = New SqlCommand(sSql, Common.con)
                            cmd.Parameters.AddWithValue("@catagoryname", Trim(CType(xlWorkSheet.Cells(j, 9).value, String)))
                            cmd.ExecuteNonQuery()
                            Common.con.Close()
                        End If
                    Catch ex As Exception
                        ' Fallback to the first category code when creating a new category fails.
                        sSql = "select cat from tblcatagory"
                        dsexist = New DataSet
                        If Common.servername = "Access" Then
                            Dim msda As New OleDbDataAdapter(sSql, Common.con1)
                            msda.Fill(dsexist)
                        Else
                            Dim msda As New SqlDataAdapter(sSql, Common.con)
                            msda.Fill(dsexist)
                        End If
                        mCat = dsexist.Tables(0).Rows(0)(0).ToString.Trim
                    End Try


                End If

                ' Runs only for Access; the inner check repeats the outer one, so only the OleDb
                ' branch can run.
                If Common.servername = "Access" Then
                    sSql = "select count(*) from tblemployee where active='Y'"
                    ds = New DataSet
                    If Common.servername = "Access" Then
                        Dim ds1 As New OleDbDataAdapter(sSql, Common.con1)
                        ds1.Fill(ds)
                    Else
                        Dim ds1 As New SqlDataAdapter(sSql, Common.con)
                        ds1.Fill(ds)
                    End If

                End If

                ' Doubles each apostrophe, but Emp_Update then removes every apostrophe, so O'Neil
                ' becomes O''Neil here and ONeil in the stored name.
                mName = mName.Replace("'", "''")
                ' mDeptInCharge and mUsert are not assigned anywhere in this method, so they
                ' arrive as Nothing; Emp_Update turns a blank user type into U.
                Emp_Update(mPaycode, mCardno, mComp, mDept, mCat, mgrade, mShift, mName, mdesig, MdojS, MdobS, MMSEX, mFather, mAddress1, mtel1, EmpGroup, mOtApplicable, mPrasentcardno, mEmail, mDeptInCharge, mUsert, mpinCode, mbranch, mUid, mPan, mGrpId, mMachineCard, mAddress2)


                ' Blank-card rows move on at the Continue above; every other row moves on only
                ' here, after Emp_Update returns.
                j = j + 1
            Loop
        Catch ex As Exception
            ' Any exception not caught inside the row ends the import at that row. Rows already
            ' written stay in the database, and the message names the paycode being processed.
            xlApp.Quit()
            Cursor = Cursors.Default
            For Each ctrl In Controls
                ctrl.Enabled = True
            Next
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            XtraMessageBox.Show(ulf, "<size=10> Paycode: " + mPaycode + vbCrLf + ex.Message.ToString.Trim + "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try
        xlApp.Quit()
        ' Reloads Common's cached employee, company, location, device and group data so other
        ' screens see the new rows; the calls run in the order shown.
        Common.loadEmp()
        Common.loadCompany()
        Common.loadLocation()
        Common.loadDevice()
        Common.SetEmpGrpId()
        Common.LoadGroupStruct()
        Cursor = Cursors.Default
        For Each ctrl In Controls
            ctrl.Enabled = True
        Next
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        XtraMessageBox.Show(ulf, "<size=10>Employee Master Updation Completed</size>", "<size=9>Success</size>")
        ' Closes the form after a successful run; the caller still logs the import once this
        ' method returns.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes one imported employee across several tables on the open connection: it inserts a
    ''' minimal tblEmployee row, then updates it with all fields, copies the group's shift settings
    ''' into the shift master table, and can create a login. Nothing is returned. A failure from the
    ''' main update, the login insert or the group-array lookup is not caught here and reaches the
    ''' loop's Catch in CmdEmployeeUpdate.
    ''' </summary>
    Private Sub Emp_Update(ByVal mPaycode As String, ByVal mCARDNO As String, ByVal mComp As String, ByVal mDept As String, ByVal mCat As String, ByVal mgrade As String, ByVal mShift As String, ByVal mName As String, ByVal mDesig As String, ByVal mDateofjoin As Object, ByVal mdateofbirth As Object, ByVal MMSEX As String, ByVal mfather As String, ByVal mAddress1 As String, ByVal mtel1 As String, ByVal EmpGrp As String, ByVal mOtApplicable As String, ByVal mPrintedCardno As String, ByVal mEmail As String, ByVal mHOD As String, ByVal mUsert As String, ByVal mpinCode As String, ByVal mBranch As String, ByVal mUid As String, ByVal mPan As String, ByVal mGrpID As String, ByVal MachineCard As String, ByVal mAddress2 As String)
        Dim sSql As String
        Dim shortt As String
        Dim mTimeSchM As String

        ' Trim turns Nothing into an empty string, so a missing user type, as always sent by
        ' CmdEmployeeUpdate, becomes U.
        If Trim(mUsert) = "" Then mUsert = "U"
        mCARDNO = Trim(mCARDNO)
        ' Both String variables get the text 0 through implicit conversion; they are written into
        ' the shift table for Access below.
        shortt = 0
        mTimeSchM = 0
        mAddress1 = mAddress1.Replace("'", "").Replace("`", "").Replace(",", " ")
        mName = mName.Replace("'", "").Replace("`", "").Replace(",", " ")
        ' Opens the connection once for the statements that follow; it is closed again near the
        ' end of this method.
        If Common.servername = "Access" Then
            If Common.con1.State <> ConnectionState.Open Then
                Common.con1.Open()
            End If
        Else
            If Common.con.State <> ConnectionState.Open Then
                Common.con.Open()
            End If
        End If
        ' Inserts only the key fields with an Excel audit mark and the current timestamp; the full
        ' update below fills in everything else.
        sSql = "Insert Into tblEmployee(Paycode,presentcardno, LastModifiedBy, LastModifiedDate) Values(@Paycode,@presentcardno,'Excel','" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "')"
        Try
            If Common.servername = "Access" Then
                cmd1 = New OleDbCommand(sSql, Common.con1)
                cmd1.Parameters.AddWithValue("@Paycode", mPaycode)
                cmd1.Parameters.AddWithValue("@presentcardno", mCARDNO)
                cmd1.ExecuteNonQuery()
            Else
                cmd = New SqlCommand(sSql, Common.con)
                cmd.Parameters.AddWithValue("@Paycode", mPaycode)
                cmd.Parameters.AddWithValue("@presentcardno", mCARDNO)
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception

        End Try
        ' A guardian of NONE, in any letter case, is stored as empty.
        If mfather.ToUpper = "NONE" Then mfather = ""
        If Common.servername = "Access" Then
            ' Dates are put into the text already formatted as year-month-day; leaving and
            ' validity dates are fixed literals. OleDb binds by position, so the AddWithValue
            ' calls below must stay in the same order as the placeholders in this text.
            sSql = "update tblemployee set EMPNAME = @EMPNAME,GUARDIANNAME = @GUARDIANNAME,PRESENTCARDNO =@PRESENTCARDNO,ACTIVE = 'Y',COMPANYCODE = @COMPANYCODE,DEPARTMENTCODE =@DEPARTMENTCODE,CAT = @CAT,gradecode = @gradecode,EmployeeGroupId=@EmployeeGroupId , DATEOFJOIN ='" & mDateofjoin & "' ,LEAVINGDATE = '1800-01-01 00:00:00' ,DATEOFBIRTH ='" & mdateofbirth & "',DESIGNATION =@DESIGNATION,SEX =@SEX,ADDRESS1 = @ADDRESS1,ADDRESS2 = @ADDRESS2,PINCODE1 =@PINCODE1" & _
                   ",TELEPHONE1 =@TELEPHONE1,E_MAIL1 =@E_MAIL1, BRANCHCODE=@BRANCHCODE, TELEPHONE2 = @TELEPHONE2, PINCODE2=@PINCODE2, ValidityStartDate='2018-01-01 00:00:00', ValidityEndDate='2029-12-31 00:00:00', MachineCard=@MachineCard where PayCode=@PayCode"
            cmd1 = New OleDbCommand(sSql, Common.con1)
            cmd1.Parameters.AddWithValue("@EMPNAME", mName)
            cmd1.Parameters.AddWithValue("@GUARDIANNAME", mfather)
            cmd1.Parameters.AddWithValue("@PRESENTCARDNO", mCARDNO)
            cmd1.Parameters.AddWithValue("@COMPANYCODE", mComp)
            cmd1.Parameters.AddWithValue("@DEPARTMENTCODE", mDept)
            cmd1.Parameters.AddWithValue("@CAT", mCat)
            cmd1.Parameters.AddWithValue("@gradecode", mgrade)
            cmd1.Parameters.AddWithValue("@EmployeeGroupId", EmpGrp)
            ' Designation is cut to 25 characters again here even though the caller already trims
            ' it to that length.
            cmd1.Parameters.AddWithValue("@DESIGNATION", Mid(mDesig, 1, 25))
            cmd1.Parameters.AddWithValue("@SEX", MMSEX)
            cmd1.Parameters.AddWithValue("@ADDRESS1", mAddress1)
            cmd1.Parameters.AddWithValue("@ADDRESS2", mAddress2)
            cmd1.Parameters.AddWithValue("@PINCODE1", mpinCode)
            cmd1.Parameters.AddWithValue("@TELEPHONE1", mtel1)
            cmd1.Parameters.AddWithValue("@E_MAIL1", mEmail)
            cmd1.Parameters.AddWithValue("@BRANCHCODE", mBranch)
            ' Spreadsheet column 19 is stored in TELEPHONE2 and column 20 in PINCODE2.
            cmd1.Parameters.AddWithValue("@TELEPHONE2", mUid)
            cmd1.Parameters.AddWithValue("@PINCODE2", mPan)
            cmd1.Parameters.AddWithValue("@MachineCard", MachineCard)
            cmd1.Parameters.AddWithValue("@PayCode", mPaycode)
            ' If no row with this paycode exists after the insert above, this update changes
            ' nothing and raises no error.
            cmd1.ExecuteNonQuery()
        Else
            sSql = "update tblemployee set EMPNAME = @EMPNAME,GUARDIANNAME = @GUARDIANNAME,PRESENTCARDNO =@PRESENTCARDNO,ACTIVE = 'Y',COMPANYCODE = @COMPANYCODE,DEPARTMENTCODE =@DEPARTMENTCODE,CAT = @CAT,gradecode = @gradecode,EmployeeGroupId=@EmployeeGroupId ,DATEOFJOIN ='" & mDateofjoin & "',LEAVINGDATE = '1800-01-01 00:00:00', DATEOFBIRTH ='" & mdateofbirth & "',DESIGNATION =@DESIGNATION,SEX =@SEX,ADDRESS1 = @ADDRESS1,ADDRESS2 = @ADDRESS2,PINCODE1 =@PINCODE1" & _
                   ",TELEPHONE1 =@TELEPHONE1,E_MAIL1 =@E_MAIL1, BRANCHCODE=@BRANCHCODE, TELEPHONE2 = @TELEPHONE2, PINCODE2=@PINCODE2, ValidityStartDate='2018-01-01 00:00:00', ValidityEndDate='2029-12-31 00:00:00', MachineCard=@MachineCard where PayCode=@PayCode"
            cmd = New SqlCommand(sSql, Common.con)
            cmd.Parameters.AddWithValue("@EMPNAME", mName)
            cmd.Parameters.AddWithValue("@GUARDIANNAME", mfather)
            cmd.Parameters.AddWithValue("@PRESENTCARDNO", mCARDNO)
            cmd.Parameters.AddWithValue("@COMPANYCODE", mComp)
            cmd.Parameters.AddWithValue("@DEPARTMENTCODE", mDept)
            cmd.Parameters.AddWithValue("@CAT", mCat)
            cmd.Parameters.AddWithValue("@gradecode", mgrade)
            cmd.Parameters.AddWithValue("@EmployeeGroupId", EmpGrp)
            cmd.Parameters.AddWithValue("@DESIGNATION", Mid(mDesig, 1, 25))
            cmd.Parameters.AddWithValue("@SEX", MMSEX)
            cmd.Parameters.AddWithValue("@ADDRESS1", mAddress1)
            cmd.Parameters.AddWithValue("@ADDRESS2", mAddress2)
            cmd.Parameters.AddWithValue("@PINCODE1", mpinCode)
            cmd.Parameters.AddWithValue("@TELEPHONE1", mtel1)
            cmd.Parameters.AddWithValue("@E_MAIL1", mEmail)
            cmd.Parameters.AddWithValue("@BRANCHCODE", mBranch)
            cmd.Parameters.AddWithValue("@TELEPHONE2", mUid)
            cmd.Parameters.AddWithValue("@PINCODE2", mPan)
            cmd.Parameters.AddWithValue("@MachineCard", MachineCard)
            cmd.Parameters.AddWithValue("@PayCode", mPaycode)
            cmd.ExecuteNonQuery()
        End If

        Dim dsshift As New DataSet
        Dim msdashift As SqlDataAdapter
        Dim da As OleDbDataAdapter
        ' Loads the employee's group so its shift settings can be copied to the employee.
        sSql = "select * from EmployeeGroup where GroupId = @GroupId "
        If Common.servername = "Access" Then
            da = New OleDbDataAdapter(sSql, Common.con1)
            da.SelectCommand.Parameters.AddWithValue("@GroupId", EmpGrp)
            da.Fill(dsshift)
        Else
            msdashift = New SqlDataAdapter(sSql, Common.con)
            msdashift.SelectCommand.Parameters.AddWithValue("@GroupId", EmpGrp)
            msdashift.Fill(dsshift)
        End If
        Try
            If Common.servername = "Access" Then
                ' The Access table names two of its columns TIME1 and SHORT1, while the SQL Server
                ' statement uses TIME and SHORT. An empty group result makes Rows(0) throw, which
                ' sends control to the update path.
                sSql = "insert into tblEmployeeShiftMaster (PAYCODE,CARDNO,SHIFT,SHIFTTYPE,SHIFTPATTERN,SHIFTREMAINDAYS,LASTSHIFTPERFORMED,INONLY,ISPUNCHALL,ISTIMELOSSALLOWED,ALTERNATE_OFF_DAYS,CDAYS,ISROUNDTHECLOCKWORK,ISOT,OTRATE,FIRSTOFFDAY,SECONDOFFTYPE,HALFDAYSHIFT,SECONDOFFDAY,PERMISLATEARRIVAL,PERMISEARLYDEPRT,ISAUTOSHIFT,ISOUTWORK,MAXDAYMIN,ISOS,AUTH_SHIFTS,TIME1,SHORT1,HALF,ISHALFDAY,ISSHORT,TWO, MSHIFT) values ( @PAYCODE,@CARDNO,'" & dsshift.Tables(0).Rows(0).Item("SHIFT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SHIFTTYPE").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SHIFTPATTERN").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SHIFTREMAINDAYS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("LASTSHIFTPERFORMED").ToString & "','" & dsshift.Tables(0).Rows(0).Item("INONLY").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISPUNCHALL").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISTIMELOSSALLOWED").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ALTERNATE_OFF_DAYS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("CDAYS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISOT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("OTRATE").ToString & "','" & dsshift.Tables(0).Rows(0).Item("FIRSTOFFDAY").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SECONDOFFTYPE").ToString & "','" & dsshift.Tables(0).Rows(0).Item("HALFDAYSHIFT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SECONDOFFDAY").ToString & "','" & dsshift.Tables(0).Rows(0).Item("PERMISLATEARRIVAL").ToString & "','" & dsshift.Tables(0).Rows(0).Item("PERMISEARLYDEPRT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISAUTOSHIFT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISOUTWORK").ToString & "','" & dsshift.Tables(0).Rows(0).Item("MAXDAYMIN").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISOS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("AUTH_SHIFTS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("TIME1").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SHORT1").ToString & "','" & dsshift.Tables(0).Rows(0).Item("HALF").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISHALFDAY").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISSHORT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("TWO").ToString & "','" & dsshift.Tables(0).Rows(0).Item("MSHIFT").ToString & "')"
                cmd1 = New OleDbCommand(sSql, Common.con1)
                cmd1.Parameters.AddWithValue("@PAYCODE", mPaycode)
                cmd1.Parameters.AddWithValue("@CARDNO", mCARDNO)
                ' Card number and paycode are the only values bound as parameters; the shift
                ' fields are written into the SQL text from the group row.
                cmd1.ExecuteNonQuery()

            Else
                sSql = "insert into tblEmployeeShiftMaster (PAYCODE,CARDNO,SHIFT,SHIFTTYPE,SHIFTPATTERN,SHIFTREMAINDAYS,LASTSHIFTPERFORMED,INONLY,ISPUNCHALL,ISTIMELOSSALLOWED,ALTERNATE_OFF_DAYS,CDAYS,ISROUNDTHECLOCKWORK,ISOT,OTRATE,FIRSTOFFDAY,SECONDOFFTYPE,HALFDAYSHIFT,SECONDOFFDAY,PERMISLATEARRIVAL,PERMISEARLYDEPRT,ISAUTOSHIFT,ISOUTWORK,MAXDAYMIN,ISOS,AUTH_SHIFTS,TIME,SHORT,HALF,ISHALFDAY,ISSHORT,TWO,  MSHIFT) values ( @PAYCODE,@CARDNO,'" & dsshift.Tables(0).Rows(0).Item("SHIFT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SHIFTTYPE").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SHIFTPATTERN").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SHIFTREMAINDAYS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("LASTSHIFTPERFORMED").ToString & "','" & dsshift.Tables(0).Rows(0).Item("INONLY").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISPUNCHALL").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISTIMELOSSALLOWED").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ALTERNATE_OFF_DAYS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("CDAYS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISOT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("OTRATE").ToString & "','" & dsshift.Tables(0).Rows(0).Item("FIRSTOFFDAY").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SECONDOFFTYPE").ToString & "','" & dsshift.Tables(0).Rows(0).Item("HALFDAYSHIFT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SECONDOFFDAY").ToString & "','" & dsshift.Tables(0).Rows(0).Item("PERMISLATEARRIVAL").ToString & "','" & dsshift.Tables(0).Rows(0).Item("PERMISEARLYDEPRT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISAUTOSHIFT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISOUTWORK").ToString & "','" & dsshift.Tables(0).Rows(0).Item("MAXDAYMIN").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISOS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("AUTH_SHIFTS").ToString & "','" & dsshift.Tables(0).Rows(0).Item("TIME").ToString & "','" & dsshift.Tables(0).Rows(0).Item("SHORT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("HALF").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISHALFDAY").ToString & "','" & dsshift.Tables(0).Rows(0).Item("ISSHORT").ToString & "','" & dsshift.Tables(0).Rows(0).Item("TWO").ToString & "','" & dsshift.Tables(0).Rows(0).Item("MSHIFT").ToString & "')"
                cmd = New SqlCommand(sSql, Common.con)
                cmd.Parameters.AddWithValue("@PAYCODE", mPaycode)
                cmd.Parameters.AddWithValue("@CARDNO", mCARDNO)
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Try
                If Common.servername = "Access" Then
                    ' When the insert fails, the shift row that already exists for this paycode is
                    ' overwritten with the group's current settings.
                    sSql = "update tblEmployeeShiftMaster set SHIFT = '" & dsshift.Tables(0).Rows(0).Item("SHIFT").ToString & "',SHIFTTYPE  = '" & dsshift.Tables(0).Rows(0).Item("SHIFTTYPE").ToString & "',SHIFTPATTERN  = '" & dsshift.Tables(0).Rows(0).Item("SHIFTPATTERN").ToString & "',SHIFTREMAINDAYS  = '" & dsshift.Tables(0).Rows(0).Item("SHIFTREMAINDAYS").ToString & "',LASTSHIFTPERFORMED  = '" & dsshift.Tables(0).Rows(0).Item("LASTSHIFTPERFORMED").ToString & "',INONLY  = '" & dsshift.Tables(0).Rows(0).Item("INONLY").ToString & "',ISPUNCHALL  = '" & dsshift.Tables(0).Rows(0).Item("ISPUNCHALL").ToString & "',ISTIMELOSSALLOWED  = '" & dsshift.Tables(0).Rows(0).Item("ISTIMELOSSALLOWED").ToString & "',ALTERNATE_OFF_DAYS  = '" & dsshift.Tables(0).Rows(0).Item("ALTERNATE_OFF_DAYS").ToString & "',CDAYS  = '" & dsshift.Tables(0).Rows(0).Item("CDAYS").ToString & "',ISROUNDTHECLOCKWORK  = '" & dsshift.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString & "',ISOT  = '" & dsshift.Tables(0).Rows(0).Item("ISOT").ToString & "',OTRATE  = '" & dsshift.Tables(0).Rows(0).Item("OTRATE").ToString & "',FIRSTOFFDAY  = '" & dsshift.Tables(0).Rows(0).Item("FIRSTOFFDAY").ToString & "',SECONDOFFTYPE  = '" & dsshift.Tables(0).Rows(0).Item("SECONDOFFTYPE").ToString & "',HALFDAYSHIFT  = '" & dsshift.Tables(0).Rows(0).Item("HALFDAYSHIFT").ToString & "',SECONDOFFDAY  = '" & dsshift.Tables(0).Rows(0).Item("SECONDOFFDAY").ToString & "',PERMISLATEARRIVAL  = '" & dsshift.Tables(0).Rows(0).Item("PERMISLATEARRIVAL").ToString & "',PERMISEARLYDEPRT  = '" & dsshift.Tables(0).Rows(0).Item("PERMISEARLYDEPRT").ToString & "',ISAUTOSHIFT  = '" & dsshift.Tables(0).Rows(0).Item("ISAUTOSHIFT").ToString & "',ISOUTWORK  = '" & dsshift.Tables(0).Rows(0).Item("ISOUTWORK").ToString & "',MAXDAYMIN  = '" & dsshift.Tables(0).Rows(0).Item("MAXDAYMIN").ToString & "',ISOS  = '" & dsshift.Tables(0).Rows(0).Item("ISOS").ToString & "',AUTH_SHIFTS  = '" & dsshift.Tables(0).Rows(0).Item("AUTH_SHIFTS").ToString & "',TIME1  = '" & dsshift.Tables(0).Rows(0).Item("TIME1").ToString & "',SHORT1  = '" & dsshift.Tables(0).Rows(0).Item("SHORT1").ToString & "',HALF  = '" & dsshift.Tables(0).Rows(0).Item("HALF").ToString & "',ISHALFDAY  = '" & dsshift.Tables(0).Rows(0).Item("ISHALFDAY").ToString & "',ISSHORT  = '" & dsshift.Tables(0).Rows(0).Item("ISSHORT").ToString & "',TWO  = '" & dsshift.Tables(0).Rows(0).Item("TWO").ToString & "', MSHIFT = '" & dsshift.Tables(0).Rows(0).Item("MSHIFT").ToString & "' where PAYCODE  = @PAYCODE"
                    cmd1 = New OleDbCommand(sSql, Common.con1)
                    cmd1.Parameters.AddWithValue("@PAYCODE", mPaycode)
                    cmd1.ExecuteNonQuery()

                Else
                    sSql = "update tblEmployeeShiftMaster set SHIFT = '" & dsshift.Tables(0).Rows(0).Item("SHIFT").ToString & "',SHIFTTYPE  = '" & dsshift.Tables(0).Rows(0).Item("SHIFTTYPE").ToString & "',SHIFTPATTERN  = '" & dsshift.Tables(0).Rows(0).Item("SHIFTPATTERN").ToString & "',SHIFTREMAINDAYS  = '" & dsshift.Tables(0).Rows(0).Item("SHIFTREMAINDAYS").ToString & "',LASTSHIFTPERFORMED  = '" & dsshift.Tables(0).Rows(0).Item("LASTSHIFTPERFORMED").ToString & "',INONLY  = '" & dsshift.Tables(0).Rows(0).Item("INONLY").ToString & "',ISPUNCHALL  = '" & dsshift.Tables(0).Rows(0).Item("ISPUNCHALL").ToString & "',ISTIMELOSSALLOWED  = '" & dsshift.Tables(0).Rows(0).Item("ISTIMELOSSALLOWED").ToString & "',ALTERNATE_OFF_DAYS  = '" & dsshift.Tables(0).Rows(0).Item("ALTERNATE_OFF_DAYS").ToString & "',CDAYS  = '" & dsshift.Tables(0).Rows(0).Item("CDAYS").ToString & "',ISROUNDTHECLOCKWORK  = '" & dsshift.Tables(0).Rows(0).Item("ISROUNDTHECLOCKWORK").ToString & "',ISOT  = '" & dsshift.Tables(0).Rows(0).Item("ISOT").ToString & "',OTRATE  = '" & dsshift.Tables(0).Rows(0).Item("OTRATE").ToString & "',FIRSTOFFDAY  = '" & dsshift.Tables(0).Rows(0).Item("FIRSTOFFDAY").ToString & "',SECONDOFFTYPE  = '" & dsshift.Tables(0).Rows(0).Item("SECONDOFFTYPE").ToString & "',HALFDAYSHIFT  = '" & dsshift.Tables(0).Rows(0).Item("HALFDAYSHIFT").ToString & "',SECONDOFFDAY  = '" & dsshift.Tables(0).Rows(0).Item("SECONDOFFDAY").ToString & "',PERMISLATEARRIVAL  = '" & dsshift.Tables(0).Rows(0).Item("PERMISLATEARRIVAL").ToString & "',PERMISEARLYDEPRT  = '" & dsshift.Tables(0).Rows(0).Item("PERMISEARLYDEPRT").ToString & "',ISAUTOSHIFT  = '" & dsshift.Tables(0).Rows(0).Item("ISAUTOSHIFT").ToString & "',ISOUTWORK  = '" & dsshift.Tables(0).Rows(0).Item("ISOUTWORK").ToString & "',MAXDAYMIN  = '" & dsshift.Tables(0).Rows(0).Item("MAXDAYMIN").ToString & "',ISOS  = '" & dsshift.Tables(0).Rows(0).Item("ISOS").ToString & "',AUTH_SHIFTS  = '" & dsshift.Tables(0).Rows(0).Item("AUTH_SHIFTS").ToString & "',TIME  = '" & dsshift.Tables(0).Rows(0).Item("TIME").ToString & "',SHORT  = '" & dsshift.Tables(0).Rows(0).Item("SHORT").ToString & "',HALF  = '" & dsshift.Tables(0).Rows(0).Item("HALF").ToString & "',ISHALFDAY  = '" & dsshift.Tables(0).Rows(0).Item("ISHALFDAY").ToString & "',ISSHORT  = '" & dsshift.Tables(0).Rows(0).Item("ISSHORT").ToString & "',TWO  = '" & dsshift.Tables(0).Rows(0).Item("TWO").ToString & "', MSHIFT = '" & dsshift.Tables(0).Rows(0).Item("MSHIFT").ToString & "' where PAYCODE  = @PAYCODE"
                    cmd = New SqlCommand(sSql, Common.con)
                    cmd.Parameters.AddWithValue("@PAYCODE", mPaycode)
                    cmd.ExecuteNonQuery()

                End If
            Catch ex1 As Exception

            End Try
        End Try

        If Common.servername = "Access" Then
            ' Access only: overwrites TIME1 and short1 with the text 0 set at the top, replacing
            ' the values just copied from the group.
            sSql = "UPDATE TBLEMPLOYEESHIFTMASTER SET  TIME1='" & mTimeSchM & "', short1 = '" & shortt & "' WHERE PAYCODE=@PAYCODE"
            If Common.servername = "Access" Then
                cmd1 = New OleDbCommand(sSql, Common.con1)
                cmd1.Parameters.AddWithValue("@PAYCODE", mPaycode)
                cmd1.ExecuteNonQuery()
            Else
                cmd = New SqlCommand(sSql, Common.con)
                cmd.Parameters.AddWithValue("@PAYCODE", mPaycode)
                cmd.ExecuteNonQuery()
            End If
        End If


        ' When the box is ticked, each imported employee also gets a login whose user name and
        ' password are both the paycode. A failure here ends the whole import through the caller's
        ' Catch.
        If CheckEdit1.Checked = True Then
            sSql = "Insert into tbluser (user_r,userdescriprion, usertype,paycode,password) values(@user_r, @userdescriprion,@usertype,@paycode,@password)"
            If Common.servername = "Access" Then
                cmd1 = New OleDbCommand(sSql, Common.con1)
                cmd1.Parameters.AddWithValue("@user_r", mPaycode)
                cmd1.Parameters.AddWithValue("@userdescriprion", mName)
                cmd1.Parameters.AddWithValue("@usertype", mUsert)
                cmd1.Parameters.AddWithValue("@paycode", mPaycode)
                cmd1.Parameters.AddWithValue("@password", mPaycode)
                cmd1.ExecuteNonQuery()
            Else
                cmd = New SqlCommand(sSql, Common.con)
                cmd.Parameters.AddWithValue("@user_r", mPaycode)
                cmd.Parameters.AddWithValue("@userdescriprion", mName)
                cmd.Parameters.AddWithValue("@usertype", mUsert)
                cmd.Parameters.AddWithValue("@paycode", mPaycode)
                cmd.Parameters.AddWithValue("@password", mPaycode)
                cmd.ExecuteNonQuery()
            End If
        End If
        ' Closes whichever connection was opened above, before the date work that follows.
        If Common.servername = "Access" Then
            If Common.con1.State <> ConnectionState.Closed Then
                Common.con1.Close()
            End If
        Else
            If Common.con.State <> ConnectionState.Closed Then
                Common.con.Close()
            End If
        End If

        Dim mstartdate As DateTime
        Dim cmwo_include As String
        ' Looks up the group entry by the group's Id column. mGrpID is a String, so it is
        ' converted implicitly to the array index.
        cmwo_include = Common.EmpGrpArr(mGrpID).g_Wo_Include
        ' Builds day 01, then the current month and year, with the culture's date separator, and
        ' converts the text back to a DateTime under the current culture, so how it is read
        ' depends on that culture's day and month order.
        mstartdate = Now.ToString("01" + "/" + Now.Month.ToString + "/" + Now.Year.ToString)
        Try
            ' A joining date after that start date replaces it; one that cannot be parsed is
            ' ignored and the start date stays.
            If Convert.ToDateTime(mDateofjoin) > mstartdate Then
                mstartdate = Convert.ToDateTime(mDateofjoin)
            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
