' Shows pay formula rows in a grid and handles adding, editing and deleting them. At construction
' and on Load, the grid is bound to one of two typed tables, chosen by whether servername equals
' "Access". Grid edits are written back through the matching table adapter. Deleting goes through
' the navigator's Remove button, which runs three reference checks against PAY_SETUP and
' Pay_Master, then a direct SQL delete, then a refill. Editing opens a separate modal form and
' passes the focused row's code through the shared FormulaId field.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Public Class XtraFormulaSetup
    ''' <summary>
    ''' Passed to every message box so those dialogs use the same skin as the form.
    ''' </summary>
    Private ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Shared so the edit form can read it while its modal dialog is open. It is set just before
    ''' that dialog is shown.
    ''' </summary>
    Public Shared FormulaId As String
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDb.OleDbCommand
    Public Sub New()


        ' This call is required by the designer.
        InitializeComponent()
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' The backend is chosen by text comparison alone: any servername other than exactly
        ' "Access" takes the SQL Server branch. The same test decides which table the grid binds
        ' to throughout this form.
        If servername = "Access" Then
            Me.PaY_FORMULA1TableAdapter1.Fill(Me.CYNOTRADataSet.PAY_FORMULA1)
            GridControl1.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
        Else
            ' Only the SQL Server adapter gets its connection string replaced before Fill. The
            ' Access adapter fills with whatever connection it already has.
            Me.PAY_FORMULATableAdapter.Connection.ConnectionString = ConnectionString
            Me.PAY_FORMULATableAdapter.Fill(Me.CYNOTRADataSet.PAY_FORMULA)
            GridControl1.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
        End If
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))



    End Sub
    Private Sub XtraFormulaSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        If servername = "Access" Then
            Me.PaY_FORMULA1TableAdapter1.Fill(Me.CYNOTRADataSet.PAY_FORMULA1)
            GridControl1.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
        Else
            Me.PAY_FORMULATableAdapter.Fill(Me.CYNOTRADataSet.PAY_FORMULA)
            GridControl1.DataSource = Me.CYNOTRADataSet.PAY_FORMULA

        End If
        ' Stretches the formula column to fill the space the code column leaves, with a 20-pixel
        ' allowance. For example, a 900-pixel grid with a 150-pixel code column gives colFORM 900
        ' - 150 - 20 = 730 pixels.
        colFORM.Width = GridControl1.Width - colCODE.Width - 20

    End Sub


    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim view As GridView = CType(sender, GridView)
        ' The timestamp is stored as formatted text (year-month-day, 24-hour time), not as a
        ' DateTime value.
        view.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    Private Sub GridView1_RowDeleted(sender As Object, e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        ' Both adapters are updated whichever backend is in use. The table that was never filled
        ' has no changed rows, so its Update sends nothing.
        PAY_FORMULATableAdapter.Update(Me.CYNOTRADataSet.PAY_FORMULA)
        PaY_FORMULA1TableAdapter1.Update(Me.CYNOTRADataSet.PAY_FORMULA1)
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        ' Every committed row edit goes to the database at once, with no separate save step.
        PAY_FORMULATableAdapter.Update(Me.CYNOTRADataSet.PAY_FORMULA)
        PaY_FORMULA1TableAdapter1.Update(Me.CYNOTRADataSet.PAY_FORMULA1)
    End Sub


    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick

        ' e.Handled is set on both the No and Yes paths, so the navigator never removes the row
        ' itself. Removal happens only through the SQL delete further down, followed by a refill.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            If XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                MyBase.Validate()
                e.Handled = True
                Return
            Else
                Dim dr As System.Data.DataRow
                Dim sSQLstring As String


                ' Validate commits any pending cell edit before the focused row is read.
                MyBase.Validate()
                e.Handled = True

                dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                ' Single quotes are doubled because the code is pasted into SQL string literals.
                ' For example, A'B becomes A''B.
                Dim formValue As String = dr("CODE").ToString().Trim().Replace("'", "''")


                ' First check: the code must not appear in any of the twenty PAY_SETUP columns
                ' listed.
                sSQLstring = "select * from PAY_SETUP where VDT_1 = '" & formValue & "' or  VDT_2 = '" & formValue & "' or VDT_3 = '" & formValue & "' or " _
                    & "VDT_4 = '" & formValue & "' or VDT_5 = '" & formValue & "' or VDT_6 = '" & formValue & "' or VDT_7 = '" & formValue & "' or VDT_8 = '" & formValue & "' or VDT_9 = '" & formValue & "' or VDT_10 = '" & formValue & "'" &
                     " or VIT_1='" & formValue & "' or VIT_2='" & formValue & "' or VIT_3='" & formValue & "' or VIT_4='" & formValue & "' or VIT_5='" & formValue & "' or VIT_6='" & formValue & "' or VIT_7='" & formValue & "' or VIT_8='" & formValue & "' or VIT_9='" & formValue & "' or VIT_10='" & formValue & "'"
                Dim catds As DataSet = New DataSet
                If servername = "Access" Then
                    Dim msc As New OleDb.OleDbDataAdapter(sSQLstring, con1)
                    msc.Fill(catds)
                Else
                    Dim msc As New SqlDataAdapter(sSQLstring, con)
                    msc.Fill(catds)
                End If

                ' Any match stops the delete. Because e.Handled is already true, the row stays in
                ' the grid.
                If catds.Tables(0).Rows.Count > 0 Then
                    XtraMessageBox.Show(ulf, "<size=10>Cannot delete because it has already assigned to Pay Setup</size>", "<size=9>Error<size/>")
                    Exit Sub
                End If


                ' Second check: Pay_Master rows that use this code in either of these two columns.
                sSQLstring = "select PAYCODE from Pay_Master WHERE VOT_FLAG = '" & formValue & "' or VTDS_F = '" & formValue & "'"
                catds = New DataSet
                If servername = "Access" Then
                    Dim msc As New OleDb.OleDbDataAdapter(sSQLstring, con1)
                    msc.Fill(catds)
                Else
                    Dim msc As New SqlDataAdapter(sSQLstring, con)
                    msc.Fill(catds)
                End If


                If catds.Tables(0).Rows.Count > 0 Then
                    XtraMessageBox.Show(ulf, "<size=10>Cannot delete because it has already Employee Setup</size>", "<size=9>Error<size/>")
                    Exit Sub
                End If

                ' Third check: the same idea written as a single IN test across twenty-one
                ' Pay_Master columns. The bracketed column names are accepted by both backends.
                sSQLstring = "select PAYCODE FROM pay_master WHERE '" & formValue & "' IN([VOT_FLAG]
      ,[VIT_1]
      ,[VIT_2]
      ,[VIT_3]
      ,[VIT_4]
      ,[VIT_5]
      ,[VIT_6]
      ,[VIT_7]
      ,[VIT_8]
      ,[VIT_9]
      ,[VIT_10]
      ,[VDT_1]
      ,[VDT_2]
      ,[VDT_3]
      ,[VDT_4]
      ,[VDT_5]
      ,[VDT_6]
      ,[VDT_7]
      ,[VDT_8]
      ,[VDT_9]
      ,[VDT_10])"
                catds = New DataSet

                If servername = "Access" Then
                    Dim msc As New OleDb.OleDbDataAdapter(sSQLstring, con1)
                    msc.Fill(catds)
                Else
                    Dim msc As New SqlDataAdapter(sSQLstring, con)
                    msc.Fill(catds)
                End If


                If catds.Tables(0).Rows.Count > 0 Then
                    XtraMessageBox.Show(ulf, "<size=10>Cannot delete because it has already Employee Setup</size>", "<size=9>Error<size/>")
                    Exit Sub
                End If


                sSQLstring = "delete from PAY_FORMULA WHERE CODE='" & formValue & "'"
                ' The connection is opened only when it is not already open. The Finally block
                ' closes it even when the Catch path runs Exit Sub.
                Try
                    If servername = "Access" Then
                        If con1.State = ConnectionState.Open Then
                        Else
                            con1.Open()
                        End If
                        cmd1 = New OleDb.OleDbCommand(sSQLstring, con1)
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
                        cmd = New SqlClient.SqlCommand(sSQLstring, con)
                        cmd.ExecuteNonQuery()
                        If con.State = ConnectionState.Closed Then
                        Else
                            con.Close()
                        End If
                    End If
                Catch ex As Exception
                    ' A failed delete shows the exception text and leaves the grid unchanged, with
                    ' no refill.
                    XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Finally
                    If servername = "Access" Then
                        If con1.State <> ConnectionState.Closed Then con1.Close()
                    Else
                        If con.State <> ConnectionState.Closed Then con.Close()
                    End If
                End Try

                ' A refill is needed because the row was deleted in the database, not in the bound
                ' table, so the grid would otherwise still show it.
                If servername = "Access" Then
                    Me.PaY_FORMULA1TableAdapter1.Fill(Me.CYNOTRADataSet.PAY_FORMULA1)
                    GridControl1.DataSource = Me.CYNOTRADataSet.PAY_FORMULA1
                Else
                    Me.PAY_FORMULATableAdapter.Fill(Me.CYNOTRADataSet.PAY_FORMULA)
                    GridControl1.DataSource = Me.CYNOTRADataSet.PAY_FORMULA
                End If
                XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The built-in edit form is cancelled (e.Allow = False) and XtraFormulaSetupEdit is shown
    ''' modally in its place. When no data row is focused, GetDataRow gives Nothing, the read
    ''' throws, and FormulaId becomes an empty string. After the dialog closes, the active table is
    ''' refilled so the grid shows whatever the dialog saved.
    ''' </summary>
    Private Sub GridView1_EditFormShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        Dim dr As System.Data.DataRow

        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            FormulaId = dr("CODE").ToString().Trim()
        Catch ex As Exception
            FormulaId = ""
        End Try

        e.Allow = False
        XtraFormulaSetupEdit.ShowDialog()
        If servername = "Access" Then
            Me.PaY_FORMULA1TableAdapter1.Fill(Me.CYNOTRADataSet.PAY_FORMULA1)
        Else
            Me.PAY_FORMULATableAdapter.Fill(Me.CYNOTRADataSet.PAY_FORMULA)
        End If

    End Sub


End Class
