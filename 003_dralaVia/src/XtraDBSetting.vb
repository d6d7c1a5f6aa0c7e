Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Database setting: the database the program is connected to; Change Setting opens XtraDB.
''' </summary>
Public Class XtraDBSetting
    Private ulf As UserLookAndFeel

    Private Sub XtraDBSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        Dim dt As New DataTable
        dt.Columns.Add("Setting") : dt.Columns.Add("Value")
        dt.Rows.Add("Server", servername)
        dt.Rows.Add("Database", If(servername = "Access", "TimeWatch.mdb", DB))
        dt.Rows.Add("Login", If(servername = "Access", "", If(SQLUserId = "", "Windows", SQLUserId)))
        dt.Rows.Add("Application Type", If(ApplicationType = "C", "Client", "Server"))
        GridControl1.DataSource = dt
        SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub

    Private Sub SimpleButtonChange_Click(sender As Object, e As EventArgs) Handles SimpleButtonChange.Click
        XtraDB.ShowDialog()
    End Sub
End Class
