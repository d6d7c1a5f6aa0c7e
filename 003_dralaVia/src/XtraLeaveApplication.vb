Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Leave application: the leaves applied for in the chosen days.
''' </summary>
Public Class XtraLeaveApplication
    Private ulf As UserLookAndFeel

    Private Sub XtraLeaveApplication_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DateEditFrom.DateTime = Now.Date
        DateEditTo.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select * from LeaveApplication where ForDate >= @p0 and ForDate < @p1 order by PAYCODE", DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date.AddDays(1))
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub
End Class
