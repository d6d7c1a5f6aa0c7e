' Builds a canteen report screen whose selection grids are filled on load and whose button runs
' the chosen report. On load it fills the company, department, category, shift and grade grids,
' using one set of table adapters when servername is "Access" and another set pointed at
' ConnectionString otherwise. It also binds the employee and branch grids. The button checks the
' date range and copies the page and meal options into shared globals. It then builds the filter
' with Set_Filter_Crystal and calls the text or grid routine for the selected report option.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb

Partial Public Class XtraCanteenReport
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim cmd As New SqlClient.SqlCommand
    Dim cmd1 As New OleDbCommand
    Dim g_MachineRawPunch = "admin"
    ''' <summary>
    ''' Filled by CreateMethodSet once per instance, when the field initializers run before the
    ''' constructor body.
    ''' </summary>
    Dim methods As Dictionary(Of Integer, AddCells) = CreateMethodSet()
    Dim SQLstring As String
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must follow InitializeComponent, because GridView1 is only created by the designer code.
        Me.ViewHandler = New HorizontalMerging.MyGridViewHandler(Me.GridView1)
    End Sub

    Private Sub XtraCanteenReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' This instance is later passed to XtraMessageBox.Show, so the error box uses the same
        ' skin as this control.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True

        Me.Width = NavWidth
        Me.Height = NavHeight
        Me.SplitContainerControl1.SplitterPosition = SplitterPosition
        ' Defaults to the first of the month through now, so on the 17th the range spans 16 days
        ' plus today's hours, inside the one-month limit.
        Me.DateEdit1.DateTime = New Date(Date.Now.Year, Date.Now.Month, 1)
        Me.DateEdit2.EditValue = Now
        If servername = "Access" Then
            Me.TblCompany1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCompany1)
            GridControlComp.DataSource = CYNOTRADataSet.tblCompany1
            TblDepartment1TableAdapter1.Fill(Me.CYNOTRADataSet.tblDepartment1)
            GridControlDept.DataSource = CYNOTRADataSet.tblDepartment1
            TblCatagory1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCatagory1)
            GridControlCat.DataSource = CYNOTRADataSet.tblCatagory1
            TblShiftMaster1TableAdapter1.Fill(Me.CYNOTRADataSet.tblShiftMaster1)
            GridControlShift.DataSource = CYNOTRADataSet.tblShiftMaster1
            TblGrade1TableAdapter1.Fill(Me.CYNOTRADataSet.tblGrade1)
            GridControlGrade.DataSource = CYNOTRADataSet.tblGrade1
        Else
            '------------Company
            TblCompanyTableAdapter.Connection.ConnectionString = ConnectionString
            TblCompanyTableAdapter.Fill(CYNOTRADataSet.tblCompany)
            GridControlComp.DataSource = CYNOTRADataSet.tblCompany
            '----------DEPT
            TblDepartmentTableAdapter.Connection.ConnectionString = ConnectionString
            TblDepartmentTableAdapter.Fill(Me.CYNOTRADataSet.tblDepartment)
            GridControlDept.DataSource = CYNOTRADataSet.tblDepartment
            '---------CAT
            TblCatagoryTableAdapter.Connection.ConnectionString = ConnectionString
            TblCatagoryTableAdapter.Fill(Me.CYNOTRADataSet.tblCatagory)
            GridControlCat.DataSource = CYNOTRADataSet.tblCatagory
            '---------SHIFT
            TblShiftMasterTableAdapter.Connection.ConnectionString = ConnectionString
            TblShiftMasterTableAdapter.Fill(Me.CYNOTRADataSet.tblShiftMaster)
            GridControlShift.DataSource = CYNOTRADataSet.tblShiftMaster
            '---------Grade
            TblGradeTableAdapter.Connection.ConnectionString = ConnectionString
            TblGradeTableAdapter.Fill(Me.CYNOTRADataSet.tblGrade)
            GridControlGrade.DataSource = CYNOTRADataSet.tblGrade
        End If
        ' EmpNonAdmin and LocationNonAdmin are bound the same way for both server types.
        GridControlEmp.DataSource = EmpNonAdmin
        GridControlBranch.DataSource = LocationNonAdmin
        SetGridFont(GridViewComp, New Font("Tahoma", 10))
        SetGridFont(GridViewEmp, New Font("Tahoma", 10))
        SetGridFont(GridViewCat, New Font("Tahoma", 10))
        SetGridFont(GridViewDept, New Font("Tahoma", 10))
        SetGridFont(GridViewGrade, New Font("Tahoma", 10))
        SetGridFont(GridViewShift, New Font("Tahoma", 10))
        SetGridFont(GridViewBranch, New Font("Tahoma", 10))
    End Sub
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' The full DateTime is compared, including the time of day. With a start of 1 Mar 00:00,
        ' an end of 1 Apr 10:00 is later than 1 Apr 00:00 and is rejected.
        If DateEdit2.DateTime > DateEdit1.DateTime.AddMonths(1) Then
            XtraMessageBox.Show(ulf, "<size=10>Date difference cannot be more than one month</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        ' CInt raises an exception when the text is not numeric, so the report code never sees a
        ' bad value.
        g_LinesPerPage = CInt(Me.TextEdit1.Text)
        If Me.CheckDeptSkip.Checked = True Then
            g_SkipAfterDept = True
        Else
            g_SkipAfterDept = False
        End If

        ' When the selection panel is hidden, the shared where clause is emptied first, so a
        ' filter left from an earlier selection is not carried into Set_Filter_Crystal.
        If SidePanelSelection.Visible = False Then
            g_WhereClause = ""
        End If
        Set_Filter_Crystal()

        ' The first checked meal box wins in the order B, D, L. With none checked, the value is
        ' "A".
        If Me.CheckEditBF.Checked = True Then
            g_RepMealtype = "B"
        ElseIf Me.CheckEditD.Checked = True Then
            g_RepMealtype = "D"
        ElseIf Me.CheckEditL.Checked = True Then
            g_RepMealtype = "L"
        Else
            g_RepMealtype = "A"
        End If
        ' CheckText chooses the text routine over the grid routine. Only the text branches set
        ' mStrProcName. The work-code option always uses its grid routine, and if no option is
        ' checked, no report runs.
        If CheckEdit5.Checked = True Then
            If Me.CheckText.Checked = True Then
                Call Monthly_Consumption("")
                mStrProcName = "Monthly_Performance"
            Else
                Call Xl_MonthlyConsumptionGrid("")
                mStrProcName = "MonthlyXl_Performance"
            End If
        ElseIf Me.CheckEdit4.Checked = True Then
            If Me.CheckText.Checked = True Then
                Call Monthly_Consumption_Date("")
                mStrProcName = "Monthly_LateArrivalRegister "
            Else
                Call XL_Monthly_Consumption_DateGrid("")
                mblnCheckReport = False
            End If
        ElseIf Me.CheckEdit3.Checked = True Then
            If Me.CheckText.Checked = True Then
                Call Monthly_Consumption_Two("")
                mStrProcName = "Monthly_EarlyDepartureRegister"
            Else
                Call XL_Monthly_Consumption_TwoGrid("")
                mblnCheckReport = False
            End If
        ElseIf Me.CheckEditWorkCode.Checked = True Then
            Call XL_Monthly_WorkCodeWiseGrid("")
        End If
    End Sub

End Class
