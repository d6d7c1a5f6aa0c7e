' Shows and maintains the rows of the PROFESSIONALTAX table in a DevExpress grid. It talks to an
' Access database through OleDb when Common.servername is "Access", and to SQL Server through
' SqlClient otherwise. On load, the whole table is filled into a DataTable bound to the grid. Row
' validation checks the required columns, rejects a new row whose ID_NO already exists, then
' writes the row straight to the database. The navigator's Remove button deletes by ID_NO after
' confirmation. The grid's own edit form is replaced by a separate dialog, and the focused ID_NO
' is published in a shared field before that dialog opens.
Imports System.Windows.Forms
Imports System.Data
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Public Class XtraProfessionalTaxSlab
    Dim ulf As UserLookAndFeel
    Dim cmd As New SqlClient.SqlCommand
    Dim cmd1 As New OleDb.OleDbCommand
    ''' <summary>
    ''' Shared, so other forms can read it without a reference to this form. It is set just before
    ''' the edit dialog is shown and holds an empty string when the focused row's ID could not be
    ''' read.
    ''' </summary>
    Public Shared PTax_ID_NO As String
    Sub New()
        InitializeComponent()
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub

    Private Sub XtraProfessionalTaxSlab_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Allowing HTML text lets the "<size=10>" markup used in every message and error text
        ' render as formatting instead of literal tags.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        SplitContainerControl1.SplitterPosition = Common.SplitterPosition
        LoadTaxGrid()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from a fresh query on every call, once at load and again after the edit
    ''' dialog closes. Replacing DataSource drops any grid-side state that was not written to the
    ''' database. "tblCompany" is only the DataTable's name.
    ''' </summary>
    Private Sub LoadTaxGrid()
        Dim strsql1 As String
        strsql1 = "select * from PROFESSIONALTAX"
        If Common.servername = "Access" Then
            Dim da As New OleDb.OleDbDataAdapter(strsql1, Common.con1)
            Dim ds As New DataTable("tblCompany")
            da.Fill(ds)
            GridControl1.DataSource = ds
        Else
            Dim da As New SqlClient.SqlDataAdapter(strsql1, Common.con)
            Dim ds As New DataTable("tblCompany")
            da.Fill(ds)
            GridControl1.DataSource = ds
        End If
    End Sub

    ''' <summary>
    ''' Runs when a changed row loses focus, and setting e.Valid to False keeps the user on the row
    ''' with ErrorText shown. The database write happens here, so a row counts as saved only once
    ''' this handler completes. The row is taken from the focused handle, not from e.RowHandle.
    ''' </summary>
    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As GridView = GridView1
        Dim row1 As DataRow = view.GetDataRow(view.FocusedRowHandle)
        ' Columns 0 and 1 are checked by position in the "select *" result, so reordering the
        ' table's columns changes which fields are required.
        Dim rptname As String = row1.Item(0).ToString.Trim
        If rptname = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & Common.res_man.GetString("companycode", Common.cul) & " " & Common.res_man.GetString("cannot_be_empty", Common.cul) & ","
            Exit Sub
        End If
        Dim cnlsh As String = row1.Item(1).ToString.Trim
        If cnlsh = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & Common.res_man.GetString("companyname", Common.cul) & " " & Common.res_man.GetString("cannot_be_empty", Common.cul) & "</size>,"
            Exit Sub
        End If
        Dim s1 As String
        ' The duplicate check runs only for the new-item row. Edits to existing rows go straight
        ' to the update, which is keyed by ID_NO.
        If (GridView1.IsNewItemRow(GridView1.FocusedRowHandle)) Then
            Dim ds As New DataSet
            s1 = "select ID_NO from PROFESSIONALTAX where ID_NO = @ID_NO"
            If Common.servername = "Access" Then
                Dim da As New OleDb.OleDbDataAdapter(s1, Common.con1)
                da.SelectCommand.Parameters.AddWithValue("@ID_NO", row1.Item(0).ToString)
                da.Fill(ds)
            Else
                Dim da As New SqlClient.SqlDataAdapter(s1, Common.con)
                da.SelectCommand.Parameters.AddWithValue("@ID_NO", row1.Item(0).ToString)
                da.Fill(ds)
            End If
            ' Any match rejects the row; for example, entering an ID_NO equal to one already
            ' stored stops the insert before any write.
            If ds.Tables(0).Rows.Count > 0 Then
                e.Valid = False
                e.ErrorText = "<size=10>Duplicate Company Code ,"
                Exit Sub
            End If
        End If
        ' Names and values are matched by index. OleDb binds parameters by position, so this order
        ' must match the placeholder order in both the insert and the update text, with
        ' ID_NO last.
        Dim paramNames As String() = {"@LOWERLIMIT", "@UPPERLIMIT", "@TAXAMOUNT", "@BRANCHCODE", "@ID_NO"}
        ' Values are read by column name here, while the emptiness and duplicate checks above used
        ' positional Item(0).
        Dim paramValues As Object() = {row1("LOWERLIMIT"), row1("UPPERLIMIT"), row1("TAXAMOUNT"), row1("BRANCHCODE"), row1("ID_NO")}
        If (GridView1.IsNewItemRow(GridView1.FocusedRowHandle)) Then
            s1 = "insert into PROFESSIONALTAX (LOWERLIMIT, UPPERLIMIT, TAXAMOUNT, BRANCHCODE, ID_NO) values (@LOWERLIMIT, @UPPERLIMIT, @TAXAMOUNT, @BRANCHCODE, @ID_NO)"
        Else
            s1 = "update PROFESSIONALTAX SET LOWERLIMIT=@LOWERLIMIT, UPPERLIMIT=@UPPERLIMIT, TAXAMOUNT=@TAXAMOUNT, BRANCHCODE=@BRANCHCODE where ID_NO = @ID_NO"
        End If
        If Common.servername = "Access" Then
            ' The connection is opened only if needed, and the Finally below closes it whether or
            ' not ExecuteNonQuery throws. It is therefore always left closed after a write, even
            ' if it was open on entry.
            If Common.con1.State = ConnectionState.Open Then
            Else
                Common.con1.Open()
            End If
            cmd1 = New OleDb.OleDbCommand(s1, Common.con1)
            For i As Integer = 0 To paramNames.Length - 1
                cmd1.Parameters.AddWithValue(paramNames(i), paramValues(i))
            Next
            Try
                cmd1.ExecuteNonQuery()
            Finally
                If Common.con1.State = ConnectionState.Closed Then
                Else
                    Common.con1.Close()
                End If
            End Try
        Else
            If Common.con.State = ConnectionState.Open Then
            Else
                Common.con.Open()
            End If
            cmd = New SqlClient.SqlCommand(s1, Common.con)
            For i As Integer = 0 To paramNames.Length - 1
                cmd.Parameters.AddWithValue(paramNames(i), paramValues(i))
            Next
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Common.con.State = ConnectionState.Closed Then
                Else
                    Common.con.Close()
                End If
            End Try
        End If
        ' LastModifiedDate and LastModifiedBy are not among the parameters written above, so these
        ' values are set only on the grid's copy of the row.
        Dim view1 As GridView = CType(sender, GridView)
        view1.SetRowCellValue(e.RowHandle, "LastModifiedDate", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view1.SetRowCellValue(e.RowHandle, "LastModifiedBy", Common.USER_R)

    End Sub


    ''' <summary>
    ''' Intercepts the navigator's Remove. Leaving e.Handled False lets the grid remove the row
    ''' after the database delete succeeds. Setting it to True, on "No" or on an error, keeps the
    ''' row in the grid.
    ''' </summary>
    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Dim ans As DialogResult
            ans = XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If ans <> DialogResult.Yes Then
                Me.Validate()
                e.Handled = True
            Else
                Dim view As GridView = GridView1
                Dim row1 As DataRow = view.GetDataRow(view.FocusedRowHandle)

                ' The key is captured before the delete so the parameter does not depend on the
                ' grid row after removal.
                Dim id_no As Object = row1("ID_NO")

                Try
                    Dim s1 As String = "delete from PROFESSIONALTAX where ID_NO = @ID_NO"
                    If Common.servername = "Access" Then
                        If Common.con1.State = ConnectionState.Open Then
                        Else
                            Common.con1.Open()
                        End If
                        cmd1 = New OleDb.OleDbCommand(s1, Common.con1)
                        cmd1.Parameters.AddWithValue("@ID_NO", id_no)
                        cmd1.ExecuteNonQuery()
                        ' This close covers the success path, and the Finally below repeats it for
                        ' the exception path.
                        If Common.con1.State = ConnectionState.Closed Then
                        Else
                            Common.con1.Close()
                        End If
                    Else
                        If Common.con.State = ConnectionState.Open Then
                        Else
                            Common.con.Open()
                        End If
                        cmd = New SqlClient.SqlCommand(s1, Common.con)
                        cmd.Parameters.AddWithValue("@ID_NO", id_no)
                        cmd.ExecuteNonQuery()
                        If Common.con.State = ConnectionState.Closed Then
                        Else
                            Common.con.Close()
                        End If
                    End If
                Catch ex As Exception
                    XtraMessageBox.Show(ulf, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Handled = True
                    Exit Sub
                Finally
                    If Common.servername = "Access" Then
                        If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
                    Else
                        If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
                    End If
                End Try
                ' Reached only when the delete raised no exception, since the Catch exits the
                ' handler.
                XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("deletesuccess", Common.cul) & "</size>", Common.res_man.GetString("msgsuccess", Common.cul))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting e.Allow to False suppresses the grid's built-in edit form. ShowDialog blocks until
    ''' the dialog closes, and then the grid is reloaded so changes made there appear.
    ''' </summary>
    Private Sub GridView1_EditFormShowing(sender As Object, e As EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        Dim view As GridView = GridView1
        Dim row1 As DataRow = view.GetDataRow(view.FocusedRowHandle)
        Try
            ' If reading the ID throws, for instance when no data row is focused, the Catch leaves
            ' the shared field empty instead of letting the exception escape.
            PTax_ID_NO = row1("ID_NO").ToString.Trim
        Catch ex As Exception
            PTax_ID_NO = ""
        End Try
        e.Allow = False
        XtraProfessionalTaxSlabEdit.ShowDialog()
        LoadTaxGrid()
    End Sub


End Class
