' Reads and saves the overtime limits per day, per week and per month kept in the OTSETUP table.
' It works against an Access database through OLE DB when Common.servername is "Access", and
' against SQL Server otherwise. The Load handler fills the three masked fields and stores the
' table's row count in rowCount. The Save handler uses that count to choose between UPDATE and
' INSERT, so Load must run first.
Imports System.Data.SqlClient
Imports System.Data.OleDb


Public Class XtraComplianceOT
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Number of OTSETUP rows found at load. Save reads it to pick the statement, and nothing
    ''' updates it after an insert.
    ''' </summary>
    Dim rowCount As Integer = 0
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' HTML text lets the <size=..> tags in the messages below render as font sizes instead of
        ' showing as literal text.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

    End Sub

    Private Sub XtraComplianceOT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim qur As String = "select * from OTSETUP"
        Dim da As OleDbDataAdapter
        Dim dats As SqlDataAdapter
        Dim ds As New DataSet
        ' Any servername other than "Access" takes the SQL Server path through Common.con instead
        ' of Common.con1.
        If Common.servername = "Access" Then
            da = New OleDbDataAdapter(qur, Common.con1)
            da.Fill(ds)
        Else
            dats = New SqlDataAdapter(qur, Common.con)
            dats.Fill(ds)
        End If
        rowCount = ds.Tables(0).Rows.Count
        ' With no setup row the fields show 0, so the form opens with a value, and a later save
        ' inserts the first row.
        If ds.Tables(0).Rows.Count > 0 Then
            
            mskOtperDay.Text = ds.Tables(0).Rows(0).Item("OtperDay").ToString().Trim()
            mskOtperWeek.Text = ds.Tables(0).Rows(0).Item("OtperWeek").ToString().Trim()
            mskOtMonthly.Text = ds.Tables(0).Rows(0).Item("OtMonthly").ToString().Trim()

        Else
            mskOtperDay.Text = "0"
            mskOtperWeek.Text = "0"
            mskOtMonthly.Text = "0"
        End If
        
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Checks run in the order day, week, month. The first blank field shows its message, takes
        ' focus and stops the save.
        If mskOtperDay.Text.Trim() = "" Then
            Me.Cursor = Cursors.Default
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>OT Per Day cannot be Empty</size>", "<size=9>Error</size>")
            mskOtperDay.Select()
            Exit Sub
        End If
        If mskOtperWeek.Text.Trim() = "" Then
            Me.Cursor = Cursors.Default
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>OT Per Week cannot be Empty</size>", "<size=9>Error</size>")
            mskOtperWeek.Select()
            Exit Sub
        End If
        If mskOtMonthly.Text.Trim() = "" Then
            Me.Cursor = Cursors.Default
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>OT Per Month cannot be Empty</size>", "<size=9>Error</size>")
            mskOtMonthly.Select()
            Exit Sub
        End If

        Try

            Dim qur As String
            ' For example, rowCount 1 produces the UPDATE and rowCount 0 produces the INSERT.
            If rowCount > 0 Then
                qur = "Update OtSETUP set otMonthly=@otMonthly,otperDay=@otperDay,otperWeek=@otperWeek"
            Else
                qur = "insert into OTSETUP (OTMONTHLY,OTPERDAY, OTPERWEEK) values (@otMonthly,@otperDay,@otperWeek)"
            End If

            If Common.servername = "Access" Then
                If Common.con1.State <> ConnectionState.Open Then Common.con1.Open()
                ' OLE DB binds parameters by position, not by name. The AddWithValue calls must
                ' therefore follow the placeholder order month, day, week, which both statements
                ' share.
                Dim cmd As OleDbCommand = New OleDbCommand(qur, Common.con1)
                ' Values are passed as trimmed text, so any conversion to the column type is left
                ' to the database.
                cmd.Parameters.AddWithValue("@otMonthly", mskOtMonthly.Text.Trim())
                cmd.Parameters.AddWithValue("@otperDay", mskOtperDay.Text.Trim())
                cmd.Parameters.AddWithValue("@otperWeek", mskOtperWeek.Text.Trim())
                cmd.ExecuteNonQuery()
                If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
            Else
                If Common.con.State <> ConnectionState.Open Then Common.con.Open()
                Dim cmd As SqlCommand = New SqlCommand(qur, Common.con)
                cmd.Parameters.AddWithValue("@otMonthly", mskOtMonthly.Text.Trim())
                cmd.Parameters.AddWithValue("@otperDay", mskOtperDay.Text.Trim())
                cmd.Parameters.AddWithValue("@otperWeek", mskOtperWeek.Text.Trim())
                cmd.ExecuteNonQuery()
                If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
            End If

            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Saved Successfuly</size>", "<size=9>Success</size>")
            Me.Close()

        Catch ex As Exception
            ' Closes whichever shared connection the failed branch opened so it is not left open,
            ' then shows the exception text. The form stays open for retry.
            If Common.servername = "Access" Then
                If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
            Else
                If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
            End If
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Failed</size>")
        End Try
    End Sub


    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
