' Imports employee pay-master records from an Excel workbook chosen by the user, reading one
' employee per row into the payroll tables of the configured database. Clicking the text box opens
' a file picker, and the upload button then runs CmdEmployeeUpdate, which opens the workbook
' through Excel automation and walks the first sheet from row 2 down. For each paycode it reads 34
' columns, checks that the employee exists and is active in tblemployee and that the joining month
' is not after the effect month, and inserts a Pay_Master row only when none exists for that
' paycode. All database work goes through the shared connections in Common, which are chosen by
' Common.servername, and any validation failure stops the whole upload at that row.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Data.OleDb.OleDbConnection
Imports Microsoft.Office.Interop

Public Class XtraEmployeeUploadPayroll
    Dim APP As Excel.Application
    Dim worksheet As Excel.Worksheet
    Dim workbook As Excel.Workbook
    Dim numRow, numCol As Integer
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Command objects are replaced with a new instance for each statement CmdEmployeeUpdate runs;
    ''' cmd is used for the SQL Server connection and cmd1 for the Access connection.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDb.OleDbCommand
    Dim comclass As New Common

    Public Sub New()

        InitializeComponent()
        ' The look-and-feel object is passed to every XtraMessageBox.Show call on this form, so
        ' all of its messages use this skin.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Turns on HTML-style markup in message boxes, which the <size=...> tags in every message
        ' on this form depend on; these are shared XtraMessageBox settings, not per-form ones.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True

    End Sub

    Private Sub XtraEmployeeUploadPayroll_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts with an empty path so the upload button refuses to run until a file has been
        ' picked.
        TextEdit1.Text = ""
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        If TextEdit1.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the file to upload</size>", "<size>Error</size>")
            Exit Sub
        End If
        ' CmdEmployeeUpdate shows its own messages and resets the form on every outcome, so the
        ' log entry below is written after it returns, whether the import finished or stopped at a
        ' bad row.
        CmdEmployeeUpdate()
        Common.LogPost("Employee Excel Import")

    End Sub

    Private Sub TextEdit1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit1.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Office Files|*.xlsx;*.xls;"
        ofd.ShowDialog()
        ' A cancelled dialog leaves FileName empty, which clears the box, and the upload button
        ' then reports that no file is selected.
        TextEdit1.Text = ofd.FileName

    End Sub

    ''' <summary>
    ''' Doubles every single quote so text can sit inside a quoted SQL literal: a paycode written as
    ''' O'Neil becomes O''Neil. Every string taken from the sheet goes through this before being
    ''' concatenated into a query.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Runs the whole import in one pass: start Excel, open the workbook, take sheet 1, then
    ''' validate and insert row by row. Each failure path resets the cursor, quits Excel, re-enables
    ''' the controls, clears the status label and shows a message naming the paycode, so rows before
    ''' the failing one stay written and later rows are not read.
    ''' </summary>
    Private Sub CmdEmployeeUpdate()
        Dim NewLate, i, Msr As Integer
        Dim strquery As String
        Dim adap As OleDbDataAdapter
        Dim adapA As SqlDataAdapter
        Dim rsDatewise As DataSet
        Dim row As Integer
        Dim filename As Object
        Dim blankrow As Integer
        row = 0
        Msr = 0
        NewLate = 0
        blankrow = 0
        Me.Cursor = Cursors.WaitCursor
        ' The path is passed to Workbooks.Open, so it must point to a file Excel can open; a bad
        ' path is caught by the first handler below.
        filename = TextEdit1.Text.Trim
        Dim PAYCODE As String
        Dim BASIC, CONVEYANCE, DA, HRA, MEDICAL As Double
        Dim SpecialAllow, AttendanceDeduct, CantDeduction, ToolDeduct, MessDeduct, LabourFund, loanAdvance, loanAdvance1, loanAdvance2, SalaryDeposit,
            Uniform, LeaveEncash, FestivalAdv, PFLimit, PTLimit, loanAdvance3, loanAdvance4, loanAdvance5, OtherDeduct1, OtherDeduct2 As Double
        Dim SalaryDate As Date
        Dim PFAllowed, ESIAllowed, VPFAllowed, PFULimit As String
        Dim PF, ESI, PTAllowed As String
        Dim GrossSalary As Double
        Dim xlApp As Excel.Application
        Dim workbook As Excel.Workbook
        Dim worksheet As Excel.Worksheet
        Dim statistics As Boolean
        Dim nextFile As Integer
        Try
            Try
                ' A separate instance is created, so an Excel session the user already has open
                ' is left alone. If this fails, creation is tried again below.
                xlApp = CreateObject("Excel.Application")
            Catch ex As Exception
                xlApp = Nothing
            End Try

            ' Creation is tried a second time when the first attempt raised an error or returned
            ' no instance.
            If Err.Number <> 0 OrElse xlApp Is Nothing Then
                xlApp = CreateObject("Excel.Application")
            End If

            statistics = False

            i = 0

            nextFile = FreeFile()
            Err.Clear()


            ' Opening the workbook happens inside this Try so that a missing or unreadable file
            ' quits the new Excel instance and reports the message instead of leaving Excel
            ' running.
            workbook = xlApp.Workbooks.Open(filename)

            ' Row 1 of the sheet is treated as a header row, so data reading begins at row 2.
            row = 2
        Catch ex As Exception
            ' The Excel instance may not exist if creation itself failed, hence the check before
            ' quitting.
            If xlApp IsNot Nothing Then xlApp.Quit()
            Me.Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.ToString.Trim & "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try

        Try
            ' Worksheets is 1-based in Excel automation, so this takes the first sheet in the
            ' workbook; the other sheets are never read.
            worksheet = workbook.Worksheets(1)

        Catch ex As Exception
            xlApp.Quit()
            Me.Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>Sheet not found</size>", "<size=9>Success</size>")
            Exit Sub
        End Try

        Try
            ' Every control is disabled while rows are processed because Application.DoEvents
            ' below lets the form handle input, and a second click on the upload button would
            ' otherwise start another import in the middle of this one.
            For Each ctl As Control In Me.Controls
                ctl.Enabled = False
            Next

            ' Rows are read until the first row whose column 1 is empty, so a fully blank paycode
            ' cell ends the upload even if rows follow it.
            Do While worksheet.Cells(row, 1).value <> Nothing
                blankrow = blankrow + 3
                PAYCODE = worksheet.Cells(row, 1).value.ToString()

                ' A paycode of only spaces does not end the loop; the row is skipped and reading
                ' moves to the next row.
                If Microsoft.VisualBasic.Trim(PAYCODE) = "" Then
                    row = row + 1
                Else

                    ' The status label lives on the XtraMasterTest form, and DoEvents lets it
                    ' repaint with the current paycode while the loop keeps the UI thread busy.
                    XtraMasterTest.LabelControlStatus.Text = "Uploading Employee " & PAYCODE
                    Application.DoEvents()
                    Try
                        ' The cell is read as a string, trimmed and then converted to Double by
                        ' assignment, so a value of " 1500 " gives 1500. An empty cell trims to an
                        ' empty string, which cannot convert, so a blank or non-numeric value in
                        ' columns 2 to 6 stops the upload with a message.
                        BASIC = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 2).value, String))
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        xlApp.Quit()
                        For Each ctl As Control In Me.Controls
                            ctl.Enabled = True
                        Next
                        XtraMessageBox.Show(ulf, "<size=10>Invalid Basic For PayCode : " & PAYCODE & "</size>", "<size=9>dralaVia</size>")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        Exit Sub
                    End Try

                    Try
                        DA = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 3).value, String))
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        xlApp.Quit()
                        For Each ctl As Control In Me.Controls
                            ctl.Enabled = True
                        Next
                        XtraMessageBox.Show(ulf, "<size=10>Invalid DA For PayCode : " & PAYCODE & "</size>", "<size=9>dralaVia</size>")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        Exit Sub
                    End Try

                    Try
                        HRA = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 4).value, String))
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        xlApp.Quit()
                        For Each ctl As Control In Me.Controls
                            ctl.Enabled = True
                        Next
                        XtraMessageBox.Show(ulf, "<size=10>Invalid HRA For PayCode : " & PAYCODE & "</size>", "<size=9>dralaVia</size>")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        Exit Sub
                    End Try

                    Try
                        CONVEYANCE = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 5).value, String))
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        xlApp.Quit()
                        For Each ctl As Control In Me.Controls
                            ctl.Enabled = True
                        Next
                        XtraMessageBox.Show(ulf, "<size=10>Invalid CONV For PayCode : " & PAYCODE & "</size>", "<size=9>dralaVia</size>")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        Exit Sub
                    End Try

                    Try
                        MEDICAL = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 6).value, String))
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        xlApp.Quit()
                        For Each ctl As Control In Me.Controls
                            ctl.Enabled = True
                        Next
                        XtraMessageBox.Show(ulf, "<size=10>Invalid HRA For PayCode : " & PAYCODE & "</size>", "<size=9>dralaVia</size>")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        Exit Sub
                    End Try
                    ' Columns 7 to 26 are optional amounts: a blank or non-numeric cell falls into
                    ' the Catch and becomes 0 instead of stopping the upload.
                    Try
                        SpecialAllow = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 7).value, String))
                    Catch ex As Exception
                        SpecialAllow = 0
                    End Try
                    Try
                        AttendanceDeduct = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 8).value, String))
                    Catch ex As Exception
                        AttendanceDeduct = 0
                    End Try
                    Try
                        CantDeduction = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 9).value, String))
                    Catch ex As Exception
                        CantDeduction = 0
                    End Try
                    Try
                        ToolDeduct = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 10).value, String))
                    Catch ex As Exception
                        ToolDeduct = 0
                    End Try
                    Try
                        MessDeduct = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 11).value, String))
                    Catch ex As Exception
                        MessDeduct = 0
                    End Try
                    Try
                        LabourFund = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 12).value, String))
                    Catch ex As Exception
                        LabourFund = 0
                    End Try
                    Try
                        loanAdvance = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 13).value, String))
                    Catch ex As Exception
                        loanAdvance = 0
                    End Try
                    Try
                        loanAdvance1 = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 14).value, String))
                    Catch ex As Exception
                        loanAdvance1 = 0
                    End Try
                    Try
                        loanAdvance2 = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 15).value, String))
                    Catch ex As Exception
                        loanAdvance2 = 0
                    End Try
                    Try
                        SalaryDeposit = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 16).value, String))
                    Catch ex As Exception
                        SalaryDeposit = 0
                    End Try
                    Try
                        Uniform = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 17).value, String))
                    Catch ex As Exception
                        Uniform = 0
                    End Try
                    Try
                        LeaveEncash = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 18).value, String))
                    Catch ex As Exception
                        LeaveEncash = 0
                    End Try
                    Try
                        FestivalAdv = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 19).value, String))
                    Catch ex As Exception
                        FestivalAdv = 0
                    End Try
                    Try
                        PFLimit = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 20).value, String))
                    Catch ex As Exception
                        PFLimit = 0
                    End Try
                    Try
                        PTLimit = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 21).value, String))
                    Catch ex As Exception
                        PTLimit = 0
                    End Try
                    Try
                        loanAdvance3 = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 22).value, String))
                    Catch ex As Exception
                        loanAdvance3 = 0
                    End Try
                    Try
                        loanAdvance4 = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 23).value, String))
                    Catch ex As Exception
                        loanAdvance4 = 0
                    End Try
                    Try
                        loanAdvance5 = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 24).value, String))
                    Catch ex As Exception
                        loanAdvance5 = 0
                    End Try
                    Try
                        OtherDeduct1 = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 25).value, String))
                    Catch ex As Exception
                        OtherDeduct1 = 0
                    End Try
                    Try
                        OtherDeduct2 = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 26).value, String))
                    Catch ex As Exception
                        OtherDeduct2 = 0
                    End Try
                    ' Columns 27 to 30 are taken as plain text and stored as they are; an empty
                    ' cell becomes an empty string because Trim turns a missing value into "".
                    PFAllowed = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 27).value, String))
                    ESIAllowed = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 28).value, String))
                    VPFAllowed = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 29).value, String))
                    PFULimit = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 30).value, String))
                    Try
                        ' The stored gross is the sum of the amounts from columns 2 to 16; the
                        ' values from columns 17 to 26 are not part of it.
                        GrossSalary = BASIC + DA + MEDICAL + HRA + CONVEYANCE + SpecialAllow + AttendanceDeduct + CantDeduction + ToolDeduct + MessDeduct + LabourFund + loanAdvance + loanAdvance1 + loanAdvance2 + SalaryDeposit
                    Catch ex As Exception
                        GrossSalary = 0
                    End Try
                    Try
                        ' Column 31 holds the effect-from date and is parsed with
                        ' Convert.ToDateTime under the current culture, so a blank cell or text
                        ' that culture cannot read as a date stops the upload.
                        SalaryDate = Convert.ToDateTime(Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 31).value, String)))
                    Catch ex As Exception
                        Me.Cursor = Cursors.Default
                        xlApp.Quit()
                        For Each ctl As Control In Me.Controls
                            ctl.Enabled = True
                        Next
                        XtraMessageBox.Show(ulf, "<size=10>Invalid Effect From For PayCode : " & PAYCODE & "</size>", "<size=9>dralaVia</size>")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        Exit Sub
                    End Try

                    ' Column 32 is written to the new record and to tblemployee.PFNO, column 33 to
                    ' the record and tblemployee.ESINO, and column 34 is the professional-tax
                    ' allowed flag.
                    PF = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 32).value, String))
                    ESI = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 33).value, String))
                    PTAllowed = Microsoft.VisualBasic.Trim(CType(worksheet.Cells(row, 34).value, String))
                    rsDatewise = New DataSet
                    ' The query filters on Active='Y', so an inactive employee is reported as not
                    ' added in the master, the same as a paycode that does not exist.
                    strquery = "Select DateofJoin From tblemployee where Active='Y' and paycode='" & SqlText(PAYCODE) & "'"
                    ' Common.servername decides the backend for every statement in the loop:
                    ' "Access" uses the OleDb connection con1, and any other value uses the SQL
                    ' Server connection con.
                    If Common.servername = "Access" Then
                        adap = New OleDb.OleDbDataAdapter(strquery, Common.con1)
                        adap.Fill(rsDatewise)
                    Else
                        adapA = New SqlDataAdapter(strquery, Common.con)
                        adapA.Fill(rsDatewise)
                    End If
                    If rsDatewise.Tables(0).Rows.Count = 0 Then
                        Me.Cursor = Cursors.Default
                        xlApp.Quit()

                        For Each ctl As Control In Me.Controls
                            ctl.Enabled = True
                        Next
                        XtraMessageBox.Show(ulf, "<size=10> Not Added In Employee Master. PayCode  : " & PAYCODE & "</size>", "<size=9>dralaVia</size>")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        Exit Sub
                    Else
                        ' Both dates are reduced to month-level strings in yyyy-MM-01 form;
                        ' because that format is fixed width, comparing the strings orders them
                        ' like the dates. A June joining month against a May effect month gives a
                        ' larger join string and stops the upload, while a joining day later in
                        ' the same month as the effect date gives equal strings and is accepted.
                        If Convert.ToDateTime(rsDatewise.Tables(0).Rows(0).Item("DateOFJOIN").ToString.Trim).ToString("yyyy-MM-01") > SalaryDate.ToString("yyyy-MM-01") Then
                            Me.Cursor = Cursors.Default
                            xlApp.Quit()
                            For Each ctl As Control In Me.Controls
                                ctl.Enabled = True
                            Next
                            XtraMessageBox.Show(ulf, "<size=10>Effect From can not be greater than date of Join. PayCode  : " & PAYCODE & "</size>", "<size=9>dralaVia</size>")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()

                            Exit Sub
                        End If
                    End If
                    rsDatewise = New DataSet
                    ' This lookup decides between insert and skip: an existing Pay_Master row for
                    ' the paycode is left unchanged and none of that row's cells are written
                    ' anywhere.
                    strquery = "Select * from pay_master where paycode='" & SqlText(PAYCODE) & "' "
                    If Common.servername = "Access" Then
                        adap = New OleDb.OleDbDataAdapter(strquery, Common.con1)
                        adap.Fill(rsDatewise)
                    Else
                        adapA = New SqlDataAdapter(strquery, Common.con)
                        adapA.Fill(rsDatewise)
                    End If
                    If rsDatewise.Tables(0).Rows.Count = 0 Then
                        ' The VALUES list must stay in the same order as this column list. Paycode
                        ' and basic come first, then fixed defaults of 'C' for VPaymentby, an
                        ' empty bank account and 'O' for VEmployeeType, then the PF and ESI
                        ' numbers and an empty PAN.
                        strquery = "Insert Into Pay_Master(PAYCODE , VBASIC, VPaymentby, VBankAcc, VEmployeeType, VCPF_NO, VESI_NO,VPAN_NO,VDA_RATE, VDA_F, VHRA_RATE, VHRA_F, VCONV_RATE, VCONV_F, VMED_RATE, VMED_F, VOT_RATE, VOT_FLAG," & _
                                    "VI_1, VIT_1, VI_2, VIT_2, VI_3, VIT_3, VI_4, VIT_4, VI_5, VIT_5, VI_6, VIT_6, VI_7, VIT_7, VI_8, VIT_8, VI_9, VIT_9, VI_10, VIT_10," & _
                                    "PF_ALLOWED, ESI_ALLOWED, VPF_ALLOWED, BONUS_ALLOWED, GRADUTY_ALLOWED, PROF_TAX_ALLOWED," & _
                                    "VD_1, VDT_1, VD_2, VDT_2, VD_3, VDT_3, VD_4, VDT_4, VD_5, VDT_5, VD_6, VDT_6, VD_7, VDT_7, VD_8, VDT_8, VD_9, VDT_9, VD_10, VDT_10, VTDS_RATE, VTDS_F,EFFECTFROM,VGross,pfulimit,bankcode)" & _
                                       " Values('" & SqlText(PAYCODE) & "'," & BASIC & ",'C','','O','" & SqlText(PF) & "','" & SqlText(ESI) & "','',"
                        ' Each fixed allowance is followed by its flag: 'P' when the amount is
                        ' above zero and an empty string otherwise, so DA 2000 writes 2000,'P' and
                        ' DA 0 writes 0,''. Overtime rate and flag are always written as 0 and ''.
                        strquery = strquery & DA & ",'" & IIf(DA > 0, "P", "") & "'," & HRA & ",'" & IIf(HRA > 0, "P", "") & "'," & CONVEYANCE & ",'" & IIf(CONVEYANCE > 0, "P", "") & "'," & MEDICAL & ",'" & IIf(MEDICAL > 0, "P", "") & "',0,'',"
                        ' Columns 7 to 16 fill the ten earning slots VI_1 to VI_10 in order, each
                        ' with an empty VIT type.
                        strquery = strquery & SpecialAllow & ",'',"
                        strquery = strquery & AttendanceDeduct & ",'',"
                        strquery = strquery & CantDeduction & ",'',"
                        strquery = strquery & ToolDeduct & ",'',"
                        strquery = strquery & MessDeduct & ",'',"
                        strquery = strquery & LabourFund & ",'',"
                        strquery = strquery & loanAdvance & ",'',"
                        strquery = strquery & loanAdvance1 & ",'',"
                        strquery = strquery & loanAdvance2 & ",'',"
                        ' After the tenth earning slot come the allowed flags: PF, ESI and VPF
                        ' from the sheet, bonus fixed to 'N', gratuity fixed to 'Y', then the PT
                        ' flag from column 34.
                        strquery = strquery & SalaryDeposit & ",'','" & SqlText(PFAllowed) & "','" & SqlText(ESIAllowed) & "','" & SqlText(VPFAllowed) & "','N','Y','" & SqlText(PTAllowed) & "',"
                        ' Columns 17 to 26 fill the ten deduction slots VD_1 to VD_10 in order,
                        ' each with an empty VDT type. The amounts are concatenated without
                        ' quotes, so their text form goes straight into the SQL.
                        strquery = strquery & Uniform & ",'',"
                        strquery = strquery & LeaveEncash & ",'',"
                        strquery = strquery & FestivalAdv & ",'',"
                        strquery = strquery & PFLimit & ",'',"
                        strquery = strquery & PTLimit & ",'',"
                        strquery = strquery & loanAdvance3 & ",'',"
                        strquery = strquery & loanAdvance4 & ",'',"
                        strquery = strquery & loanAdvance5 & ",'',"
                        strquery = strquery & OtherDeduct1 & ",'',"
                        strquery = strquery & OtherDeduct2 & ",'',"
                        ' TDS rate and flag are fixed to 0 and ''; the effect date is written as
                        ' yyyy-MM-dd and the gross is written as a quoted value.
                        strquery = strquery & 0 & ",'','" & SalaryDate.ToString("yyyy-MM-dd") & "','" & GrossSalary & "',"
                        ' The PF upper limit is written as text from column 30, and bankcode is
                        ' left empty.
                        strquery = strquery & "'" & SqlText(PFULimit) & "','')"

                        ' The shared connection is opened only when it is not already open, and it
                        ' is closed again after the one statement, so every statement in the loop
                        ' runs on its own open and close of the same connection.
                        Try
                            If Common.servername = "Access" Then
                                If Common.con1.State = ConnectionState.Open Then
                                Else
                                    Common.con1.Open()
                                End If
                                cmd1 = New OleDbCommand(strquery, Common.con1)
                                cmd1.ExecuteNonQuery()
                                If Common.con1.State <> ConnectionState.Closed Then
                                    Common.con1.Close()
                                End If
                            Else
                                If Common.con.State = ConnectionState.Open Then
                                Else
                                    Common.con.Open()
                                End If
                                cmd = New SqlCommand(strquery, Common.con)
                                cmd.ExecuteNonQuery()
                                If Common.con.State <> ConnectionState.Closed Then
                                    Common.con.Close()
                                End If
                            End If
                        Catch ex As Exception

                            ' A failed insert closes the connection and stops the upload, and the
                            ' outer handler reports the paycode and the error.
                            If Common.servername = "Access" Then
                                If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
                            Else
                                If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
                            End If
                            Throw
                        End Try
                        ' The employee master's PF number is overwritten only when the sheet gives
                        ' one; a blank column 32 leaves the existing value. An error in this
                        ' update is caught and ignored, and the upload carries on.
                        If PF.Trim <> ("") Then
                            Try
                                strquery = "update tblemployee set PFNO='" & SqlText(PF) & "' where PAYCODE='" & SqlText(PAYCODE) & "'"
                                If Common.servername = "Access" Then
                                    If Common.con1.State = ConnectionState.Open Then
                                    Else
                                        Common.con1.Open()
                                    End If
                                    cmd1 = New OleDbCommand(strquery, Common.con1)
                                    cmd1.ExecuteNonQuery()
                                    If Common.con1.State <> ConnectionState.Closed Then
                                        Common.con1.Close()
                                    End If
                                Else
                                    If Common.con.State = ConnectionState.Open Then
                                    Else
                                        Common.con.Open()
                                    End If
                                    cmd = New SqlCommand(strquery, Common.con)
                                    cmd.ExecuteNonQuery()
                                    If Common.con.State <> ConnectionState.Closed Then
                                        Common.con.Close()
                                    End If
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                        ' The ESI number is handled the same way as the PF number: written only
                        ' when column 33 is not blank, with any failure ignored.
                        If ESI.Trim <> ("") Then
                            Try
                                strquery = "update tblemployee set ESINO='" & SqlText(ESI) & "' where PAYCODE='" & SqlText(PAYCODE) & "'"
                                If Common.servername = "Access" Then
                                    If Common.con1.State = ConnectionState.Open Then
                                    Else
                                        Common.con1.Open()
                                    End If
                                    cmd1 = New OleDbCommand(strquery, Common.con1)
                                    cmd1.ExecuteNonQuery()
                                    If Common.con1.State <> ConnectionState.Closed Then
                                        Common.con1.Close()
                                    End If
                                Else
                                    If Common.con.State = ConnectionState.Open Then
                                    Else
                                        Common.con.Open()
                                    End If
                                    cmd = New SqlCommand(strquery, Common.con)
                                    cmd.ExecuteNonQuery()
                                    If Common.con.State <> ConnectionState.Closed Then
                                        Common.con.Close()
                                    End If
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                    End If
                    ' Rows whose paycode already has a pay record reach this point without any
                    ' write, so they are skipped without a message.
                    row = row + 1
                End If

            Loop
        Catch ex As Exception
            ' Any error in the row loop that was not handled earlier ends up here. That includes a
            ' failed insert, which is rethrown, and a missing DateOFJOIN value. The same cleanup
            ' as the other failure paths runs, and the message shows the paycode being processed.
            xlApp.Quit()
            Me.Cursor = Cursors.Default
            For Each ctl As Control In Me.Controls
                ctl.Enabled = True
            Next
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            XtraMessageBox.Show(ulf, "<size=10> Paycode: " & PAYCODE & vbCrLf & ex.Message.ToString.Trim & "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try
        ' On success Excel is quit and the form is restored the same way as on failure, before the
        ' completion message.
        xlApp.Quit()
        Me.Cursor = Cursors.Default
        For Each ctl As Control In Me.Controls
            ctl.Enabled = True
        Next
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        XtraMessageBox.Show(ulf, "<size=10>Employee Master Updation Completed</size>", "<size=9>Success</size>")
        ' The form closes only after a complete pass, so a failed upload leaves it open with the
        ' chosen path still in the text box for another attempt.
        Me.Close()
    End Sub
End Class
