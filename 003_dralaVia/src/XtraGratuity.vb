' Gratuity is calculated and stored for every employee of type 'O' whose gratuity flag is "Y". The
' save handler loads employees joined with their pay masters, plus the pay setup row. For each
' employee it works out years of service and checks them against the setup's year limit. It fills
' the setup's gratuity formula with the years and the employee's pay rates, then evaluates it
' through XtraPayrollProcess.FormulaCal. The rounded amount is written into PAY_GRATUITY,
' inserting the employee's row first if it is absent. Each statement goes to the Access connection
' con1 or the SQL connection con, chosen by servername.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Public Class XtraGratuity
    ''' <summary>
    ''' Look-and-feel built in the Load handler and handed to the success message box, so the box
    ''' uses the form's skin.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Me.Cursor = Cursors.WaitCursor
        ' Created only so FormulaCal can be called on it; the form itself is not shown here.
        Dim frm As New XtraPayrollProcess
        Dim cmd As New SqlCommand
        Dim cmd1 As New OleDbCommand
        Dim dtemp1 As New DataSet
        Dim dttemp As New DataSet
        Dim strsql As String
        Dim i As Integer
        Dim basic As Double
        Dim hra As Double
        Dim da As Double
        Dim earn2 As Double
        Dim earn3 As Double
        Dim arear As Double
        Dim arear1 As Double
        Dim paycode As String
        Dim VOT_RATE, VD_1, VD_2, VD_3, VD_4, VD_5, VD_6, VD_7, VD_8, VD_9, VD_10, VI_1, VI_2, VI_3, VI_4, VI_5, VI_6, VI_7, VI_8, VI_9, VI_10 As Double
        Dim DA1, HRA1, CCA1, MEDI1, CONV1 As Double
        Dim E1, E2, E3, E4, E5, VE1, VE2, VE3, VE4, VE5, VL1, VL2, VL3, VL4, VL5 As Double
        Dim dsetup As New DataSet
        Dim ys, mnth As Integer
        ys = 0 : mnth = 0
        ' Each result row holds one employee's pay_master columns next to their tblemployee
        ' columns, matched on paycode, and only rows with VEmployeeType 'O' are included.
        Dim formulaa As String = "select a.*,b.* from pay_master a, tblemployee b where a.paycode=b.paycode and a.VEmployeeType='O'"
        If servername = "Access" Then
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(formulaa, con1)
            adp.Fill(dtemp1)
        Else
            Dim adp As SqlDataAdapter = New SqlDataAdapter(formulaa, con)
            adp.Fill(dtemp1)
        End If
        ' Only the first row of pay_setup is read later, for the gratuity formula and the year
        ' limit, so that row must exist before any eligible employee is processed.
        strsql = "select * from pay_setup"
        If servername = "Access" Then
            Dim adp As OleDbDataAdapter = New OleDbDataAdapter(strsql, con1)
            adp.Fill(dsetup)
        Else
            Dim adp As SqlDataAdapter = New SqlDataAdapter(strsql, con)
            adp.Fill(dsetup)
        End If
        For i = 0 To dtemp1.Tables(0).Rows.Count - 1
            ' Every amount is reset for each employee so nothing carries over from the previous
            ' row. arear, arear1, VE1-VE5 and VL1-VL5 are never loaded, so FormulaCal always gets
            ' zero for them.
            basic = 0 : hra = 0 : da = 0 : arear1 = 0 : arear = 0 : VL1 = 0 : VL2 = 0 : VL3 = 0 : VL4 = 0 : VL5 = 0 : VE1 = 0 : VE2 = 0 : VE3 = 0 : VE4 = 0 : VE5 = 0 : VOT_RATE = 0 : earn2 = 0 : earn3 = 0
            DA1 = 0 : HRA1 = 0 : CCA1 = 0 : MEDI1 = 0 : CONV1 = 0 : VD_1 = 0 : VD_2 = 0 : VD_3 = 0 : VD_4 = 0 : VD_5 = 0 : VD_6 = 0 : VD_7 = 0 : VD_8 = 0 : VD_9 = 0 : VD_10 = 0 : VI_1 = 0 : VI_2 = 0 : VI_3 = 0 : VI_4 = 0 : VI_5 = 0 : VI_6 = 0 : VI_7 = 0 : VI_8 = 0 : VI_9 = 0 : VI_10 = 0
            ys = 0 : mnth = 0
            paycode = dtemp1.Tables(0).Rows(i).Item("PAYCODE").ToString.Trim
            ' Each rate column that is blank after trimming becomes 0; VBASIC is copied as is.
            basic = dtemp1.Tables(0).Rows(i).Item("VBASIC") : da = IIf(dtemp1.Tables(0).Rows(i).Item("VDA_RATE").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VDA_RATE")) : hra = IIf(dtemp1.Tables(0).Rows(i).Item("VHRA_RATE").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VHRA_RATE")) : MEDI1 = IIf(dtemp1.Tables(0).Rows(i).Item("Vmed_rate").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("Vmed_rate")) : CONV1 = IIf(dtemp1.Tables(0).Rows(i).Item("Vconv_rate").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("Vconv_rate")) : VD_1 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_1").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_1")) : VD_2 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_2").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_2")) : VD_3 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_3").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_3")) : VD_4 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_4").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_4")) : VD_5 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_5").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_5")) : VD_6 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_6").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_6")) : VD_7 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_7").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_7")) : VD_8 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_8").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_8")) : VD_9 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_9").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_9")) : VD_10 = IIf(dtemp1.Tables(0).Rows(i).Item("VD_10").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VD_10")) : VI_1 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_1").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_1")) : VI_2 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_2").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_2")) : VI_3 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_3").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_3")) : VI_4 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_4").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_4")) : VI_5 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_5").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_5")) : VI_6 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_6").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_6")) : VI_7 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_7").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_7")) : VI_8 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_8").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_8")) : VI_9 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_9").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_9")) : VI_10 = IIf(dtemp1.Tables(0).Rows(i).Item("VI_10").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VI_10"))
            VOT_RATE = IIf(dtemp1.Tables(0).Rows(i).Item("VOT_RATE").ToString.Trim = "", 0, dtemp1.Tables(0).Rows(i).Item("VOT_RATE"))

            ' The flag must be exactly "Y", untrimmed and case-sensitive; any other employee is
            ' skipped without a message.
            If dtemp1.Tables(0).Rows(i).Item("GRADUTY_ALLOWED").ToString = "Y" Then
                ' A missing joining date shows a message for that employee, and the loop then
                ' moves on to the next one.
                If dtemp1.Tables(0).Rows(i).Item("dateofjoin").ToString.Trim = "" Then
                    MsgBox("Date of Joining not feeded in Employee Maser, Cannot Process Gratuity of :" & dtemp1.Tables(0).Rows(i).Item("empname"), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeWatch Message")
                Else
                    Dim netamt As Integer : netamt = 0
                    Dim formula As String
                    formula = dsetup.Tables(0).Rows(0).Item("GRADUTY_FORMULA")
                    Dim years As Double
                    If dtemp1.Tables(0).Rows(i).Item("Leavingdate").ToString.Trim = "" Then
                        ' Service runs from joining to the chosen process date, counting both end
                        ' days, divided by 365 and cut to two decimals. For example, 2015-01-01 to
                        ' 2020-01-01 is 1826 days, plus 1 gives 1827, and 1827/365 = 5.0055, which
                        ' becomes 5.01.
                        years = Format(((DateDiff("d", dtemp1.Tables(0).Rows(i).Item("dateofjoin"), dtpProcessDate.DateTime) + 1) / 365), "00.00")
                    Else
                        ' When a leaving date is present, it replaces the process date as the end
                        ' of service.
                        years = Format(((DateDiff("d", dtemp1.Tables(0).Rows(i).Item("dateofjoin"), dtemp1.Tables(0).Rows(i).Item("Leavingdate")) + 1) / 365), "00.00")
                    End If

                    ' The limit is compared against the unrounded two-decimal years, so 4.99 fails
                    ' a limit of 5 even though it would round to 5.
                    If years >= dsetup.Tables(0).Rows(0).Item("graduty_yrlimit") Then
                        ' Math.Round rounds half to even, so 6.50 becomes 6 and 7.50 becomes 8.
                        years = Math.Round(years, 0)
                        ' The token must have a space on each side. The replacement ignores case
                        ' and also removes those spaces, so "BASIC*15/26* YEAR " becomes
                        ' "BASIC*15/26*05.00". A formula that ends in "YEAR" with no trailing
                        ' space is left unchanged.
                        If InStr(1, UCase(formula), " YEAR ") <> 0 Then
                            formula = Replace(formula, " YEAR ", years.ToString("00.00", System.Globalization.CultureInfo.InvariantCulture), 1, -1, CompareMethod.Text)
                        End If
                        ' Basic, DA, HRA, OT rate, VD_1-VD_10, VI_1-VI_10, conveyance and medical
                        ' rates are passed in the slots FormulaCal expects. Slots this form has no
                        ' value for get Nothing, and the result is rounded to a whole amount.
                        netamt = Math.Round(frm.FormulaCal(formula, basic, da, hra, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, VOT_RATE, Nothing, VD_1, VD_2, VD_3, VD_4, VD_5, VD_6, VD_7, VD_8, VD_9, VD_10, VI_1, VI_2, VI_3, VI_4, VI_5, VI_6, VI_7, VI_8, VI_9, VI_10, Nothing, arear, arear1, VE1, VE2, VE3, VE4, VE5, VL1, VL2, VL3, VL4, VL5, Nothing, Nothing, CONV1, MEDI1), 0)
                        strsql = "Select Paycode From PAY_GRATUITY Where Paycode=@paycode"
                        ' The same DataSet is reused for every employee, so its rows are cleared
                        ' first; otherwise an earlier employee's row would hide a missing one.
                        dttemp.Clear()
                        If servername = "Access" Then
                            Dim adp As OleDbDataAdapter
                            adp = New OleDbDataAdapter(strsql, con1)
                            adp.SelectCommand.Parameters.AddWithValue("@paycode", Trim(paycode))
                            adp.Fill(dttemp)
                        Else
                            Dim adp As SqlDataAdapter
                            adp = New SqlDataAdapter(strsql, con)
                            adp.SelectCommand.Parameters.AddWithValue("@paycode", Trim(paycode))
                            adp.Fill(dttemp)
                        End If
                        ' A bare row is inserted when none exists, so the UPDATE below always has
                        ' a row to change. Together they act as insert-or-update keyed on paycode.
                        If dttemp.Tables(0).Rows.Count = 0 Then
                            strsql = "Insert Into PAY_GRATUITY(PAYCODE) values(@paycode)"
                            If servername = "Access" Then
                                ' The connection is opened only if it is not already open, and it
                                ' is closed again after the statement.
                                If con1.State = ConnectionState.Open Then
                                Else
                                    con1.Open()
                                End If
                                cmd1 = New OleDbCommand(strsql, con1)
                                cmd1.Parameters.AddWithValue("@paycode", Trim(paycode))
                                cmd1.ExecuteNonQuery()
                                If con1.State = ConnectionState.Closed Then
                                Else
                                    con1.Close()
                                End If
                            Else
                                If con.State = ConnectionState.Open Then
                                Else
                                    con.Open()
                                End If
                                cmd = New SqlCommand(strsql, con)
                                cmd.Parameters.AddWithValue("@paycode", Trim(paycode))
                                cmd.ExecuteNonQuery()
                                If con.State = ConnectionState.Closed Then
                                Else
                                    con.Close()
                                End If
                            End If
                        End If
                        ' As an example, the amount 12345 is written as 00012345.00 and the date
                        ' as 2020-01-01. PERIOD gets the rounded whole number of years.
                        strsql = "Update PAY_GRATUITY Set ASONDATE='" & dtpProcessDate.DateTime.ToString("yyyy-MM-dd") & "',GRATUITY_AMT=" & netamt.ToString("00000000.00", System.Globalization.CultureInfo.InvariantCulture) & ",PERIOD=" & years & " Where Paycode=@paycode"
                        ' The same open, execute, close sequence as the insert is used, on
                        ' whichever connection servername selects.
                        If servername = "Access" Then
                            If con1.State = ConnectionState.Open Then
                            Else
                                con1.Open()
                            End If
                            cmd1 = New OleDbCommand(strsql, con1)
                            cmd1.Parameters.AddWithValue("@paycode", Trim(paycode))
                            cmd1.ExecuteNonQuery()
                            If con1.State = ConnectionState.Closed Then
                            Else
                                con1.Close()
                            End If
                        Else
                            If con.State = ConnectionState.Open Then
                            Else
                                con.Open()
                            End If
                            cmd = New SqlCommand(strsql, con)
                            cmd.Parameters.AddWithValue("@paycode", Trim(paycode))
                            cmd.ExecuteNonQuery()
                            If con.State = ConnectionState.Closed Then
                            Else
                                con.Close()
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' The success message appears once the loop finishes, even when some employees were
        ' skipped or reported missing dates, and the form then closes.
        Me.Cursor = Cursors.Default
        XtraMessageBox.Show(ulf, "<size=10>Processed Successfully</size>", "Success")
        Me.Close()
    End Sub
    ''' <summary>
    ''' The skin and the HTML and custom-look settings for message boxes are applied here, before
    ''' any save can show the success message.
    ''' </summary>
    Private Sub XtraGratuity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True

        ' The process date defaults to the current date and time. For employees without a leaving
        ' date, it sets the end of service.
        dtpProcessDate.EditValue = Now
    End Sub
    ''' <summary>
    ''' Closes the form without processing anything.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

End Class
