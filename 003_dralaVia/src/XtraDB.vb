Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Database connection settings, saved to db.txt in the form login reads: server,database,Win,type or server,database,Sql,user,password,type; or Access.
''' </summary>
Public Class XtraDB
    Private ulf As UserLookAndFeel

    Private Sub XtraDB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        ComboBoxEditAuth.SelectedIndex = 1
        CheckEditServer.Checked = True
        If Not IO.File.Exists("db.txt") Then Exit Sub
        Dim line As String = ""
        For Each l As String In IO.File.ReadAllLines("db.txt")
            If l.Trim <> "" Then line = l.Trim
        Next
        If line = "" Then Exit Sub
        Dim field() As String = line.Split(","c)
        If field(0) = "Access" Then CheckEditAccess.Checked = True : Exit Sub
        TextEditServer.Text = field(0)
        If field.Length > 1 Then TextEditDB.Text = field(1)
        If field.Length > 2 AndAlso field(2) = "Win" Then
            ComboBoxEditAuth.SelectedIndex = 0
            CheckEditClient.Checked = field.Length > 3 AndAlso field(3) = "C"
        ElseIf field.Length > 4 Then
            TextEditUser.Text = field(3)
            TextEditPassword.Text = field(4)
            CheckEditClient.Checked = field.Length > 5 AndAlso field(5) = "C"
        End If
        CheckEditServer.Checked = Not CheckEditClient.Checked
    End Sub

    Private Sub CheckEditServer_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditServer.CheckedChanged
        CheckEditClient.Checked = Not CheckEditServer.Checked
    End Sub

    Private Sub CheckEditClient_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditClient.CheckedChanged
        CheckEditServer.Checked = Not CheckEditClient.Checked
    End Sub

    Private Sub ComboBoxEditAuth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEditAuth.SelectedIndexChanged
        TextEditUser.Enabled = ComboBoxEditAuth.SelectedIndex = 1
        TextEditPassword.Enabled = ComboBoxEditAuth.SelectedIndex = 1
    End Sub

    ' The db.txt line; ":" stands for the "," of a port, which login turns back.
    Private Function DbLine() As String
        If CheckEditAccess.Checked Then Return "Access"
        Dim server As String = TextEditServer.Text.Trim.Replace(",", ":")
        Dim type As String = If(CheckEditClient.Checked, "C", "S")
        If ComboBoxEditAuth.SelectedIndex = 0 Then Return server & "," & TextEditDB.Text.Trim & ",Win," & type
        Return server & "," & TextEditDB.Text.Trim & ",Sql," & TextEditUser.Text.Trim & "," & TextEditPassword.Text & "," & type
    End Function

    Private Function Valid() As Boolean
        If CheckEditAccess.Checked Then Return True
        If TextEditServer.Text.Trim = "" Or TextEditDB.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Server, Database " & res_man.GetString("cannot_be_empty", cul) & "</size>", "<size=9>Error</size>")
            Return False
        End If
        Return True
    End Function

    Private Sub SimpleButtonTest_Click(sender As Object, e As EventArgs) Handles SimpleButtonTest.Click
        If Not Valid() Then Exit Sub
        Try
            If CheckEditAccess.Checked Then
                Using cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\TimeWatch.mdb")
                    cn.Open()
                End Using
            Else
                Dim cs As String = "Data Source=" & TextEditServer.Text.Trim.Replace(":", ",") & ";Initial Catalog=" & TextEditDB.Text.Trim & ";" &
                    If(ComboBoxEditAuth.SelectedIndex = 0, "Integrated Security=True;", "User Id=" & TextEditUser.Text.Trim & ";Password=" & TextEditPassword.Text & ";")
                Using cn As New SqlClient.SqlConnection(cs)
                    cn.Open()
                End Using
            End If
            XtraMessageBox.Show(ulf, "<size=10>Connection Successful</size>", "<size=9>dralaVia</size>")
        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>Connection Failed" & vbCrLf & ex.Message & "</size>", "<size=9>Error</size>")
        End Try
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        If Not Valid() Then Exit Sub
        IO.File.WriteAllText("db.txt", DbLine())
        XtraMessageBox.Show(ulf, "<size=10>Database Setting Saved. Start the application again to use it.</size>", "<size=9>dralaVia</size>")
        Me.Close()
    End Sub

    ' Opened from a hidden login window (no or bad db.txt), closing this dialog ends the program.
    Private Sub XtraDB_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        For Each f As Form In Application.OpenForms
            If f IsNot Me AndAlso f.Visible Then Exit Sub
        Next
        Application.Exit()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
