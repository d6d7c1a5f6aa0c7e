' Lets the user view the mail-server settings stored in tblMailSetup and pick companies,
' departments, branches, report types and employees from popup grids. On load, the control sizes
' itself from the shared navigation dimensions and fills its grids from either the Access tables
' or the SQL Server tables, depending on the global servername. It then reads the mail settings.
' Each popup edit's QueryResultValue handler joins the codes of the selected grid rows into one ",
' "-separated string. The matching QueryPopUp handler splits that string back up and reselects
' those rows, so the two handlers must agree on the separator and on the code column.
Imports Microsoft.VisualBasic.CompilerServices
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System
Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Win
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.Common

Partial Public Class XtraReportEmailSetting
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Dim cmd As New SqlCommand

    Private cmd1 As New OleDbCommand

    Private Sub XtraReportEmailSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The look-and-feel object is kept in the shared ulf variable and ties this control's skin
        ' to the named skin.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Both XtraMessageBox properties are static, so they affect every DevExpress message box
        ' shown after this point, not just those raised here.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True


        ' The size and splitter position come from shared values, so this control matches the
        ' layout of the host panel it is shown in.
        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        ' The Access branch fills the "1"-suffixed tables through adapters that keep their
        ' designed connection. The SQL branch first overwrites each adapter's connection string
        ' with the global ConnectionString, so every fill reaches the configured server.
        If servername = "Access" Then
            Me.TblCompany1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCompany1)

            ' Each grid is bound only after its table is filled, so it shows the loaded rows at
            ' once.
            GridControlComp.DataSource = CYNOTRADataSet.tblCompany1

            Me.TblDepartment1TableAdapter1.Fill(Me.CYNOTRADataSet.tblDepartment1)

            GridControlDept.DataSource = CYNOTRADataSet.tblDepartment1

            Me.Tblbranch1TableAdapter1.Fill(Me.CYNOTRADataSet.tblbranch1)

            GridControlBranch.DataSource = CYNOTRADataSet.tblbranch1
            Me.ReportType1TableAdapter1.Fill(Me.CYNOTRADataSet.ReportType1)

            GridControlReports.DataSource = CYNOTRADataSet.ReportType1
        Else
            Me.TblCompanyTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblCompanyTableAdapter.Fill(Me.CYNOTRADataSet.tblCompany)

            GridControlComp.DataSource = CYNOTRADataSet.tblCompany

            Me.TblDepartmentTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblDepartmentTableAdapter.Fill(Me.CYNOTRADataSet.tblDepartment)

            GridControlDept.DataSource = CYNOTRADataSet.tblDepartment

            Me.TblbranchTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblbranchTableAdapter.Fill(Me.CYNOTRADataSet.tblbranch)

            GridControlBranch.DataSource = CYNOTRADataSet.tblbranch
            Me.ReportTypeTableAdapter.Connection.ConnectionString = ConnectionString
            Me.ReportTypeTableAdapter.Fill(Me.CYNOTRADataSet.ReportType)

            GridControlReports.DataSource = CYNOTRADataSet.ReportType
        End If

        ' Each grid view gets its own Font instance of the same face and size.
        SetGridFont(GridViewComp, New Font("Tahoma", 10))
        SetGridFont(GridViewEmp, New Font("Tahoma", 10))
        SetGridFont(GridViewDept, New Font("Tahoma", 10))
        SetGridFont(GridViewBranch, New Font("Tahoma", 10))
        SetGridFont(GridViewReports, New Font("Tahoma", 10))
        setEmpGrid()
        setformdata()

        setBranchGrid()
        ' The mail settings load last, after the grids and form data are prepared.
        LoadEmailSetting()
    End Sub

    ''' <summary>
    ''' Reads tblMailSetup through con1 when servername is "Access" and through con otherwise. Only
    ''' the first row is used; any further rows are ignored.
    ''' </summary>
    Private Sub LoadEmailSetting()
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet
        Dim strsql As String
        strsql = "select * from tblMailSetup"
        If servername = "Access" Then
            da1 = New OleDbDataAdapter(strsql, con1)
            da1.Fill(ds)
        Else
            da = New SqlDataAdapter(strsql, con)
            da.Fill(ds)
        End If
        ' A null column turns into an empty string through ToString, and every value is trimmed,
        ' so padded text columns show without trailing blanks.
        If ds.Tables(0).Rows.Count > 0 Then
            TextServer.Text = ds.Tables(0).Rows(0).Item("Server").ToString.Trim
            TextSender.Text = ds.Tables(0).Rows(0).Item("sender").ToString.Trim
            ComboType.Text = ds.Tables(0).Rows(0).Item("Type").ToString.Trim
            TextUser.Text = ds.Tables(0).Rows(0).Item("username").ToString.Trim
            TextPwd.Text = ds.Tables(0).Rows(0).Item("password").ToString.Trim
            ' Only an exact "Y" after trimming turns the switch on; "y", "1" or an empty value
            ' leaves it off.
            If ds.Tables(0).Rows(0).Item("IsEnable").ToString.Trim = "Y" Then
                ToggleSwitch1.IsOn = True
            Else
                ToggleSwitch1.IsOn = False
            End If
            TextPort.Text = ds.Tables(0).Rows(0).Item("Port").ToString.Trim
            TextSenderName.Text = ds.Tables(0).Rows(0).Item("SenderName").ToString.Trim
            TextCC.Text = ds.Tables(0).Rows(0).Item("CCMail").ToString.Trim
        Else
            TextServer.Text = ""
            TextSender.Text = ""
            TextType.Text = ""
            TextUser.Text = ""
            TextPwd.Text = ""
            ToggleSwitch1.IsOn = False
            TextPort.Text = ""
            TextSenderName.Text = ""
            TextCC.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Builds the popup's display value from the selected employee rows. Selecting rows with
    ''' PAYCODE 001 and 002 gives "001, 002", which PopupContainerEditEmp_QueryPopUp later splits to
    ''' reselect them.
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditEmp.QueryResultValue
        Dim selectedRows As Int32() = GridViewEmp.GetSelectedRows()
        Dim result As StringBuilder = New StringBuilder()
        For Each rowHandle As Integer In selectedRows
            ' The cast to DataRowView expects the grid to be bound to a DataTable or DataView.
            Dim row As DataRowView = CType(GridViewEmp.GetRow(rowHandle), DataRowView)
            ' The separator is added only once the builder holds text, so the first code has no
            ' leading ", ".
            If result.ToString().Length > 0 Then
                result.Append(", ")
            End If
            result.Append(row("PAYCODE"))
        Next

        e.Value = result.ToString()
    End Sub
    ''' <summary>
    ''' Same join as the employee handler, using COMPANYCODE; for example, companies 01 and 02 yield
    ''' "01, 02".
    ''' </summary>
    Private Sub PopupContainerEditComp_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditComp.QueryResultValue
        Dim selectedRows As Int32() = GridViewComp.GetSelectedRows()
        Dim result As StringBuilder = New StringBuilder()
        For Each rowHandle As Integer In selectedRows
            Dim row As DataRowView = CType(GridViewComp.GetRow(rowHandle), DataRowView)
            If result.ToString().Length > 0 Then
                result.Append(", ")
            End If
            result.Append(row("COMPANYCODE"))
        Next
        e.Value = result.ToString()

    End Sub
    ''' <summary>
    ''' Joins the selected DEPARTMENTCODE values with ", " to form the popup's edit value.
    ''' </summary>
    Private Sub PopupContainerEditDept_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditDept.QueryResultValue
        Dim selectedRows As Int32() = GridViewDept.GetSelectedRows()
        Dim result As StringBuilder = New StringBuilder()
        For Each rowHandle As Integer In selectedRows
            Dim row As DataRowView = CType(GridViewDept.GetRow(rowHandle), DataRowView)
            If result.ToString().Length > 0 Then
                result.Append(", ")
            End If
            result.Append(row("DEPARTMENTCODE"))
        Next
        e.Value = result.ToString()
    End Sub
    ''' <summary>
    ''' Joins the selected BRANCHCODE values from the branch grid with ", ".
    ''' </summary>
    Private Sub PopupContainerEditLocation_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditLocation.QueryResultValue
        Dim selectedRows As Int32() = GridViewBranch.GetSelectedRows()
        Dim result As StringBuilder = New StringBuilder()
        For Each rowHandle As Integer In selectedRows
            Dim row As DataRowView = CType(GridViewBranch.GetRow(rowHandle), DataRowView)
            If result.ToString().Length > 0 Then
                result.Append(", ")
            End If
            result.Append(row("BRANCHCODE"))
        Next
        e.Value = result.ToString()
    End Sub
    ''' <summary>
    ''' Joins the selected ReportType values with ", ". There is no QueryPopUp handler for this edit
    ''' here, so reopening the popup does not restore this selection.
    ''' </summary>
    Private Sub PopupContainerEditReports_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditReports.QueryResultValue
        Dim selectedRows As Int32() = GridViewReports.GetSelectedRows()
        Dim result As StringBuilder = New StringBuilder()
        For Each rowHandle As Integer In selectedRows
            Dim row As DataRowView = CType(GridViewReports.GetRow(rowHandle), DataRowView)
            If result.ToString().Length > 0 Then
                result.Append(", ")
            End If
            result.Append(row("ReportType"))
        Next
        e.Value = result.ToString()
    End Sub
    ''' <summary>
    ''' Restores the grid selection from the edit value when the popup opens. The old selection is
    ''' cleared first. Unless the value is Nothing, each comma-separated code is then looked up in
    ''' the PAYCODE column and its row is selected.
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEditEmp.QueryPopUp
        Dim val As Object = PopupContainerEditEmp.EditValue
        Me.GridViewEmp.ClearSelection()
        If val Is Nothing Then
            Me.GridViewEmp.ClearSelection()
        Else
            ' Splitting "001, 002" on "," gives "001" and " 002". TrimStart removes the space left
            ' by the ", " join and keeps the trailing blanks of PAYCODE, which the grid compares.
            Dim selIDs() As String = val.ToString().Split(",")
            For Each id As String In selIDs
                Dim selIndex As Integer = Me.GridViewEmp.LocateByValue("PAYCODE", id.TrimStart())
                GridViewEmp.SelectRow(selIndex)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Restores the company grid selection from the edit value when the popup opens. The old
    ''' selection is cleared first, and each code in the edit value is then selected again.
    ''' </summary>
    Private Sub PopupContainerEditComp_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEditComp.QueryPopUp
        Dim val As Object = PopupContainerEditComp.EditValue
        Me.GridViewComp.ClearSelection()
        If val Is Nothing Then
            Me.GridViewComp.ClearSelection()
        Else
            ' Splitting "01, 02" on "," gives "01" and " 02".
            Dim selIDs() As String = val.ToString().Split(",")
            For Each id As String In selIDs
                If id.Trim().Length = 1 Then
                    id = id.Trim() & "  "
                ElseIf id.Trim().Length = 2 Then
                    id = id.Trim() & " "
                End If
                ' The lookup uses the trimmed code, so " 02" is matched as "02" in COMPANYCODE.
                Dim selIndex As Integer = Me.GridViewComp.LocateByValue("COMPANYCODE", id.Trim())
                ' SelectRow adds each located row to the selection, so every listed company ends
                ' up selected together.
                GridViewComp.SelectRow(selIndex)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Restores the department grid selection from the edit value when the popup opens, using the
    ''' same steps as the company handler.
    ''' </summary>
    Private Sub PopupContainerEditDept_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEditDept.QueryPopUp
        Dim val As Object = PopupContainerEditDept.EditValue
        Me.GridViewDept.ClearSelection()
        If val Is Nothing Then
            Me.GridViewDept.ClearSelection()
        Else
            ' The codes here come from the ", "-joined string built by
            ' PopupContainerEditDept_QueryResultValue.
            Dim selIDs() As String = val.ToString().Split(",")
            For Each id As String In selIDs
                If id.Trim().Length = 1 Then
                    id = id.Trim() & "  "
                ElseIf id.Trim().Length = 2 Then
                    id = id.Trim() & " "
                End If
                ' As with companies, the code is trimmed before it is matched against
                ' DEPARTMENTCODE.
                Dim selIndex As Integer = Me.GridViewDept.LocateByValue("DEPARTMENTCODE", id.Trim())
                GridViewDept.SelectRow(selIndex)
            Next
        End If
    End Sub

End Class
