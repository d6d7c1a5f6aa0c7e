' Saves the payroll setup screen into the Pay_Setup table. The save handler copies each editor's
' text or edit value into a string and checks that the gross split entries add up to at most 100.
' It then writes the strings through two UPDATE statements inside one transaction.
' AddSetupParameters binds each value array to the @names of its statement by position, so each
' array must list its values in the same order as its SQL text. The click handlers at the end only
' blank formula lookups, and the next save stores that empty value.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Partial Public Class XtraPayrollSetup
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Collects every setup input, rejects a gross split above 100, then runs both updates; neither
    ''' UPDATE has a WHERE clause, so each writes the same values into every row of Pay_Setup, and
    ''' the success message is reached only after a commit.
    ''' </summary>
    Private Sub SimpleButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSave.Click
        ' Every setting is held as a String whatever its column type; check box and lookup edit
        ' values are converted on assignment, and a lookup with no value leaves Nothing, which
        ' AddSetupParameters later replaces with an empty string.
        Dim PF_LIM, PF_EMPAMT, PF_COMPAMT, PF_FPF, PF_PFE, PF_VPF, PF_RND, PF_REL As String
        Dim ESI_LIM, ESI_EMPAMT, ESI_COMPAMT, ESI_RND, ESI_REL As String
        Dim VDES_1, VDT_1, VD_1 As String
        Dim VDES_2, VDT_2, VD_2 As String
        Dim VDES_3, VDT_3, VD_3 As String
        Dim VDES_4, VDT_4, VD_4 As String
        Dim VDES_5, VDT_5, VD_5 As String
        Dim VDES_6, VDT_6, VD_6 As String
        Dim VDES_7, VDT_7, VD_7 As String
        Dim VDES_8, VDT_8, VD_8 As String
        Dim VDES_9, VDT_9, VD_9 As String
        Dim VDES_10, VDT_10, VD_10 As String
        Dim VIES_1, VIT_1, VI_1 As String
        Dim VIES_2, VIT_2, VI_2 As String
        Dim VIES_3, VIT_3, VI_3 As String
        Dim VIES_4, VIT_4, VI_4 As String
        Dim VIES_5, VIT_5, VI_5 As String
        Dim VIES_6, VIT_6, VI_6 As String
        Dim VIES_7, VIT_7, VI_7 As String
        Dim VIES_8, VIT_8, VI_8 As String
        Dim VIES_9, VIT_9, VI_9 As String
        Dim VIES_10, VIT_10, VI_10 As String
        Dim TDS_RATE, TDS_F As String
        Dim BONUS_WORKDAYS, BONUS_WAGELIMIT, BONUS_LIMIT, BONUS_ARRIER, BONUS_RATE As String
        Dim PFAC02, PFAC21, PFAC22 As String
        Dim BASIC_RND, DA_RND, HRA_RND, CONV_RND, MEDICAL_RND, EARN1_RND, EARN2_RND As String
        Dim EARN3_RND, EARN4_RND, EARN5_RND, EARN6_RND, EARN7_RND, EARN8_RND, EARN9_RND, EARN10_RND As String
        Dim DED1_RND, DED2_RND, DED3_RND, DED4_RND, DED5_RND, DED6_RND, DED7_RND, DED8_RND, DED9_RND, DED10_RND As String
        Dim TDS_RND, OTAMT_RND As String
        Dim gratuity_year, gratuity_formula, gratuity_formula1 As String
        Dim PFW, VPFW, ESIW, PROFW, GRAW, BONW As String
        Dim reimbrel, leaverel, leavepf, leavefield As String

        ' Text boxes are trimmed, so surrounding spaces are never stored, and an empty box is
        ' stored as an empty string rather than a number.
        PF_LIM = TextEditPFLimite.Text.Trim
        PF_EMPAMT = TextEditPFPRErDec.Text.Trim
        PF_COMPAMT = TextEditPFEPRDec.Text.Trim
        PF_FPF = TextEditPFFPRDec.Text.Trim
        PF_PFE = TextEditPFPFDec.Text.Trim
        PF_VPF = TextEditPFVPFDec.Text.Trim
        PF_RND = TextEditPFRound.Text.Trim
        ' The fifteen PF flags are joined in the order Basic, HRA, DA, conveyance, medical, E1 to
        ' E10; this order alone fixes each flag's place in PFREL and differs from the Basic, DA,
        ' HRA order used for rounding and gross fields.
        PF_REL = CheckEditPFBasic.EditValue & CheckEditPFHRA.EditValue & CheckEditPFDA.EditValue & CheckEditPFConv.EditValue & CheckEditPFMedical.EditValue & CheckEditPFE1.EditValue & CheckEditPFE2.EditValue & CheckEditPFE3.EditValue & CheckEditPFE4.EditValue & CheckEditPFE5.EditValue & CheckEditPFE6.EditValue & CheckEditPFE7.EditValue & CheckEditPFE8.EditValue & CheckEditPFE9.EditValue & CheckEditPFE10.EditValue

        ESI_LIM = TextEditESILimite.Text.Trim
        ESI_EMPAMT = TextEditESIErDec.Text.Trim
        ESI_COMPAMT = TextEditESIEpDec.Text.Trim
        ESI_RND = TextEditESIRound.Text.Trim


        ' Each of the ten deduction slots supplies a description, a formula lookup value and a
        ' rate from the controls ending in the same number; the earning slots below do the same
        ' with the E-numbered controls and become VIES, VIT and VI.
        VDES_1 = TextEditDescp1.Text.Trim
        ' Lookup values are taken untrimmed, unlike the text boxes.
        VDT_1 = GridLookUpEditFormulaD1.EditValue
        VD_1 = TextEditRate1.Text.Trim
        VDES_2 = TextEditDescp2.Text.Trim
        VDT_2 = GridLookUpEditFormulaD2.EditValue
        VD_2 = TextEditRate2.Text.Trim
        VDES_3 = TextEditDescp3.Text.Trim
        VDT_3 = GridLookUpEditFormulaD3.EditValue
        VD_3 = TextEditRate3.Text.Trim
        VDES_4 = TextEditDescp4.Text.Trim
        VDT_4 = GridLookUpEditFormulaD4.EditValue
        VD_4 = TextEditRate4.Text.Trim
        VDES_5 = TextEditDescp5.Text.Trim
        VDT_5 = GridLookUpEditFormulaD5.EditValue
        VD_5 = TextEditRate5.Text.Trim
        VDES_6 = TextEditDescp6.Text.Trim
        VDT_6 = GridLookUpEditFormulaD6.EditValue
        VD_6 = TextEditRate6.Text.Trim
        VDES_7 = TextEditDescp7.Text.Trim
        VDT_7 = GridLookUpEditFormulaD7.EditValue
        VD_7 = TextEditRate7.Text.Trim
        VDES_8 = TextEditDescp8.Text.Trim
        VDT_8 = GridLookUpEditFormulaD8.EditValue
        VD_8 = TextEditRate8.Text.Trim
        VDES_9 = TextEditDescp9.Text.Trim
        VDT_9 = GridLookUpEditFormulaD9.EditValue
        VD_9 = TextEditRate9.Text.Trim
        VDES_10 = TextEditDescp10.Text.Trim
        VDT_10 = GridLookUpEditFormulaD10.EditValue
        VD_10 = TextEditRate10.Text.Trim
        VIES_1 = TextEditDescpE1.Text.Trim
        VIT_1 = GridLookUpEditFormulaE1.EditValue
        VI_1 = TextEditRateE1.Text.Trim
        VIES_2 = TextEditDescpE2.Text.Trim
        VIT_2 = GridLookUpEditFormulaE2.EditValue
        VI_2 = TextEditRateE2.Text.Trim
        VIES_3 = TextEditDescpE3.Text.Trim
        VIT_3 = GridLookUpEditFormulaE3.EditValue
        VI_3 = TextEditRateE3.Text.Trim
        VIES_4 = TextEditDescpE4.Text.Trim
        VIT_4 = GridLookUpEditFormulaE4.EditValue
        VI_4 = TextEditRateE4.Text.Trim
        VIES_5 = TextEditDescpE5.Text.Trim
        VIT_5 = GridLookUpEditFormulaE5.EditValue
        VI_5 = TextEditRateE5.Text.Trim
        VIES_6 = TextEditDescpE6.Text.Trim
        VIT_6 = GridLookUpEditFormulaE6.EditValue
        VI_6 = TextEditRateE6.Text.Trim
        VIES_7 = TextEditDescpE7.Text.Trim
        VIT_7 = GridLookUpEditFormulaE7.EditValue
        VI_7 = TextEditRateE7.Text.Trim
        VIES_8 = TextEditDescpE8.Text.Trim
        VIT_8 = GridLookUpEditFormulaE8.EditValue
        VI_8 = TextEditRateE8.Text.Trim
        VIES_9 = TextEditDescpE9.Text.Trim
        VIT_9 = GridLookUpEditFormulaE9.EditValue
        VI_9 = TextEditRateE9.Text.Trim
        VIES_10 = TextEditDescpE10.Text.Trim
        VIT_10 = GridLookUpEditFormulaE10.EditValue
        VI_10 = TextEditRateE10.Text.Trim

        ' The TDS formula comes from the eleventh deduction-style lookup, D11, the one
        ' PictureEdit21 clears.
        TDS_RATE = TextEditTDSE.Text.Trim
        TDS_F = GridLookUpEditFormulaD11.EditValue

        BONUS_WORKDAYS = TextEditBonusMinWorking.Text.Trim
        BONUS_WAGELIMIT = TextEditBonusWageLimit.Text.Trim
        BONUS_LIMIT = TextEditBonusAmtLimit.Text.Trim
        ' Only this bonus setting is a check box; its edit value is stored as text in
        ' BONUS_ARRIER.
        BONUS_ARRIER = CheckEditBonusAllOnArr.EditValue
        BONUS_RATE = TextEditBonusRate.Text.Trim

        PFAC02 = TextEditPF02.Text.Trim
        PFAC21 = TextEditPF21.Text.Trim
        PFAC22 = TextEditPF22.Text.Trim

        ' One rounding flag per pay component, each stored in its own column, so their order here
        ' does not matter; only the order in sSql1Values does.
        BASIC_RND = CheckEditBR.EditValue
        DA_RND = CheckEditDA.EditValue
        HRA_RND = CheckEditHRA.EditValue
        CONV_RND = CheckEditCR.EditValue
        MEDICAL_RND = CheckEditMR.EditValue
        EARN1_RND = CheckEditRndE1.EditValue
        EARN2_RND = CheckEditRndE2.EditValue
        EARN3_RND = CheckEditRndE3.EditValue
        EARN4_RND = CheckEditRndE4.EditValue
        EARN5_RND = CheckEditRndE5.EditValue
        EARN6_RND = CheckEditRndE6.EditValue
        EARN7_RND = CheckEditRndE7.EditValue
        EARN8_RND = CheckEditRndE8.EditValue
        EARN9_RND = CheckEditRndE9.EditValue
        EARN10_RND = CheckEditRndE10.EditValue
        ' TDS_RND sits between the earning and deduction flags, and it keeps that same position in
        ' sSql1 and sSql1Values so the positional binding stays aligned.
        TDS_RND = CheckEditRndD11.EditValue
        DED1_RND = CheckEditRndD1.EditValue
        DED2_RND = CheckEditRndD2.EditValue
        DED3_RND = CheckEditRndD3.EditValue
        DED4_RND = CheckEditRndD4.EditValue
        DED5_RND = CheckEditRndD5.EditValue
        DED6_RND = CheckEditRndD6.EditValue
        DED7_RND = CheckEditRndD7.EditValue
        DED8_RND = CheckEditRndD8.EditValue
        DED9_RND = CheckEditRndD9.EditValue
        DED10_RND = CheckEditRndD10.EditValue
        OTAMT_RND = CheckEditOT.EditValue

        gratuity_year = TextEdit1.Text.Trim
        ' The gratuity formula text is passed through Common.ArrangeFormula before saving, so
        ' GRADUTY_FORMULA receives the arranged result, not the raw text box content.
        gratuity_formula = Common.ArrangeFormula(TextEditGratuityFormula.Text.Trim, ulf)
        gratuity_formula1 = gratuity_formula

        ' Six separate switches, each saved to its own *_ALLOWED column.
        PFW = CheckEditAllowPF.EditValue
        VPFW = CheckEditAllowVPF.EditValue
        ESIW = CheckEditAllowESI.EditValue
        PROFW = CheckEditAllowProfTax.EditValue
        GRAW = CheckEditAllowGratuity.EditValue
        BONW = CheckEditAllowBonus.EditValue

        ' The reimbursement string has twelve flags, conveyance, medical and E1 to E10, with no
        ' Basic, HRA or DA, so its positions do not line up with PFREL or LEAVEREL.
        reimbrel = CheckEditAllowReConveyance.EditValue & CheckEditAllowReMedical.EditValue & CheckEditAllowReE1.EditValue & CheckEditAllowReE2.EditValue & CheckEditAllowReE3.EditValue & CheckEditAllowReE4.EditValue & CheckEditAllowReE5.EditValue & CheckEditAllowReE6.EditValue & CheckEditAllowReE7.EditValue & CheckEditAllowReE8.EditValue & CheckEditAllowReE9.EditValue & CheckEditAllowReE10.EditValue
        ' The leave string has fifteen flags in the same order as PFREL: Basic, HRA, DA,
        ' conveyance, medical, E1 to E10.
        leaverel = CheckEditAllowLeaveBasic.EditValue & CheckEditAllowLeaveHRA.EditValue & CheckEditAllowLeaveDA.EditValue & CheckEditAllowLeaveConveyance.EditValue & CheckEditAllowLeaveMedical.EditValue & CheckEditAllowLeaveE1.EditValue & CheckEditAllowLeaveE2.EditValue & CheckEditAllowLeaveE3.EditValue & CheckEditAllowLeaveE4.EditValue & CheckEditAllowLeaveE5.EditValue & CheckEditAllowLeaveE6.EditValue & CheckEditAllowLeaveE7.EditValue & CheckEditAllowLeaveE8.EditValue & CheckEditAllowLeaveE9.EditValue & CheckEditAllowLeaveE10.EditValue
        leavepf = CheckEditchklvPF.EditValue

        leavefield = ""

        ' Only rows selected in the leave grid count; with nothing selected the loop does not run
        ' and leavefield stays empty.
        Dim selectedrows As Integer() = Me.GridViewLeave.GetSelectedRows()
        Dim result = New Object(selectedrows.Length - 1) {}

        For i As Integer = 0 To selectedrows.Length - 1
            Dim rowHandle As Integer = selectedrows(i)
            ' Group rows carry no LEAVEFIELD cell, so they are skipped.
            If Not Me.GridViewLeave.IsGroupRow(rowHandle) Then
                ' Each value is prefixed with a dot; selecting rows with PL and CL builds
                ' ".PL.CL".
                leavefield = leavefield & "." & Trim(GridViewLeave.GetRowCellValue(rowHandle, "LEAVEFIELD").ToString.Trim)
            End If
        Next

        ' Stripping dots from both ends turns ".PL.CL" into "PL.CL"; it would also strip a dot
        ' that ended the last value.
        leavefield = leavefield.Trim("."c)

        Dim rgross_basic, rgross_da, rgross_hra, rgross_conv, rgross_med, rgross_e1, rgross_e2, rgross_e3, rgross_e4, rgross_e5 As String
        Dim rgross_e6, rgross_e7, rgross_e8, rgross_e9, rgross_e10, esi_reimb_rels As String

        rgross_basic = TextEditGrossBasic.Text.Trim
        rgross_da = TextEditGrossDA.Text.Trim
        rgross_hra = TextEditGrossHRA.Text.Trim
        rgross_conv = TextEditGrossConv.Text.Trim
        rgross_med = TextEditGrossMed.Text.Trim
        rgross_e1 = TextEditGrossEar01.Text.Trim
        rgross_e2 = TextEditGrossEar02.Text.Trim
        rgross_e3 = TextEditGrossEar03.Text.Trim
        rgross_e4 = TextEditGrossEar04.Text.Trim
        rgross_e5 = TextEditGrossEar05.Text.Trim
        rgross_e6 = TextEditGrossEar06.Text.Trim
        rgross_e7 = TextEditGrossEar07.Text.Trim
        rgross_e8 = TextEditGrossEar08.Text.Trim
        rgross_e9 = TextEditGrossEar09.Text.Trim
        rgross_e10 = TextEditGrossEar10.Text.Trim
        ' The ESI string has sixteen flags: the fifteen in PFREL order plus the overtime flag
        ' last.
        esi_reimb_rels = CheckEditESIBasic.EditValue & CheckEditESIHRA.EditValue & CheckEditESIDA.EditValue & CheckEditESIConv.EditValue & CheckEditESIMedical.EditValue & CheckEditESIE1.EditValue & CheckEditESIE2.EditValue & CheckEditESIE3.EditValue & CheckEditESIE4.EditValue & CheckEditESIE5.EditValue & CheckEditESIE6.EditValue & CheckEditESIE7.EditValue & CheckEditESIE8.EditValue & CheckEditESIE9.EditValue & CheckEditESIE10.EditValue & CheckEditESIEOT.EditValue

        ' Val reads the leading number of each box and gives 0 for blank or non-numeric text, so
        ' "50", "20" and "30" sum to 100 and pass, while adding "1" makes 101 and is rejected;
        ' only the upper bound is checked, and since this runs before any database work nothing is
        ' written on rejection.
        If (Val(TextEditGrossBasic.Text) + Val(TextEditGrossDA.Text) + Val(TextEditGrossHRA.Text) + Val(TextEditGrossConv.Text) + Val(TextEditGrossMed.Text) + Val(TextEditGrossEar01.Text) + Val(TextEditGrossEar02.Text) + Val(TextEditGrossEar03.Text) + Val(TextEditGrossEar04.Text) + Val(TextEditGrossEar05.Text) + Val(TextEditGrossEar06.Text) + Val(TextEditGrossEar07.Text) + Val(TextEditGrossEar08.Text) + Val(TextEditGrossEar09.Text) + Val(TextEditGrossEar10.Text)) > 100 Then
            XtraMessageBox.Show(ulf, "<size=10>Gross Bifercastion not Valid</size>", "<size=9>Error</size>")
            Exit Sub
        End If


        ' The settings are split over two UPDATE statements; the first holds 76 @names and the
        ' second 61, matching sSqlValues and sSql1Values one for one.
        Dim sSql, sSql1 As String
        ' Adding a column here means adding its value at the same position in sSqlValues, or every
        ' later value binds to the wrong column.
        sSql = "Update Pay_Setup set PFLIMIT=@PFLIMIT, PF=@PF, EPF=@EPF, FPF=@FPF, PFE=@PFE, VPF=@VPF, PFRND=@PFRND, PFREL=@PFREL, ESILIMIT=@ESILIMIT, ESI=@ESI, ESIE=@ESIE, ESIRND=@ESIRND, VDES_1=@VDES_1, VDT_1=@VDT_1, VD_1=@VD_1, VDES_2=@VDES_2, VDT_2=@VDT_2, VD_2=@VD_2, VDES_3=@VDES_3, VDT_3=@VDT_3, VD_3=@VD_3, VDES_4=@VDES_4, VDT_4=@VDT_4, VD_4=@VD_4, VDES_5=@VDES_5, VDT_5=@VDT_5, VD_5=@VD_5, VDES_6=@VDES_6, VDT_6=@VDT_6, VD_6=@VD_6, VDES_7=@VDES_7, VDT_7=@VDT_7, VD_7=@VD_7, VDES_8=@VDES_8, VDT_8=@VDT_8, VD_8=@VD_8, VDES_9=@VDES_9, VDT_9=@VDT_9, VD_9=@VD_9, VDES_10=@VDES_10, VDT_10=@VDT_10, VD_10=@VD_10, VIES_1=@VIES_1, VIT_1=@VIT_1, VI_1=@VI_1, VIES_2=@VIES_2, VIT_2=@VIT_2, VI_2=@VI_2, VIES_3=@VIES_3, VIT_3=@VIT_3, VI_3=@VI_3, VIES_4=@VIES_4, VIT_4=@VIT_4, VI_4=@VI_4, VIES_5=@VIES_5, VIT_5=@VIT_5, VI_5=@VI_5, VIES_6=@VIES_6, VIT_6=@VIT_6, VI_6=@VI_6, VIES_7=@VIES_7, VIT_7=@VIT_7, VI_7=@VI_7, VIES_8=@VIES_8, VIT_8=@VIT_8, VI_8=@VI_8, VIES_9=@VIES_9, VIT_9=@VIT_9, VI_9=@VI_9, VIES_10=@VIES_10, VIT_10=@VIT_10, VI_10=@VI_10, TDS_RATE=@TDS_RATE, TDS_F=@TDS_F, BONUS_WORKDAYS=@BONUS_WORKDAYS, BONUS_WAGELIMIT=@BONUS_WAGELIMIT"
        ' BONUS_LIMIT starts this statement, so bonus settings straddle both updates, and ESIREL
        ' is its last name, bound to esi_reimb_rels.
        sSql1 = "Update Pay_Setup set BONUS_LIMIT=@BONUS_LIMIT, BONUS_ARRIER=@BONUS_ARRIER, BONUS_RATE=@BONUS_RATE, PFAC02=@PFAC02, PFAC21=@PFAC21, PFAC22=@PFAC22, BASIC_RND=@BASIC_RND, DA_RND=@DA_RND, HRA_RND=@HRA_RND, CONV_RND=@CONV_RND, MEDICAL_RND=@MEDICAL_RND, EARN1_RND=@EARN1_RND, EARN2_RND=@EARN2_RND, EARN3_RND=@EARN3_RND, EARN4_RND=@EARN4_RND, EARN5_RND=@EARN5_RND, EARN6_RND=@EARN6_RND, EARN7_RND=@EARN7_RND, EARN8_RND=@EARN8_RND, EARN9_RND=@EARN9_RND, EARN10_RND=@EARN10_RND, TDS_RND=@TDS_RND, DED1_RND=@DED1_RND, DED2_RND=@DED2_RND, DED3_RND=@DED3_RND, DED4_RND=@DED4_RND, DED5_RND=@DED5_RND, DED6_RND=@DED6_RND, DED7_RND=@DED7_RND, DED8_RND=@DED8_RND, DED9_RND=@DED9_RND, DED10_RND=@DED10_RND, OTAMT_RND=@OTAMT_RND, GRADUTY_YRLIMIT=@GRADUTY_YRLIMIT, GRADUTY_FORMULA=@GRADUTY_FORMULA, PF_ALLOWED=@PF_ALLOWED, VPF_ALLOWED=@VPF_ALLOWED, ESI_ALLOWED=@ESI_ALLOWED, PROF_TAX_ALLOWED=@PROF_TAX_ALLOWED, GRADUTY_ALLOWED=@GRADUTY_ALLOWED, BONUS_ALLOWED=@BONUS_ALLOWED, REIMBREL=@REIMBREL, LEAVEREL=@LEAVEREL, LEAVEPF=@LEAVEPF, LVFIELD=@LVFIELD, gbasic=@gbasic, gda=@gda, ghra=@ghra, gconv=@gconv, gmed=@gmed, gEARN1=@gEARN1, gEARN2=@gEARN2, gEARN3=@gEARN3, gEARN4=@gEARN4, gEARN5=@gEARN5, gEARN6=@gEARN6, gEARN7=@gEARN7, gEARN8=@gEARN8, gEARN9=@gEARN9, gEARN10=@gEARN10, ESIREL=@ESIREL"

        ' Order mirrors sSql exactly: PF, ESI, ten deduction triples, ten earning triples, then
        ' TDS and the first two bonus values, 76 in all.
        Dim sSqlValues As String() = {PF_LIM, PF_EMPAMT, PF_COMPAMT, PF_FPF, PF_PFE, PF_VPF, PF_RND, PF_REL, ESI_LIM, ESI_EMPAMT, ESI_COMPAMT, ESI_RND, _
            VDES_1, VDT_1, VD_1, VDES_2, VDT_2, VD_2, VDES_3, VDT_3, VD_3, VDES_4, VDT_4, VD_4, VDES_5, VDT_5, VD_5, _
            VDES_6, VDT_6, VD_6, VDES_7, VDT_7, VD_7, VDES_8, VDT_8, VD_8, VDES_9, VDT_9, VD_9, VDES_10, VDT_10, VD_10, _
            VIES_1, VIT_1, VI_1, VIES_2, VIT_2, VI_2, VIES_3, VIT_3, VI_3, VIES_4, VIT_4, VI_4, VIES_5, VIT_5, VI_5, _
            VIES_6, VIT_6, VI_6, VIES_7, VIT_7, VI_7, VIES_8, VIT_8, VI_8, VIES_9, VIT_9, VI_9, VIES_10, VIT_10, VI_10, _
            TDS_RATE, TDS_F, BONUS_WORKDAYS, BONUS_WAGELIMIT}
        ' Order mirrors sSql1 exactly, 61 values, with gratuity_formula1 going to GRADUTY_FORMULA,
        ' leavefield to LVFIELD and the rgross values to gbasic through gEARN10.
        Dim sSql1Values As String() = {BONUS_LIMIT, BONUS_ARRIER, BONUS_RATE, PFAC02, PFAC21, PFAC22, BASIC_RND, DA_RND, HRA_RND, CONV_RND, MEDICAL_RND, _
            EARN1_RND, EARN2_RND, EARN3_RND, EARN4_RND, EARN5_RND, EARN6_RND, EARN7_RND, EARN8_RND, EARN9_RND, EARN10_RND, TDS_RND, _
            DED1_RND, DED2_RND, DED3_RND, DED4_RND, DED5_RND, DED6_RND, DED7_RND, DED8_RND, DED9_RND, DED10_RND, OTAMT_RND, _
            gratuity_year, gratuity_formula1, PFW, VPFW, ESIW, PROFW, GRAW, BONW, reimbrel, leaverel, leavepf, leavefield, _
            rgross_basic, rgross_da, rgross_hra, rgross_conv, rgross_med, rgross_e1, rgross_e2, rgross_e3, rgross_e4, rgross_e5, _
            rgross_e6, rgross_e7, rgross_e8, rgross_e9, rgross_e10, esi_reimb_rels}

        ' "Access" selects the OleDb connection, anything else the SqlClient one. The two updates
        ' run in one transaction: if either throws, neither is kept, the error is shown and the
        ' connection is closed.
        If servername = "Access" Then
            ' An already open connection is reused, but the Finally block closes it afterwards in
            ' either case.
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            ' Both commands are created with this transaction, so the two updates commit or roll
            ' back together.
            Dim tran1 As OleDbTransaction = con1.BeginTransaction()
            Try
                ' A new command object is built for each statement, so the parameters bound to the
                ' first never carry over to the second; cmd1 is a class member and ends holding
                ' the second command.
                cmd1 = New OleDbCommand(sSql, con1, tran1)
                AddSetupParameters(cmd1, sSqlValues)
                cmd1.ExecuteNonQuery()
                cmd1 = New OleDbCommand(sSql1, con1, tran1)
                AddSetupParameters(cmd1, sSql1Values)
                cmd1.ExecuteNonQuery()
                tran1.Commit()
            Catch ex As Exception
                ' After rollback the handler leaves early, which skips the success message; the
                ' Finally block still runs and closes the connection.
                tran1.Rollback()
                XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Error</size>")
                Exit Sub
            Finally
                ' Runs after both commit and rollback, so the connection is never left open by
                ' this handler.
                If con1.State <> ConnectionState.Closed Then
                    con1.Close()
                End If
            End Try
        Else
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            Dim tran As SqlTransaction = con.BeginTransaction()
            Try
                ' SqlClient matches parameters by name, so here the @names gathered by
                ' AddSetupParameters bind by name rather than by position.
                cmd = New SqlCommand(sSql, con, tran)
                AddSetupParameters(cmd, sSqlValues)
                cmd.ExecuteNonQuery()
                cmd = New SqlCommand(sSql1, con, tran)
                AddSetupParameters(cmd, sSql1Values)
                cmd.ExecuteNonQuery()
                tran.Commit()
            Catch ex As Exception
                ' Same as the OleDb path: rollback, message, early exit, then the Finally close.
                tran.Rollback()
                XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Error</size>")
                Exit Sub
            Finally
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
            End Try
        End If

        ' Reached only when the transaction committed, because each Catch exits the sub.
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>Success</size>")


    End Sub

    ' Binds the values, in order, to the @names of the command text (positional for OleDb, named for SqlClient).
    Private Shared Sub AddSetupParameters(ByVal command As System.Data.Common.DbCommand, ByVal values As String())
        ' Matches come back in the order they appear in the command text, one per occurrence, so
        ' values(i) pairs with the i-th @name; the values array must not be longer than the list
        ' of names.
        Dim names = System.Text.RegularExpressions.Regex.Matches(command.CommandText, "@\w+")
        For i As Integer = 0 To values.Length - 1
            Dim parameter = command.CreateParameter()
            parameter.ParameterName = names(i).Value
            ' A Nothing value, as from an empty lookup, is sent as an empty string, so every
            ' parameter carries a value.
            parameter.Value = If(values(i), "")
            command.Parameters.Add(parameter)
        Next
    End Sub


    ''' <summary>
    ''' PictureEdit1 to PictureEdit10 each blank one earning formula lookup, E1 to E10, which the
    ''' next save writes as VIT_1 to VIT_10.
    ''' </summary>
    Private Sub PictureEdit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit1.Click
        GridLookUpEditFormulaE1.EditValue = ""
    End Sub

    Private Sub PictureEdit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit2.Click
        GridLookUpEditFormulaE2.EditValue = ""
    End Sub

    Private Sub PictureEdit3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit3.Click
        GridLookUpEditFormulaE3.EditValue = ""
    End Sub

    Private Sub PictureEdit4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit4.Click
        GridLookUpEditFormulaE4.EditValue = ""
    End Sub

    Private Sub PictureEdit5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit5.Click
        GridLookUpEditFormulaE5.EditValue = ""
    End Sub

    Private Sub PictureEdit6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit6.Click
        GridLookUpEditFormulaE6.EditValue = ""
    End Sub

    Private Sub PictureEdit7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit7.Click
        GridLookUpEditFormulaE7.EditValue = ""
    End Sub

    Private Sub PictureEdit8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit8.Click
        GridLookUpEditFormulaE8.EditValue = ""
    End Sub

    Private Sub PictureEdit9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit9.Click
        GridLookUpEditFormulaE9.EditValue = ""
    End Sub

    Private Sub PictureEdit10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit10.Click
        GridLookUpEditFormulaE10.EditValue = ""
    End Sub

    ''' <summary>
    ''' PictureEdit11 to PictureEdit20 each blank one deduction formula lookup, D1 to D10, which the
    ''' next save writes as VDT_1 to VDT_10.
    ''' </summary>
    Private Sub PictureEdit11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit11.Click
        GridLookUpEditFormulaD1.EditValue = ""
    End Sub

    Private Sub PictureEdit12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit12.Click
        GridLookUpEditFormulaD2.EditValue = ""
    End Sub

    Private Sub PictureEdit13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit13.Click
        GridLookUpEditFormulaD3.EditValue = ""
    End Sub

    Private Sub PictureEdit14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit14.Click
        GridLookUpEditFormulaD4.EditValue = ""
    End Sub

    Private Sub PictureEdit15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit15.Click
        GridLookUpEditFormulaD5.EditValue = ""
    End Sub

    Private Sub PictureEdit16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit16.Click
        GridLookUpEditFormulaD6.EditValue = ""
    End Sub

    Private Sub PictureEdit17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit17.Click
        GridLookUpEditFormulaD7.EditValue = ""
    End Sub

    Private Sub PictureEdit18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit18.Click
        GridLookUpEditFormulaD8.EditValue = ""
    End Sub

    Private Sub PictureEdit19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit19.Click
        GridLookUpEditFormulaD9.EditValue = ""
    End Sub

    Private Sub PictureEdit20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit20.Click
        GridLookUpEditFormulaD10.EditValue = ""
    End Sub

    ' PictureEdit21 clears the TDS formula lookup beside it (D11), and "" is then saved to TDS_F.
    Private Sub PictureEdit21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit21.Click
        GridLookUpEditFormulaD11.EditValue = ""
    End Sub

End Class
