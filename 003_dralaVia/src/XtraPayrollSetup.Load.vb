' Builds the payroll setup screen by reading setup data from either an Access database through OLE
' DB or SQL Server, chosen by Common.servername, and showing it in DevExpress editors. The
' constructor applies the skin and fills the formula and leave master tables. Load then sizes the
' control, binds every formula lookup to the filled table and reads PAY_SETUP once into a DataSet.
' That same DataSet goes to each page loader, which turns flag strings into check box values.
' Common.IsFullPayroll decides whether the extra tabs are shown.
Imports DevExpress.XtraEditors
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing
Imports DevExpress.Utils.Menu
Imports System.Math
Imports System.Web
Imports System.Net.Mail
Imports System.Security.Cryptography.Xml
Imports System.Security.Cryptography
Imports DevExpress.XtraRichEdit.Model

Partial Public Class XtraPayrollSetup
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDb.OleDbCommand
  
    Public Sub New()
        InitializeComponent()

        ' The skin is set on a look-and-feel object owned by this control, so it styles this
        ' control rather than the whole application.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        ' These are shared settings on XtraMessageBox, so they affect every message box the
        ' application shows after this point, not just this screen's.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

        ' The Access path uses the adapters and tables whose names end in 1. The SQL Server path
        ' sets each adapter's connection string before its Fill, because otherwise Fill would use
        ' whatever connection the adapter already holds.
        If Common.servername = "Access" Then
            Me.PaY_FORMULA1TableAdapter1.Fill(Me.CYNOTRADataSet.PAY_FORMULA1)
            Me.TblLeaveMaster1TableAdapter1.Fill(Me.CYNOTRADataSet.tblLeaveMaster1)
        Else
            Me.PAY_FORMULATableAdapter.Connection.ConnectionString = Common.ConnectionString
            Me.PAY_FORMULATableAdapter.Fill(Me.CYNOTRADataSet.PAY_FORMULA)
            Me.TblLeaveMasterTableAdapter.Connection.ConnectionString = Common.ConnectionString
            Me.TblLeaveMasterTableAdapter.Fill(Me.CYNOTRADataSet.tblLeaveMaster)

        End If
        ' Sets the font on GridView1 through the shared helper, so the size is decided here and
        ' not in the designer.
        Common.SetGridFont(GridView1, New Font("Tahoma", 10))

    End Sub
    Private Sub XtraPayrollSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Size and splitter position come from shared values on Common, so this control matches
        ' the navigation area the host sets up.
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        SplitContainerControl1.SplitterPosition = Common.SplitterPosition

        ' The formula table is filled again here, after the constructor's fill, before binding.
        ' All 21 lookups (E1 to E10 and D1 to D11) share one table instance, so they all list the
        ' same formulas, and a change to that table shows in every lookup.
        If Common.servername = "Access" Then
            Me.PaY_FORMULA1TableAdapter1.Fill(Me.CYNOTRADataSet.PAY_FORMULA1)
            Me.GridLookUpEditFormulaE1.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaE2.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaE3.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaE4.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaE5.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaE6.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaE7.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaE8.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaE9.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaE10.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1

            Me.GridLookUpEditFormulaD1.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD2.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD3.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD4.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD5.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD6.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD7.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD8.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD9.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD10.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.GridLookUpEditFormulaD11.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
            Me.TblLeaveMaster1TableAdapter1.Fill(Me.CYNOTRADataSet.tblLeaveMaster1)
        Else
            Me.PAY_FORMULATableAdapter.Connection.ConnectionString = Common.ConnectionString
            Me.PAY_FORMULATableAdapter.Fill(Me.CYNOTRADataSet.PAY_FORMULA)

            Me.GridLookUpEditFormulaE1.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaE2.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaE3.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaE4.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaE5.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaE6.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaE7.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaE8.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaE9.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaE10.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA

            Me.GridLookUpEditFormulaD1.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD2.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD3.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD4.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD5.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD6.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD7.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD8.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD9.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD10.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            Me.GridLookUpEditFormulaD11.Properties.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
            ' No connection string is set on this line because the constructor already set this
            ' adapter's connection string to Common.ConnectionString.
            Me.TblLeaveMasterTableAdapter.Fill(Me.CYNOTRADataSet.tblLeaveMaster)
        End If

       
        ' With no table mappings, Fill puts the PAY_SETUP result into the DataSet as its first
        ' table. Every loader reads it as Tables(0).Rows(0), so only the first row counts. If
        ' PAY_SETUP has no rows, Rows(0) throws in the loaders, and Load does not catch that
        ' exception.
        Dim oDataSet As New DataSet
        Dim oDataAdapter As SqlDataAdapter
        Dim oDataAdapter1 As OleDbDataAdapter
        Dim StrSql As String

        StrSql = "select * from PAY_SETUP"

        ' The PAY_SETUP query runs over the shared connections Common.con1 (OLE DB) or Common.con
        ' (SQL Server), not over the table adapters.
        If Common.servername = "Access" Then
            oDataAdapter1 = New OleDbDataAdapter(StrSql, Common.con1)
            oDataAdapter1.Fill(oDataSet)
        Else
            oDataAdapter = New SqlDataAdapter(StrSql, Common.con)
            oDataAdapter.Fill(oDataSet)
        End If

        ' The leave grid runs its own query and does not use the DataSet. The four calls after it
        ' all read the same PAY_SETUP DataSet.
        loadLeaveGrid()
        loadPFPage(oDataSet)
        LoadESIPage(oDataSet)
        loadAllowed(oDataSet)
        loadAllValue(oDataSet)

        ' Tabs 2 to 5 are shown only in full payroll mode. Their editors are loaded above in
        ' either mode, so only their visibility changes.
        If Common.IsFullPayroll = True Then
            Me.XtraTabPage2.PageVisible = True
            Me.XtraTabPage3.PageVisible = True
            Me.XtraTabPage4.PageVisible = True
            Me.XtraTabPage5.PageVisible = True
        Else
            Me.XtraTabPage2.PageVisible = False
            Me.XtraTabPage3.PageVisible = False
            Me.XtraTabPage4.PageVisible = False
            Me.XtraTabPage5.PageVisible = False
        End If

    End Sub
    ''' <summary>
    ''' Fills the leave grid with leave master rows of type 'L', sorted by LeaveField. Each call
    ''' builds a new DataTable and replaces the grid's DataSource. This table is separate from the
    ''' tblLeaveMaster table filled into CYNOTRADataSet, so edits in one do not appear in the other.
    ''' </summary>
    Private Sub loadLeaveGrid()
        Dim StrSql As String
        StrSql = "Select * from tblLeaveMaster where leavetype='L' Order By LeaveField"

        If Common.servername = "Access" Then
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(StrSql, Common.con1)
            Dim dt As New DataTable("tblLeaveMaster")
            da.Fill(dt)
            Me.GridControlLeave.DataSource = dt
        Else
            Dim da As SqlDataAdapter = New SqlDataAdapter(StrSql, Common.con)
            Dim dt As New DataTable("tblLeaveMaster")
            da.Fill(dt)
            Me.GridControlLeave.DataSource = dt

        End If

    End Sub
    ''' <summary>
    ''' Decodes PFREL as a string of one-character flags, one per position. Position 0 sets Basic, 1
    ''' HRA, 2 DA, 3 Conv, 4 Medical, and 5 to 14 set E1 to E10. The character is assigned to
    ''' EditValue as it is, so the resulting check state depends on how each check editor maps
    ''' values to checked and unchecked. Example: PFREL "YNY" sets Basic to "Y", HRA to "N" and DA
    ''' to "Y". The other twelve editors keep whatever value they already had.
    ''' </summary>
    Private Sub loadPFPage(ByVal ds As DataSet)
        Dim iPf As Integer

        ' The length is taken after Trim, and Substring also works on the trimmed string. Leading
        ' spaces therefore do not shift the positions. A DBNull PFREL becomes an empty string,
        ' gives length 0 and runs no iterations.
        iPf = Len(ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim)

        Dim i As Integer

        ' The loop runs over the whole string, but only indexes 0 to 14 match an If. Characters
        ' from position 15 onward are read but ignored.
        For i = 0 To iPf - 1
            If i = 0 Then
                CheckEditPFBasic.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 1 Then
                CheckEditPFHRA.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 2 Then
                CheckEditPFDA.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 3 Then
                CheckEditPFConv.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 4 Then
                CheckEditPFMedical.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 5 Then
                CheckEditPFE1.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 6 Then
                CheckEditPFE2.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 7 Then
                CheckEditPFE3.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 8 Then
                CheckEditPFE4.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 9 Then
                CheckEditPFE5.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 10 Then
                CheckEditPFE6.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 11 Then
                CheckEditPFE7.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 12 Then
                CheckEditPFE8.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 13 Then
                CheckEditPFE9.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 14 Then
                CheckEditPFE10.EditValue = ds.Tables(0).Rows(0).Item("PFREL").ToString.Trim.Substring(i, 1)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Decodes ESIREL with the same position layout as PFREL, plus a sixteenth flag: position 15
    ''' sets the EOT check editor. Example: a 16-character ESIREL ending in "Y" sets EOT to "Y" and
    ''' fills all fifteen other editors from positions 0 to 14. A 15-character value leaves EOT
    ''' unchanged.
    ''' </summary>
    Private Sub LoadESIPage(ByVal ds As DataSet)
        Dim iPf As Integer

        ' As with PFREL, the length and every Substring use the trimmed value, and an empty or
        ' DBNull ESIREL changes no editor.
        iPf = Len(ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim)

        Dim i As Integer

        ' Only indexes 0 to 15 are handled here, one more than the PF loop. Any further characters
        ' are ignored.
        For i = 0 To iPf - 1
            If i = 0 Then
                CheckEditESIBasic.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 1 Then
                CheckEditESIHRA.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 2 Then
                CheckEditESIDA.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 3 Then
                CheckEditESIConv.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 4 Then
                CheckEditESIMedical.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 5 Then
                CheckEditESIE1.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 6 Then
                CheckEditESIE2.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 7 Then
                CheckEditESIE3.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 8 Then
                CheckEditESIE4.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 9 Then
                CheckEditESIE5.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 10 Then
                CheckEditESIE6.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 11 Then
                CheckEditESIE7.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 12 Then
                CheckEditESIE8.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 13 Then
                CheckEditESIE9.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 14 Then
                CheckEditESIE10.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
            If i = 15 Then
                CheckEditESIEOT.EditValue = ds.Tables(0).Rows(0).Item("ESIREL").ToString.Trim.Substring(i, 1)
            End If
        Next
    End Sub

End Class
