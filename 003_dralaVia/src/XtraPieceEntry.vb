Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Piece entry: the pieces (tblPiece) each employee made in the month, kept in PAY_PIECE with their amount at the piece rate.
''' </summary>
Public Class XtraPieceEntry
    Private ulf As UserLookAndFeel

    Private Sub XtraPieceEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditMonth.DateTime = Now.Date
        ComboBoxEditPaycode.Properties.Items.Clear()
        ComboBoxEditPaycode.Properties.Items.AddRange((From r As DataRow In FillTable("select PAYCODE from Pay_Master order by PAYCODE").Rows Select CObj(r(0).ToString.Trim)).ToArray)
        ComboBoxEditPiece.Properties.Items.Clear()
        ComboBoxEditPiece.Properties.Items.AddRange((From r As DataRow In FillTable("select Pcode from tblPiece order by Pcode").Rows Select CObj(r(0).ToString.Trim)).ToArray)
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private ReadOnly Property Month As Date
        Get
            Return New Date(DateEditMonth.DateTime.Year, DateEditMonth.DateTime.Month, 1)
        End Get
    End Property

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select a.PAYCODE, b.EMPNAME, a.Pcode, c.Pname, c.Prate, a.QTY, a.AMOUNT from PAY_PIECE a, TblEmployee b, tblPiece c " &
                                            "where a.PAYCODE = b.PAYCODE and a.Pcode = c.Pcode and a.MON_YEAR = @p0 order by a.PAYCODE, a.Pcode", Month)
    End Sub

    Private Sub DateEditMonth_EditValueChanged(sender As Object, e As EventArgs) Handles DateEditMonth.EditValueChanged
        If GridControl1.DataSource IsNot Nothing Then LoadGrid()
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim pay As String = ComboBoxEditPaycode.Text.Trim, pc As String = ComboBoxEditPiece.Text.Trim, qty As Double = Val(TextEditQty.Text)
        Dim piece As DataTable = FillTable("select Prate from tblPiece where Pcode = @p0", pc)
        If pay = "" OrElse piece.Rows.Count = 0 OrElse qty <= 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Select the Paycode and the Piece and enter the Quantity</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        ExecSql("delete from PAY_PIECE where PAYCODE = @p0 and MON_YEAR = @p1 and Pcode = @p2", pay, Month, pc)
        ExecSql("insert into PAY_PIECE (PAYCODE, MON_YEAR, Pcode, QTY, AMOUNT) values (@p0, @p1, @p2, @p3, @p4)", pay, Month, pc, qty, Math.Round(qty * Val(piece.Rows(0)(0).ToString), 2))
        TextEditQty.Text = ""
        LoadGrid()
    End Sub

    Private Sub SimpleButtonDelete_Click(sender As Object, e As EventArgs) Handles SimpleButtonDelete.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        ExecSql("delete from PAY_PIECE where PAYCODE = @p0 and MON_YEAR = @p1 and Pcode = @p2", row("PAYCODE").ToString.Trim, Month, row("Pcode").ToString.Trim)
        LoadGrid()
    End Sub
End Class
