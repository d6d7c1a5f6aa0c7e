' Lets the user add a new income tax slab or edit an existing one. The choice comes from the
' XtraIncomTaxSlab.ITax_ID_NO value: empty means a new row, otherwise it is the ID of the row to
' edit. On load, GetDefault fills the editors and sets ID_NO, and the save handler later writes
' that same ID_NO back. Each query runs through con1 with OleDb when servername is "Access", and
' through con with SqlClient otherwise.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class XtraIncomTaxSlabEdit
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel

    ''' <summary>
    ''' Row key used by the save. For a new slab it is one above the highest stored ID_NO; for an
    ''' edit it is the loaded row's own ID_NO.
    ''' </summary>
    Dim ID_NO As Integer

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Me.Cursor = Cursors.WaitCursor
        Dim LLIMIT As String = TextEditLowerLimit.Text.Trim
        Dim ULIMIT As String = TextEditUpperLimit.Text.Trim
        Dim PERCENTAGE As String = TextEditPercent.Text.Trim
        Dim FIXED As String
        Dim Gender As String
        ' Combo index 0 is stored as "M", and every other index is stored as "F".
        If ComboBoxEditGender.SelectedIndex = 0 Then
            Gender = "M"
        Else
            Gender = "F"
        End If
        Dim cmd As New SqlCommand
        Dim cmd1 As New OleDbCommand
        Dim QString As String
        Dim ParamNames As String()
        Dim ParamValues As String()

        If XtraIncomTaxSlab.ITax_ID_NO = "" Then
            ' FIXED is always written as the literal '0', so the unused FIXED variable plays no
            ' part in the insert.
            QString = "insert into pay_taxscale (ID_NO,LOWERLIMIT,UPPERLIMIT,PERCENT16,FIXED,gender) values (@ID_NO,@LLIMIT,@ULIMIT,@PERCENTAGE,'0',@Gender)"
            ParamNames = New String() {"@ID_NO", "@LLIMIT", "@ULIMIT", "@PERCENTAGE", "@Gender"}
            ParamValues = New String() {CStr(ID_NO), LLIMIT, ULIMIT, PERCENTAGE, Gender}
        Else
            QString = "UPDATE pay_taxscale SET LOWERLIMIT=@LLIMIT, UPPERLIMIT=@ULIMIT, PERCENT16=@PERCENTAGE , gender=@Gender where ID_NO=@ID_NO"
            ' OleDb binds parameters by position, not by name, so each array's order must match
            ' the order of the placeholders in QString. This is why @ID_NO comes last here but
            ' first for the insert.
            ParamNames = New String() {"@LLIMIT", "@ULIMIT", "@PERCENTAGE", "@Gender", "@ID_NO"}
            ParamValues = New String() {LLIMIT, ULIMIT, PERCENTAGE, Gender, CStr(ID_NO)}
        End If

        If servername = "Access" Then
            ' On an Access error the connection is closed, the error is shown and the save
            ' stops without reporting success.
            Try
                If con1.State = ConnectionState.Open Then
                Else
                    con1.Open()
                End If

                cmd1 = New OleDbCommand(QString, con1)
                For i As Integer = 0 To ParamNames.Length - 1
                    cmd1.Parameters.AddWithValue(ParamNames(i), ParamValues(i))
                Next
                cmd1.ExecuteNonQuery()
                If con1.State <> ConnectionState.Closed Then
                    con1.Close()
                End If
            Catch ex As Exception
                If con1.State <> ConnectionState.Closed Then
                    con1.Close()
                End If
                Me.Cursor = Cursors.Default
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, ex.Message)
                Exit Sub
            End Try
        Else
            ' This branch has no Catch. A SQL error still closes the connection and resets the
            ' cursor in Finally, then leaves the handler, so the success message and Close are
            ' skipped.
            Try
                If con.State = ConnectionState.Open Then
                Else
                    con.Open()
                End If

                cmd = New SqlCommand(QString, con)
                For i As Integer = 0 To ParamNames.Length - 1
                    cmd.Parameters.AddWithValue(ParamNames(i), ParamValues(i))
                Next
                cmd.ExecuteNonQuery()
            Finally
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
                Me.Cursor = Cursors.Default
            End Try
        End If
        Me.Cursor = Cursors.Default
        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=10>dralaVia</size>")
        Me.Close()
    End Sub

    Private Sub XtraIncomTaxSlabEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Allowing HTML text makes the <size=10> tags in the save message render as formatting
        ' instead of showing as plain text.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        GetDefault()
    End Sub
    Private Sub GetDefault()
        ' A new slab starts with zero limits, zero percent and male gender.
        If XtraIncomTaxSlab.ITax_ID_NO = "" Then
            TextEditLowerLimit.Text = "0"
            TextEditUpperLimit.Text = "0"
            TextEditPercent.Text = "0"
            ComboBoxEditGender.SelectedIndex = 0
            Dim cmd As SqlDataAdapter
            Dim cmd1 As OleDbDataAdapter
            Dim ds As New DataSet
            ' Rows come back in descending ID_NO order, so row 0 holds the highest ID. For
            ' example, if the highest is 7 then ID_NO becomes 8, and an empty table gives 1.
            Dim str As String = "Select * from pay_taxscale order by id_no desc"
            If servername = "Access" Then
                cmd1 = New OleDbDataAdapter(str, con1)
                cmd1.Fill(ds)
            Else
                cmd = New SqlDataAdapter(str, con)
                cmd.Fill(ds)
            End If
            If ds.Tables(0).Rows.Count = 0 Then
                ID_NO = 1
            Else
                ID_NO = ds.Tables(0).Rows(0).Item("ID_NO") + 1
            End If
        Else
            Dim cmd As SqlDataAdapter
            Dim cmd1 As OleDbDataAdapter
            Dim ds As New DataSet
            Dim str As String = "select * from pay_taxscale where ID_NO = " + XtraIncomTaxSlab.ITax_ID_NO
            If servername = "Access" Then
                cmd1 = New OleDbDataAdapter(str, con1)
                cmd1.Fill(ds)
            Else
                cmd = New SqlDataAdapter(str, con)
                cmd.Fill(ds)
            End If
            ' If no row matches, the editors keep their designer values and ID_NO stays 0.
            If ds.Tables(0).Rows.Count > 0 Then
                ID_NO = ds.Tables(0).Rows(0).Item("ID_NO")
                TextEditLowerLimit.Text = ds.Tables(0).Rows(0).Item("LOWERLIMIT").ToString.Trim
                TextEditUpperLimit.Text = ds.Tables(0).Rows(0).Item("UPPERLIMIT").ToString.Trim
                TextEditPercent.Text = ds.Tables(0).Rows(0).Item("PERCENT16").ToString.Trim
                ' Any stored value other than "M" selects index 1.
                If ds.Tables(0).Rows(0).Item("gender").ToString.Trim = "M" Then
                    ComboBoxEditGender.SelectedIndex = 0
                Else
                    ComboBoxEditGender.SelectedIndex = 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without saving.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
