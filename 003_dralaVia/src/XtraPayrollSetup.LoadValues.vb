' Fills the payroll setup control's editors from the first row of the first table of a DataSet.
' loadAllowed unpacks two strings that hold one character per position into check editors. It also
' selects rows in GridViewLeave from a dot-separated list of leave codes. loadAllValue copies each
' named column's trimmed text into a matching text, lookup or check editor. Both methods read only
' Rows(0), so the caller must pass a DataSet whose first table has at least one row containing
' every named column, or the indexing throws. The two methods set separate groups of controls, so
' calling them in either order fills the same editors.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class XtraPayrollSetup
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Treats REIMBREL and LEAVEREL as positional flag strings. Character n of the trimmed value
    ''' goes to the n-th check editor in a fixed order, so that position order is the contract with
    ''' whatever writes these columns. For example, a REIMBREL value of length 3 sets conveyance,
    ''' medical and E1, and leaves E2 to E10 at whatever value they already held.
    ''' </summary>
    Private Sub loadAllowed(ByVal ds As DataSet)
        ' Trim also strips leading blanks, so position 0 is the first non-blank character. A
        ' DBNull column becomes an empty string through ToString, which gives a length of 0.
        Dim rlen As Integer = Len(ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim())
        Dim n As Integer
        ' The loop runs from 0 to rlen - 1. An empty value makes that 0 To -1, so no editor
        ' changes. Characters past index 11 match no branch and are ignored. Each match assigns a
        ' one-character string as EditValue.
        For n = 0 To rlen - 1 Step 1
            If n = 0 Then
                ' Index 0 is the conveyance flag and index 1 the medical flag. Indexes 2 through
                ' 11 map in order to extra items E1 through E10.
                CheckEditAllowReConveyance.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)
            End If
            If n = 1 Then
                CheckEditAllowReMedical.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)
            End If
            If n = 2 Then
                CheckEditAllowReE1.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)
            End If
            If n = 3 Then
                CheckEditAllowReE2.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)
            End If
            If n = 4 Then
                CheckEditAllowReE3.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)

            End If
            If n = 5 Then
                CheckEditAllowReE4.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)
            End If
            If n = 6 Then
                CheckEditAllowReE5.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)

            End If
            If n = 7 Then
                CheckEditAllowReE6.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)
            End If
            If n = 8 Then
                CheckEditAllowReE7.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)

            End If
            If n = 9 Then
                CheckEditAllowReE8.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)
            End If
            If n = 10 Then
                CheckEditAllowReE9.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)

            End If
            If n = 11 Then
                CheckEditAllowReE10.EditValue = ds.Tables(0).Rows(0).Item("REIMBREL").ToString.Trim().Substring(n, 1)

            End If
        Next

        ' LEAVEREL uses fifteen positions, not twelve. Indexes 0 to 4 are Basic, HRA, DA,
        ' Conveyance and Medical, and indexes 5 to 14 are E1 to E10. For example, index 14 lands
        ' on CheckEditAllowLeaveE10. A value shorter than 15 leaves the remaining editors
        ' unchanged.
        Dim llen As Integer = Len(ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim())
        Dim l As Integer
        For l = 0 To llen - 1 Step 1
            ' The order here differs from REIMBREL, where conveyance is index 0. Whoever writes
            ' LEAVEREL must put Basic first for these editors to line up.
            If l = 0 Then
                CheckEditAllowLeaveBasic.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 1 Then
                CheckEditAllowLeaveHRA.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 2 Then
                CheckEditAllowLeaveDA.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 3 Then
                CheckEditAllowLeaveConveyance.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 4 Then
                CheckEditAllowLeaveMedical.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 5 Then
                ' The extra items start at index 5 here but at index 2 in REIMBREL. The same E
                ' number therefore reads a different character position in each string.
                CheckEditAllowLeaveE1.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 6 Then
                CheckEditAllowLeaveE2.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 7 Then
                CheckEditAllowLeaveE3.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 8 Then
                CheckEditAllowLeaveE4.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 9 Then
                CheckEditAllowLeaveE5.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 10 Then
                CheckEditAllowLeaveE6.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 11 Then
                CheckEditAllowLeaveE7.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If
            If l = 12 Then
                CheckEditAllowLeaveE8.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If


            If l = 13 Then
                CheckEditAllowLeaveE9.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If

            If l = 14 Then
                CheckEditAllowLeaveE10.EditValue = ds.Tables(0).Rows(0).Item("LEAVEREL").ToString.Trim().Substring(l, 1)
            End If

        Next

        ''Gridview selection 
        Dim lvselect As Object = ds.Tables(0).Rows(0).Item("LVFIELD").ToString.Trim()

        ' lvselect always holds the result of ToString.Trim, so a DBNull or blank LVFIELD reaches
        ' this test as an empty string and takes the clearing branch.
        If lvselect Is Nothing OrElse lvselect.ToString.Length = 0 Then
            ' Only this branch clears the grid selection. The other branch selects rows without
            ' clearing first.
            GridViewLeave.ClearSelection()
        Else
            ' LVFIELD holds leave codes separated by dots, so "CL.EL" gives the pieces "CL" and
            ' "EL". Each piece is looked up on its own, and a trailing dot still yields one empty
            ' piece.
            Dim field = lvselect.ToString.Split(New Char() {"."c})
            ' The pieces are handled in the order they appear in LVFIELD. Each found code selects
            ' its own row, so "CL.EL" ends with two selected rows when both codes exist in the
            ' grid.
            For Each s As String In field
                If s.Trim.Length = 1 Then
                    s = s.Trim + "  "
                ElseIf s.Trim.Length = 2 Then
                    s = s.Trim + " "
                End If
                ' The lookup key is the trimmed piece, so surrounding blanks are removed before
                ' matching against the LEAVEFIELD column. For example, a piece " CL " is looked up
                ' as "CL".
                Dim rowHandle As Integer = GridViewLeave.LocateByValue("LEAVEFIELD", s.Trim)
                ' The handle from LocateByValue is passed to SelectRow without a check, so a code
                ' absent from the grid hands SelectRow whatever handle the lookup returned.
                GridViewLeave.SelectRow(rowHandle)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Copies one column per editor, always from Rows(0). Text editors get the Text property, while
    ''' lookup and check editors get EditValue, and every value is the column's trimmed ToString
    ''' text. Numeric columns therefore arrive as their current-culture string form, and a DBNull
    ''' column arrives as an empty string rather than Nothing.
    ''' </summary>
    Private Sub loadAllValue(ByVal ds As DataSet)
        ' The PF and ESI block sets the limits, rates and rounding settings as text. Any parsing
        ' back to numbers happens wherever these editors are read, not here.
        TextEditPFLimite.Text = ds.Tables(0).Rows(0).Item("PFLIMIT").ToString.Trim()
        TextEditPFPRErDec.Text = ds.Tables(0).Rows(0).Item("PF").ToString.Trim()
        TextEditPFEPRDec.Text = ds.Tables(0).Rows(0).Item("EPF").ToString.Trim()
        TextEditPFFPRDec.Text = ds.Tables(0).Rows(0).Item("FPF").ToString.Trim()
        TextEditPFPFDec.Text = ds.Tables(0).Rows(0).Item("PFE").ToString.Trim()
        TextEditPFVPFDec.Text = ds.Tables(0).Rows(0).Item("VPF").ToString.Trim()
        TextEditPFRound.Text = ds.Tables(0).Rows(0).Item("PFRND").ToString.Trim()
        TextEditESILimite.Text = ds.Tables(0).Rows(0).Item("ESILIMIT").ToString.Trim()
        TextEditESIErDec.Text = ds.Tables(0).Rows(0).Item("ESI").ToString.Trim()
        TextEditESIEpDec.Text = ds.Tables(0).Rows(0).Item("ESIE").ToString.Trim()
        TextEditESIRound.Text = ds.Tables(0).Rows(0).Item("ESIRND").ToString.Trim()

        'Other
        TextEditDescp1.Text = ds.Tables(0).Rows(0).Item("VDES_1").ToString.Trim()
        ' Each deduction slot n (1 to 10) is filled from a triple of columns: VDES_n for the
        ' description, VDT_n for the formula lookup and VD_n for the rate. The editor suffix
        ' always equals n.
        GridLookUpEditFormulaD1.EditValue = ds.Tables(0).Rows(0).Item("VDT_1").ToString.Trim()
        TextEditRate1.Text = ds.Tables(0).Rows(0).Item("VD_1").ToString.Trim()
        TextEditDescp2.Text = ds.Tables(0).Rows(0).Item("VDES_2").ToString.Trim()
        GridLookUpEditFormulaD2.EditValue = ds.Tables(0).Rows(0).Item("VDT_2").ToString.Trim()
        TextEditRate2.Text = ds.Tables(0).Rows(0).Item("VD_2").ToString.Trim()
        TextEditDescp3.Text = ds.Tables(0).Rows(0).Item("VDES_3").ToString.Trim()
        GridLookUpEditFormulaD3.EditValue = ds.Tables(0).Rows(0).Item("VDT_3").ToString.Trim()
        TextEditRate3.Text = ds.Tables(0).Rows(0).Item("VD_3").ToString.Trim()
        TextEditDescp4.Text = ds.Tables(0).Rows(0).Item("VDES_4").ToString.Trim()
        GridLookUpEditFormulaD4.EditValue = ds.Tables(0).Rows(0).Item("VDT_4").ToString.Trim()
        TextEditRate4.Text = ds.Tables(0).Rows(0).Item("VD_4").ToString.Trim()
        TextEditDescp5.Text = ds.Tables(0).Rows(0).Item("VDES_5").ToString.Trim()
        GridLookUpEditFormulaD5.EditValue = ds.Tables(0).Rows(0).Item("VDT_5").ToString.Trim()
        TextEditRate5.Text = ds.Tables(0).Rows(0).Item("VD_5").ToString.Trim()
        TextEditDescp6.Text = ds.Tables(0).Rows(0).Item("VDES_6").ToString.Trim()
        GridLookUpEditFormulaD6.EditValue = ds.Tables(0).Rows(0).Item("VDT_6").ToString.Trim()
        TextEditRate6.Text = ds.Tables(0).Rows(0).Item("VD_6").ToString.Trim()
        TextEditDescp7.Text = ds.Tables(0).Rows(0).Item("VDES_7").ToString.Trim()
        GridLookUpEditFormulaD7.EditValue = ds.Tables(0).Rows(0).Item("VDT_7").ToString.Trim()
        TextEditRate7.Text = ds.Tables(0).Rows(0).Item("VD_7").ToString.Trim()
        TextEditDescp8.Text = ds.Tables(0).Rows(0).Item("VDES_8").ToString.Trim()
        GridLookUpEditFormulaD8.EditValue = ds.Tables(0).Rows(0).Item("VDT_8").ToString.Trim()
        TextEditRate8.Text = ds.Tables(0).Rows(0).Item("VD_8").ToString.Trim()
        TextEditDescp9.Text = ds.Tables(0).Rows(0).Item("VDES_9").ToString.Trim()
        GridLookUpEditFormulaD9.EditValue = ds.Tables(0).Rows(0).Item("VDT_9").ToString.Trim()
        TextEditRate9.Text = ds.Tables(0).Rows(0).Item("VD_9").ToString.Trim()
        TextEditDescp10.Text = ds.Tables(0).Rows(0).Item("VDES_10").ToString.Trim()
        GridLookUpEditFormulaD10.EditValue = ds.Tables(0).Rows(0).Item("VDT_10").ToString.Trim()
        TextEditRate10.Text = ds.Tables(0).Rows(0).Item("VD_10").ToString.Trim()
        ''---------Earning Tab -----------
        TextEditDescpE1.Text = ds.Tables(0).Rows(0).Item("VIES_1").ToString.Trim()
        ' Earning slot n reads VIES_n, VIT_n and VI_n into the editors with suffix En. This is the
        ' same three-column pattern the deduction slots use.
        GridLookUpEditFormulaE1.EditValue = ds.Tables(0).Rows(0).Item("VIT_1").ToString.Trim()
        TextEditRateE1.Text = ds.Tables(0).Rows(0).Item("VI_1").ToString.Trim()
        TextEditDescpE2.Text = ds.Tables(0).Rows(0).Item("VIES_2").ToString.Trim()
        GridLookUpEditFormulaE2.EditValue = ds.Tables(0).Rows(0).Item("VIT_2").ToString.Trim()
        TextEditRateE2.Text = ds.Tables(0).Rows(0).Item("VI_2").ToString.Trim()
        TextEditDescpE3.Text = ds.Tables(0).Rows(0).Item("VIES_3").ToString.Trim()
        GridLookUpEditFormulaE3.EditValue = ds.Tables(0).Rows(0).Item("VIT_3").ToString.Trim()
        TextEditRateE3.Text = ds.Tables(0).Rows(0).Item("VI_3").ToString.Trim()
        TextEditDescpE4.Text = ds.Tables(0).Rows(0).Item("VIES_4").ToString.Trim()
        GridLookUpEditFormulaE4.EditValue = ds.Tables(0).Rows(0).Item("VIT_4").ToString.Trim()
        TextEditRateE4.Text = ds.Tables(0).Rows(0).Item("VI_4").ToString.Trim()
        TextEditDescpE5.Text = ds.Tables(0).Rows(0).Item("VIES_5").ToString.Trim()
        GridLookUpEditFormulaE5.EditValue = ds.Tables(0).Rows(0).Item("VIT_5").ToString.Trim()
        TextEditRateE5.Text = ds.Tables(0).Rows(0).Item("VI_5").ToString.Trim()
        TextEditDescpE6.Text = ds.Tables(0).Rows(0).Item("VIES_6").ToString.Trim()
        GridLookUpEditFormulaE6.EditValue = ds.Tables(0).Rows(0).Item("VIT_6").ToString.Trim()
        TextEditRateE6.Text = ds.Tables(0).Rows(0).Item("VI_6").ToString.Trim()
        TextEditDescpE7.Text = ds.Tables(0).Rows(0).Item("VIES_7").ToString.Trim()
        GridLookUpEditFormulaE7.EditValue = ds.Tables(0).Rows(0).Item("VIT_7").ToString.Trim()
        TextEditRateE7.Text = ds.Tables(0).Rows(0).Item("VI_7").ToString.Trim()
        TextEditDescpE8.Text = ds.Tables(0).Rows(0).Item("VIES_8").ToString.Trim()
        GridLookUpEditFormulaE8.EditValue = ds.Tables(0).Rows(0).Item("VIT_8").ToString.Trim()
        TextEditRateE8.Text = ds.Tables(0).Rows(0).Item("VI_8").ToString.Trim()
        TextEditDescpE9.Text = ds.Tables(0).Rows(0).Item("VIES_9").ToString.Trim()
        GridLookUpEditFormulaE9.EditValue = ds.Tables(0).Rows(0).Item("VIT_9").ToString.Trim()
        TextEditRateE9.Text = ds.Tables(0).Rows(0).Item("VI_9").ToString.Trim()
        TextEditDescpE10.Text = ds.Tables(0).Rows(0).Item("VIES_10").ToString.Trim()
        GridLookUpEditFormulaE10.EditValue = ds.Tables(0).Rows(0).Item("VIT_10").ToString.Trim()
        TextEditRateE10.Text = ds.Tables(0).Rows(0).Item("VI_10").ToString.Trim()
        ' TDS rate goes into its own text editor.
        TextEditTDSE.Text = ds.Tables(0).Rows(0).Item("TDS_RATE").ToString.Trim()
        ' The TDS formula uses GridLookUpEditFormulaD11, which makes TDS an eleventh deduction
        ' slot in the editors. Its rounding flag likewise goes to CheckEditRndD11 further down.
        GridLookUpEditFormulaD11.EditValue = ds.Tables(0).Rows(0).Item("TDS_F").ToString.Trim()

        ' Bonus settings cover minimum working days, wage limit, amount limit and rate, each set
        ' as trimmed text.
        TextEditBonusMinWorking.Text = ds.Tables(0).Rows(0).Item("BONUS_WORKDAYS").ToString.Trim()
        TextEditBonusWageLimit.Text = ds.Tables(0).Rows(0).Item("BONUS_WAGELIMIT").ToString.Trim()
        TextEditBonusAmtLimit.Text = ds.Tables(0).Rows(0).Item("BONUS_LIMIT").ToString.Trim()
        ' The arrears flag is a check editor fed the column's trimmed string, like the other check
        ' editors in this method.
        CheckEditBonusAllOnArr.EditValue = ds.Tables(0).Rows(0).Item("BONUS_ARRIER").ToString.Trim()
        TextEditBonusRate.Text = ds.Tables(0).Rows(0).Item("BONUS_RATE").ToString.Trim()

        ' Three PF account values, each from its own PFAC column.
        TextEditPF02.Text = ds.Tables(0).Rows(0).Item("PFAC02").ToString.Trim()
        TextEditPF21.Text = ds.Tables(0).Rows(0).Item("PFAC21").ToString.Trim()
        TextEditPF22.Text = ds.Tables(0).Rows(0).Item("PFAC22").ToString.Trim()


        ''---------Rounding Pass  Tab
        CheckEditBR.EditValue = ds.Tables(0).Rows(0).Item("BASIC_RND").ToString.Trim()
        ' Each rounding flag column NAME_RND feeds one check editor. The same order runs through
        ' basic, DA, HRA, conveyance, medical and earnings 1 to 10.
        CheckEditDA.EditValue = ds.Tables(0).Rows(0).Item("DA_RND").ToString.Trim()
        CheckEditHRA.EditValue = ds.Tables(0).Rows(0).Item("HRA_RND").ToString.Trim()
        CheckEditCR.EditValue = ds.Tables(0).Rows(0).Item("CONV_RND").ToString.Trim()
        CheckEditMR.EditValue = ds.Tables(0).Rows(0).Item("MEDICAL_RND").ToString.Trim()
        CheckEditRndE1.EditValue = ds.Tables(0).Rows(0).Item("EARN1_RND").ToString.Trim()
        CheckEditRndE2.EditValue = ds.Tables(0).Rows(0).Item("EARN2_RND").ToString.Trim()
        CheckEditRndE3.EditValue = ds.Tables(0).Rows(0).Item("EARN3_RND").ToString.Trim()
        CheckEditRndE4.EditValue = ds.Tables(0).Rows(0).Item("EARN4_RND").ToString.Trim()
        CheckEditRndE5.EditValue = ds.Tables(0).Rows(0).Item("EARN5_RND").ToString.Trim()
        CheckEditRndE6.EditValue = ds.Tables(0).Rows(0).Item("EARN6_RND").ToString.Trim()
        CheckEditRndE7.EditValue = ds.Tables(0).Rows(0).Item("EARN7_RND").ToString.Trim()
        CheckEditRndE8.EditValue = ds.Tables(0).Rows(0).Item("EARN8_RND").ToString.Trim()
        CheckEditRndE9.EditValue = ds.Tables(0).Rows(0).Item("EARN9_RND").ToString.Trim()
        CheckEditRndE10.EditValue = ds.Tables(0).Rows(0).Item("EARN10_RND").ToString.Trim()

        ' TDS_RND pairs with slot D11, matching the TDS formula lookup above. The deduction
        ' rounding flags then follow for D1 to D10.
        CheckEditRndD11.EditValue = ds.Tables(0).Rows(0).Item("TDS_RND").ToString.Trim()
        CheckEditRndD1.EditValue = ds.Tables(0).Rows(0).Item("DED1_RND").ToString.Trim()
        CheckEditRndD2.EditValue = ds.Tables(0).Rows(0).Item("DED2_RND").ToString.Trim()
        CheckEditRndD3.EditValue = ds.Tables(0).Rows(0).Item("DED3_RND").ToString.Trim()
        CheckEditRndD4.EditValue = ds.Tables(0).Rows(0).Item("DED4_RND").ToString.Trim()
        CheckEditRndD5.EditValue = ds.Tables(0).Rows(0).Item("DED5_RND").ToString.Trim()
        CheckEditRndD6.EditValue = ds.Tables(0).Rows(0).Item("DED6_RND").ToString.Trim()
        CheckEditRndD7.EditValue = ds.Tables(0).Rows(0).Item("DED7_RND").ToString.Trim()
        CheckEditRndD8.EditValue = ds.Tables(0).Rows(0).Item("DED8_RND").ToString.Trim()
        CheckEditRndD9.EditValue = ds.Tables(0).Rows(0).Item("DED9_RND").ToString.Trim()
        CheckEditRndD10.EditValue = ds.Tables(0).Rows(0).Item("DED10_RND").ToString.Trim()
        ' The overtime amount rounding flag comes last in the rounding group.
        CheckEditOT.EditValue = ds.Tables(0).Rows(0).Item("OTAMT_RND").ToString.Trim()

        ''----Gratuity 
        TextEdit1.Text = ds.Tables(0).Rows(0).Item("GRADUTY_YRLIMIT").ToString.Trim()
        ' The gratuity formula is shown as plain text, not through a lookup. The year limit read
        ' just before it goes into the generically named TextEdit1.
        TextEditGratuityFormula.Text = ds.Tables(0).Rows(0).Item("GRADUTY_FORMULA").ToString.Trim()

        ' Each per-scheme enable flag (PF, VPF, ESI, professional tax, gratuity, bonus) plus
        ' LEAVEPF is set as the column's trimmed string on a check editor.
        CheckEditAllowPF.EditValue = ds.Tables(0).Rows(0).Item("PF_ALLOWED").ToString.Trim()
        CheckEditAllowVPF.EditValue = ds.Tables(0).Rows(0).Item("VPF_ALLOWED").ToString.Trim()
        CheckEditAllowESI.EditValue = ds.Tables(0).Rows(0).Item("ESI_ALLOWED").ToString.Trim()
        CheckEditAllowProfTax.EditValue = ds.Tables(0).Rows(0).Item("PROF_TAX_ALLOWED").ToString.Trim()
        CheckEditAllowGratuity.EditValue = ds.Tables(0).Rows(0).Item("GRADUTY_ALLOWED").ToString.Trim()
        CheckEditAllowBonus.EditValue = ds.Tables(0).Rows(0).Item("BONUS_ALLOWED").ToString.Trim()
        CheckEditchklvPF.EditValue = ds.Tables(0).Rows(0).Item("LEAVEPF").ToString.Trim()
        ' The gross columns cover basic, DA, HRA, conveyance, medical and earnings 1 to 10, one
        ' text editor each. The columns are named in lower case and looked up by that name in the
        ' same first row.
        TextEditGrossBasic.Text = ds.Tables(0).Rows(0).Item("gbasic").ToString.Trim()
        TextEditGrossDA.Text = ds.Tables(0).Rows(0).Item("gda").ToString.Trim()
        TextEditGrossHRA.Text = ds.Tables(0).Rows(0).Item("ghra").ToString.Trim()
        TextEditGrossConv.Text = ds.Tables(0).Rows(0).Item("gconv").ToString.Trim()
        TextEditGrossMed.Text = ds.Tables(0).Rows(0).Item("gmed").ToString.Trim()
        TextEditGrossEar01.Text = ds.Tables(0).Rows(0).Item("gEARN1").ToString.Trim()
        TextEditGrossEar02.Text = ds.Tables(0).Rows(0).Item("gEARN2").ToString.Trim()
        TextEditGrossEar03.Text = ds.Tables(0).Rows(0).Item("gEARN3").ToString.Trim()
        TextEditGrossEar04.Text = ds.Tables(0).Rows(0).Item("gEARN4").ToString.Trim()
        TextEditGrossEar05.Text = ds.Tables(0).Rows(0).Item("gEARN5").ToString.Trim()
        TextEditGrossEar06.Text = ds.Tables(0).Rows(0).Item("gEARN6").ToString.Trim()
        TextEditGrossEar07.Text = ds.Tables(0).Rows(0).Item("gEARN7").ToString.Trim()
        TextEditGrossEar08.Text = ds.Tables(0).Rows(0).Item("gEARN8").ToString.Trim()
        TextEditGrossEar09.Text = ds.Tables(0).Rows(0).Item("gEARN9").ToString.Trim()
        TextEditGrossEar10.Text = ds.Tables(0).Rows(0).Item("gEARN10").ToString.Trim()
    End Sub

End Class
