' Lists the rows of tblPiece in a grid and lets the user edit or delete them. loadPieceGrid reads
' the table through OleDb when servername is "Access" and through SqlClient otherwise, then copies
' Pcode, Pname and Prate into a three-column table bound to GridView1. Opening a row for editing
' stores its code in PieceID, shows XtraPieceEdit modally and reloads the grid afterwards. The
' navigator's Remove button deletes each selected row from the database by its code and then
' reloads the grid.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class XtraPieceMaster

    Dim adap1 As SqlDataAdapter
    Dim adap As SqlDataAdapter
    Dim adapA As OleDbDataAdapter
    Dim ds As DataSet
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Private buttons As New Dictionary(Of Integer, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
    ''' <summary>
    ''' Shared, so it can be read without an instance of this form. It is set just before the edit
    ''' dialog opens and is empty when no data row is focused.
    ''' </summary>
    Public Shared PieceID As String
    Public Sub New()
        InitializeComponent()

        ' The look-and-feel object created here is passed to every message box, so the dialogs use
        ' the same skin as the form.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Needed because the message texts are wrapped in <size=10> tags.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        SetGridFont(Me.GridView1, New Font("Tahoma", 11))
    End Sub
    
    Private Sub XtraPieceMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition

        loadPieceGrid()
    End Sub
    Private Sub loadPieceGrid()
        ' Unbinds the old table before a fresh one is built and bound at the end.
        GridControl1.DataSource = Nothing
        Dim dTable As New DataTable  'creating data table

        ' These captions are also the field names used later: "Piece Type Code" is read back when
        ' a row is edited or deleted, so renaming it breaks both.
        dTable.Columns.Add("Piece Type Code")
        dTable.Columns.Add("Description")
        dTable.Columns.Add("Rate")


        Dim query As String = "select * from tblPiece"
        Dim adap As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim dset As New DataSet
        ' con1 is used for the Access path and con for every other server. The same choice is made
        ' again when deleting.
        If servername = "Access" Then
            adapA = New OleDbDataAdapter(query, con1)
            adapA.Fill(dset)
        Else
            adap = New SqlDataAdapter(query, con)
            adap.Fill(dset)
        End If

        ' An empty result leaves the grid with column headers but no rows.
        If dset.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To dset.Tables(0).Rows.Count - 1


                ' The code is trimmed, so a stored value such as "P1  " shows as "P1".
                dTable.Rows.Add(dset.Tables(0).Rows(i)("Pcode").ToString.Trim,
                                dset.Tables(0).Rows(i)("Pname").ToString, dset.Tables(0).Rows(i)("Prate").ToString)
            Next
        End If
        Dim ds As New DataSet
        ds.Tables.Add(dTable)
        Me.GridControl1.DataSource = dTable
    End Sub


   
    
    Private Sub GridView1_EditFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        ' If no data row is focused, reading the cell throws, and the Catch sets PieceID to an
        ' empty string.
        Dim row As System.Data.DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            PieceID = row("Piece Type Code").ToString.Trim
        Catch ex As Exception
            PieceID = ""
        End Try

        ' Cancels the grid's built-in edit form so XtraPieceEdit is used instead.
        e.Allow = False
        ' ShowDialog blocks until the dialog closes, so the reload below picks up any changes made
        ' in it.
        XtraPieceEdit.ShowDialog()

        loadPieceGrid()
    End Sub


    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        If (e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove) Then
            Dim str As String
            ' On any answer other than Yes, e.Handled stops the navigator from removing the rows
            ' itself.
            If DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                Me.Validate()
                e.Handled = True
                Return
            End If
            ' Also set when deleting, so rows leave the grid only through the database delete and
            ' the reload below.
            e.Handled = True

            Dim selectedRows() As Integer = GridView1.GetSelectedRows()
            Dim result() As Object = New Object(selectedRows.Length - 1) {}
            For Each item As Integer In selectedRows
                ' Group rows are skipped because they carry no piece code.
                If Not GridView1.IsGroupRow(item) Then
                    Dim id As String = GridView1.GetRowCellValue(item, "Piece Type Code").ToString.Trim
                    str = "DELETE from tblPiece where Pcode = @Pcode"
                    Try
                        ' The connection is opened only if it is not already open. It is closed
                        ' again afterwards and in Finally.
                        If servername = "Access" Then
                            If con1.State = ConnectionState.Open Then

                            Else
                                con1.Open()
                            End If
                            Dim cmd As OleDbCommand
                            cmd = New OleDbCommand(str, con1)
                            cmd.Parameters.AddWithValue("@Pcode", id)
                            cmd.ExecuteNonQuery()
                            If con1.State = ConnectionState.Closed Then
                            Else
                                con1.Close()
                            End If
                        Else
                            If con.State = ConnectionState.Open Then

                            Else
                                con.Open()
                            End If
                            Dim cmd As SqlCommand
                            cmd = New SqlCommand(str, con)
                            cmd.Parameters.AddWithValue("@Pcode", id)
                            cmd.ExecuteNonQuery()
                            If con.State = ConnectionState.Closed Then
                            Else
                                con.Close()
                            End If
                        End If
                    Catch ex As Exception
                        ' On the first failure the loop stops and the remaining selected rows are
                        ' not deleted. Rows already deleted stay deleted, and the success message
                        ' is skipped.
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        loadPieceGrid()
                        Exit Sub
                    Finally
                        If servername = "Access" Then
                            If con1.State <> ConnectionState.Closed Then con1.Close()
                        Else
                            If con.State <> ConnectionState.Closed Then con.Close()
                        End If
                    End Try

                End If
            Next

            ' One reload after all deletions shows what is left in tblPiece.
            loadPieceGrid()

            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
        End If
    End Sub

End Class
