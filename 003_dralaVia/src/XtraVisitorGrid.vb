' Shows visitor transactions in a DevExpress grid, filled from the Access adapter when servername
' is "Access" and from the SQL Server adapter otherwise. Opening a row's edit form is replaced by
' the XtraVisitorOut dialog: the row's VISIT_NO goes into a shared field, the dialog runs modally,
' then the grid is refilled. A bar button exports the grid to an xlsx file under Reports and opens
' it.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class XtraVisitorGrid
  Dim ulf As UserLookAndFeel
  Dim cmd As New SqlCommand
  Dim cmd1 As New OleDbCommand
  ''' <summary>
  ''' Shared so other forms can read the selected visit number; set to an empty string when reading
  ''' it fails.
  ''' </summary>
  Public Shared VISIT_NO As String
  Sub New()
    InitializeComponent()
    If servername = "Access" Then
    Else
      ' Only the SQL Server adapter receives the shared connection string.
      TblVisitorTransactionTableAdapter.Connection.ConnectionString = Common.ConnectionString
    End If
    SetGridFont(GridView1, New Font("Tahoma", 11))
  End Sub

  Private Sub XtraVisitorGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Me.ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
    Me.ulf.SetSkinStyle("iMaginary")
    XtraMessageBox.AllowHtmlText = True
    XtraMessageBox.AllowCustomLookAndFeel = True
    Me.Width = NavWidth
    Me.Height = NavHeight
    SplitContainerControl1.SplitterPosition = SplitterPosition

    If servername = "Access" Then
      Me.TblVisitorTransaction1TableAdapter1.Fill(Me.CYNOTRADataSet.tblVisitorTransaction1)
      Me.GridControl1.DataSource = CYNOTRADataSet.tblVisitorTransaction1
    Else
      Me.TblVisitorTransactionTableAdapter.Fill(Me.CYNOTRADataSet.tblVisitorTransaction)
      Me.GridControl1.DataSource = CYNOTRADataSet.tblVisitorTransaction
    End If

  End Sub
  Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
    Dim filepath As String
    ' Each export writes to the same fixed file name.
    filepath = My.Application.Info.DirectoryPath & "\Reports\" & "DalveLor_Visitor.xlsx"
    GridControl1.ExportToXlsx(filepath)
    OpenExported(filepath)
  End Sub

  Private Sub GridView1_EditFormShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
    Dim dr2 As DataRow
    dr2 = GridView1.GetDataRow(GridView1.FocusedRowHandle)
    Try
      VISIT_NO = dr2("VISIT_NO").ToString.Trim
    Catch ex As Exception
      VISIT_NO = ""
    End Try
    ' Cancels the built-in edit form.
    e.Allow = False
    XtraVisitorOut.ShowDialog()
    ' Refill so changes made in the dialog show in the grid.
    If servername = "Access" Then
      Me.TblVisitorTransaction1TableAdapter1.Fill(Me.CYNOTRADataSet.tblVisitorTransaction1)
      Me.GridControl1.DataSource = CYNOTRADataSet.tblVisitorTransaction1
    Else
      Me.TblVisitorTransactionTableAdapter.Fill(Me.CYNOTRADataSet.tblVisitorTransaction)
      Me.GridControl1.DataSource = CYNOTRADataSet.tblVisitorTransaction
    End If
  End Sub

End Class
