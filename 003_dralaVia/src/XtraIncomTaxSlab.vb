' Keeps the pay_taxscale table in step with a DevExpress grid, using an OleDb connection when
' servername is "Access" and a SQL Server connection otherwise. On load the form applies its skin
' and size, then LoadTaxGrid fills the grid with every row. ValidateRow checks the row, rejects a
' duplicate ID_NO on a new row, and writes the row straight to the database with an insert or an
' update. The navigator's Remove button deletes by ID_NO after the user confirms. Opening the
' grid's edit form is replaced by a modal XtraIncomTaxSlabEdit dialog, with the shared ITax_ID_NO
' set first, and the grid is reloaded once the dialog closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports System.Math
Public Class XtraIncomTaxSlab
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Replaced with a new command for each statement, so no parameters carry over from one call to
    ''' the next.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim cmd1 As New System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Holds the ID_NO of the focused row when the edit dialog opens, or an empty string when there
    ''' is no data row.
    ''' </summary>
    Public Shared ITax_ID_NO As String
    Public Sub New()
        InitializeComponent()
        SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub
    Private Sub XtraIncomTaxSlab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        LoadTaxGrid()
    End Sub
    ''' <summary>
    ''' Both branches bind a new DataTable, so each call drops any unsaved grid edits. Fill opens
    ''' and closes the connection itself if it is closed.
    ''' </summary>
    Private Sub LoadTaxGrid()
        Dim sql As String = "select * from pay_taxscale"
        If servername = "Access" Then
            Dim adapt As OleDb.OleDbDataAdapter
            Dim aTable As DataTable
            adapt = New OleDb.OleDbDataAdapter(sql, con1)
            aTable = New DataTable("tblCompany")
            adapt.Fill(aTable)
            GridControl1.DataSource = aTable
        Else
            Dim adapt As SqlDataAdapter
            Dim aTable As DataTable
            adapt = New SqlDataAdapter(sql, con)
            aTable = New DataTable("tblCompany")
            adapt.Fill(aTable)
            GridControl1.DataSource = aTable
        End If
    End Sub
    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As ColumnView = sender
        ' The first two checks read row(0) and row(1) by position, so they depend on the column
        ' order that "select *" returns.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim cc As String = row(0).ToString().Trim()
        If cc = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & res_man.GetString("companycode", cul) & " " & res_man.GetString("cannot_be_empty", cul) & ","
            Exit Sub
        End If
        Dim cn As String = row(1).ToString().Trim()
        If cn = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & res_man.GetString("companyname", cul) & " " & res_man.GetString("cannot_be_empty", cul) & "</size>,"
            Exit Sub
        End If
        ' The duplicate check runs only for the new-item row. An existing row is updated by its
        ' ID_NO instead.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            Dim ds As New DataSet
            Dim sql As String
            sql = "select ID_NO from pay_taxscale where ID_NO = @code"
            If servername = "Access" Then
                Dim adapt As System.Data.OleDb.OleDbDataAdapter
                adapt = New System.Data.OleDb.OleDbDataAdapter(sql, con1)
                adapt.SelectCommand.Parameters.AddWithValue("@code", row(0).ToString())
                adapt.Fill(ds)
            Else
                Dim adapt As SqlDataAdapter
                adapt = New SqlDataAdapter(sql, con)
                adapt.SelectCommand.Parameters.AddWithValue("@code", row(0).ToString())
                adapt.Fill(ds)
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                e.Valid = False
                e.ErrorText = "<size=10>Duplicate Company Code ,"
                Exit Sub
            End If
        End If
        Dim query As String
        ' The order here must match @p0 to @p5. OleDb binds parameters by position, and putting
        ' ID_NO last lets the update's WHERE clause use @p5.
        Dim values As Object() = {row("LOWERLIMIT"), row("UPPERLIMIT"), row("PERCENT16"), row("FIXED"), row("gender"), row("ID_NO")}
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            query = "insert into pay_taxscale (LOWERLIMIT, UPPERLIMIT, PERCENT16, FIXED, gender, ID_NO) values (@p0, @p1, @p2, @p3, @p4, @p5)"
        Else
            query = "update pay_taxscale SET LOWERLIMIT=@p0, UPPERLIMIT=@p1, PERCENT16=@p2, FIXED=@p3, gender=@p4 where ID_NO = @p5"
        End If
        If servername = "Access" Then
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            cmd1 = New OleDb.OleDbCommand(query, con1)
            For p As Integer = 0 To values.Length - 1
                cmd1.Parameters.AddWithValue("@p" & p, values(p))
            Next
            ' The Finally block closes the connection even when the statement throws. The
            ' exception still leaves the ValidateRow handler.
            Try
                cmd1.ExecuteNonQuery()
            Finally
                If con1.State <> ConnectionState.Closed Then
                    con1.Close()
                End If
            End Try
        Else
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            cmd = New SqlCommand(query, con)
            For p As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & p, values(p))
            Next
            Try
                cmd.ExecuteNonQuery()
            Finally
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
            End Try
        End If
        ' The audit columns are not in the insert or update, so they are set only on the grid row,
        ' after the write succeeds. The date is stored as a "yyyy-MM-dd HH:mm:ss" string.
        Dim rowView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        rowView.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        rowView.SetRowCellValue(e.RowHandle, "LastModifiedBy", USER_R)

    End Sub
    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            ' If the user does not answer Yes, e.Handled = True stops the navigator from removing
            ' the row from the grid.
            If XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                Me.Validate()
                e.Handled = True
            Else
                Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                ' The delete is keyed by the trimmed ID_NO, so it removes every table row with
                ' that code.
                Dim i As String = row("ID_NO").ToString().Trim()
                Try
                    Dim query As String = "delete from pay_taxscale where ID_NO = @id"
                    If servername = "Access" Then
                        If con1.State <> ConnectionState.Open Then
                            con1.Open()
                        End If
                        cmd1 = New OleDb.OleDbCommand(query, con1)
                        cmd1.Parameters.AddWithValue("@id", i)
                        cmd1.ExecuteNonQuery()
                        If con1.State <> ConnectionState.Closed Then
                            con1.Close()
                        End If
                    Else
                        If con.State <> ConnectionState.Open Then
                            con.Open()
                        End If
                        cmd = New SqlCommand(query, con)
                        cmd.Parameters.AddWithValue("@id", i)
                        cmd.ExecuteNonQuery()
                        If con.State <> ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If
                Catch ex As Exception
                    ' When the delete fails, the event is marked handled so the row stays visible,
                    ' and the error message is shown instead.
                    e.Handled = True
                    XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Finally
                    ' This closes the connection on the exception path, where the close inside the
                    ' Try was skipped. On success it finds the connection already closed.
                    If servername = "Access" Then
                        If con1.State <> ConnectionState.Closed Then con1.Close()
                    Else
                        If con.State <> ConnectionState.Closed Then con.Close()
                    End If
                End Try
                ' On success e.Handled stays False, so the navigator also removes the row from the
                ' grid after this message.
                XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
            End If
        End If
    End Sub
    Private Sub GridView1_EditFormShowing(sender As Object, e As EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' If there is no focused data row, GetDataRow gives Nothing and the indexer throws. That
        ' case falls into the Catch and leaves an empty ID.
        Try
            ITax_ID_NO = row("ID_NO").ToString().Trim()
        Catch ex As Exception
            ITax_ID_NO = ""
        End Try
        ' Cancelling the built-in edit form makes the dialog the only edit path. The reload
        ' afterwards shows whatever the dialog saved.
        e.Allow = False
        XtraIncomTaxSlabEdit.ShowDialog()
        LoadTaxGrid()
    End Sub
End Class
