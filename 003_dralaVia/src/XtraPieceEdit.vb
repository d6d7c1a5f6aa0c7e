' Adds or edits one row of tblPiece (code, description, rate) through a form. On load the key
' comes from XtraPieceMaster.PieceID: an empty string means a new entry with an editable code, and
' any other value means the row is read and the code field is locked. Saving checks the fields,
' rejects a code that already exists for new entries, then runs an INSERT or UPDATE. Each query
' goes to con1 through OleDb when servername is "Access", and otherwise to con through SqlClient.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.DataTable
Imports DevExpress.XtraEditors

Public Class XtraPieceEdit
    ''' <summary>
    ''' Key of the piece being edited, copied once on load; its length decides between insert and
    ''' update in both the load and save paths.
    ''' </summary>
    Dim pId As String
    ''' <summary>
    ''' Skin holder that is also passed as owner to every message box, so the boxes share the form's
    ''' look.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim previousBranchName As String

    Private Sub XtraPieceEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'To load the Form with User Look and Feel
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        'To change as iMaginary
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        Dim xbE As New XtraBranch
        pId = XtraPieceMaster.PieceID
        If pId.Length = 0 Then
            'New Entry
            SetDefaultValue()
        Else
            'To Edit the previous Piece Information
            SetFormValue()
        End If
    End Sub

    Private Sub SetDefaultValue()
        TextPCode.Enabled = True
        TextPCode.Text = ""
        TextPDes.Text = ""
        TextPRate.Text = ""
    End Sub

    Private Sub SetFormValue()
        'To set form value for editing
        TextPCode.Enabled = False
        Dim DSpiece As New DataSet
        Dim DApiece As SqlDataAdapter
        Dim DApieceAcc As OleDbDataAdapter
        '3. fill dataset
        Dim strsql = "select * from tblPiece where Pcode = @Pcode"
        ' A DataAdapter opens and closes a closed connection itself during Fill, so no explicit
        ' Open is needed before either branch.
        If servername = "Access" Then
            DApieceAcc = New OleDbDataAdapter(strsql, con1)
            DApieceAcc.SelectCommand.Parameters.AddWithValue("@Pcode", pId)
            DApieceAcc.Fill(DSpiece)
        Else
            DApiece = New SqlDataAdapter(strsql, con)
            DApiece.SelectCommand.Parameters.AddWithValue("@Pcode", pId)
            DApiece.Fill(DSpiece)
        End If
        '5.populate form content from dataset
        TextPCode.Text = pId
        ' Relies on the lookup finding a row for pId; an empty result throws at Rows(0) before any
        ' field is filled.
        TextPDes.Text = (DSpiece.Tables(0).Rows(0).Item("Pname").ToString).Trim
        TextPRate.Text = (DSpiece.Tables(0).Rows(0).Item("Prate").ToString).Trim
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        'To Check whether Piece Code, Piece Name is not empty, then insert into table
        'First record can be insert, then above if piece code is empty , check duplicate record, if ok then insert
        Dim strsql As String
        ' Only code and description are required; the rate may be left blank and is sent to the
        ' database as trimmed text.
        If TextPCode.Text = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Piece Code cannot be empty</size>", "<size=9>Error</size>")
            TextPCode.Select()
            Exit Sub
        ElseIf TextPDes.Text = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Description cannot be empty</size>", "<size=9>Error</size>")
            TextPDes.Select()
            Exit Sub
        End If
        '''''''''''''''''''''''''''
        If pId.Length = 0 Then
            'check for duplicate Piece code if is is a new Piece entry
            Dim Ds As New DataSet
            Dim Da As SqlDataAdapter
            Dim DaAcc As OleDbDataAdapter
            strsql = "select Pcode from tblPiece where Pcode = @Pcode"
            If servername = "Access" Then
                DaAcc = New OleDbDataAdapter(strsql, con1)
                DaAcc.SelectCommand.Parameters.AddWithValue("@Pcode", TextPCode.Text.Trim)
                DaAcc.Fill(Ds)
            Else
                Da = New SqlDataAdapter(strsql, con)
                Da.SelectCommand.Parameters.AddWithValue("@Pcode", TextPCode.Text.Trim)
                Da.Fill(Ds)
            End If
            ' Any matching row blocks the insert; the code is trimmed both for this lookup and for
            ' the insert, so " A1 " is tested and stored as "A1".
            If Ds.Tables(0).Rows.Count > 0 Then

                XtraMessageBox.Show(ulf, "<size=10>Duplicate Piece Code</size>", "<size=9>Error</size>")
                TextPCode.Select()
                Exit Sub
            Else
                strsql = "INSERT into tblPiece (Pcode, Pname, Prate) VALUES(@Pcode, @Pname, @Prate) "
            End If
        Else
            'Update Piece Name and Rate for the existing piece code --pId
            strsql = "Update tblPiece set Prate=@Prate, Pname =@Pname where Pcode =@Pcode"
        End If
        '''''''''''''''''''''''''''''''''''''''''
        If servername = "Access" Then
            If con1.State = ConnectionState.Open Then
            Else
                con1.Open()
            End If
            Dim cmd As New OleDbCommand(strsql, con1)
            ' OleDb binds parameters by position, not by name, so the AddWithValue order must
            ' follow the placeholder order in strsql: Pcode, Pname, Prate for INSERT and Prate,
            ' Pname, Pcode for UPDATE.
            If pId.Length = 0 Then
                cmd.Parameters.AddWithValue("@Pcode", TextPCode.Text.Trim)
                cmd.Parameters.AddWithValue("@Pname", TextPDes.Text.Trim)
                cmd.Parameters.AddWithValue("@Prate", TextPRate.Text.Trim)
            Else
                cmd.Parameters.AddWithValue("@Prate", TextPRate.Text.Trim)
                cmd.Parameters.AddWithValue("@Pname", TextPDes.Text.Trim)
                ' The update keys on the pId loaded at startup, not on the locked code text box.
                cmd.Parameters.AddWithValue("@Pcode", pId)
            End If
            Try
                cmd.ExecuteNonQuery()
            Finally
                ' State is tested as a number: any ConnectionState other than Closed converts to
                ' True, so the connection is closed after the command, whether it succeeded or
                ' threw.
                If con1.State Then
                    con1.Close()
                Else
                End If
            End Try
        Else
            If con.State = ConnectionState.Open Then
            Else
                con.Open()
            End If
            ' SqlClient matches parameters by name, so here the order only mirrors the OleDb
            ' branch.
            Dim cmd As New SqlCommand(strsql, con)
            If pId.Length = 0 Then
                cmd.Parameters.AddWithValue("@Pcode", TextPCode.Text.Trim)
                cmd.Parameters.AddWithValue("@Pname", TextPDes.Text.Trim)
                cmd.Parameters.AddWithValue("@Prate", TextPRate.Text.Trim)
            Else
                cmd.Parameters.AddWithValue("@Prate", TextPRate.Text.Trim)
                cmd.Parameters.AddWithValue("@Pname", TextPDes.Text.Trim)
                cmd.Parameters.AddWithValue("@Pcode", pId)
            End If
            Try
                cmd.ExecuteNonQuery()
            Finally
                If con.State Then
                    con.Close()
                Else
                End If
            End Try
        End If

        ' Reached only after the write succeeds, since an exception from ExecuteNonQuery leaves
        ' the handler before this call.
        loadDevice()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form without writing anything.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        'Close the form
        Me.Close()
    End Sub

End Class
