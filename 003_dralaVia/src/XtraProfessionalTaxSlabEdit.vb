' Adds or edits one professional tax slab (lower limit, upper limit, tax amount, branch code) in
' the PROFESSIONALTAX table. It works against Access through OleDb on con1 or SQL Server on con,
' chosen by servername. On load, GetDefault fills the branch list and then either works out the
' next ID for a new row or loads the existing row into the editors. Save inserts or updates
' depending on whether XtraProfessionalTaxSlab.PTax_ID_NO is empty, so that shared value must be
' set before the form opens.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class XtraProfessionalTaxSlabEdit
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Next ID worked out by GetDefault when PTax_ID_NO is empty, and used only by the insert.
    ''' </summary>
    Private ID_NO As Integer

    ''' <summary>
    ''' The text in the editors is sent unconverted as parameters. If the command fails, the
    ''' connection is closed, the error is shown and the form stays open so the user can retry.
    ''' </summary>
    Private Sub SimpleButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSave.Click
        Me.Cursor = Cursors.WaitCursor
        Dim lowerlimit As String = TextEditLowerLimit.Text.Trim
        Dim upperlimit As String = TextEditUpperLimit.Text.Trim
        Dim taxamount As String = TextEditTaxAmt.Text.Trim
        Dim comcode As String = GridLookUpEditBranch.EditValue
        Dim cmd As New SqlCommand
        Dim oDbCmd As New OleDbCommand
        Dim sSql As String
        Dim isNew As Boolean = (XtraProfessionalTaxSlab.PTax_ID_NO = "")
        Dim idValue As String
        If isNew Then
            idValue = ID_NO.ToString()
            sSql = "insert into PROFESSIONALTAX (ID_NO,LOWERLIMIT,UPPERLIMIT,TAXAMOUNT,BRANCHCODE) values (@ID_NO,@LOWERLIMIT,@UPPERLIMIT,@TAXAMOUNT,@BRANCHCODE)"
        Else
            idValue = XtraProfessionalTaxSlab.PTax_ID_NO
            sSql = "UPDATE PROFESSIONALTAX SET LOWERLIMIT=@LOWERLIMIT, UPPERLIMIT=@UPPERLIMIT, TAXAMOUNT=@TAXAMOUNT , BRANCHCODE=@BRANCHCODE where ID_NO=@ID_NO"
        End If
        If servername = "Access" Then
            Try
                If con1.State = ConnectionState.Open Then
                Else
                    con1.Open()
                End If

                oDbCmd = New OleDbCommand(sSql, con1)
                'OleDb parameters are positional, so they are added in the order of the statement
                If isNew Then oDbCmd.Parameters.AddWithValue("@ID_NO", idValue)
                oDbCmd.Parameters.AddWithValue("@LOWERLIMIT", lowerlimit)
                oDbCmd.Parameters.AddWithValue("@UPPERLIMIT", upperlimit)
                oDbCmd.Parameters.AddWithValue("@TAXAMOUNT", taxamount)
                ' EditValue is Nothing when no branch is picked, so an empty branch code is stored
                ' instead.
                oDbCmd.Parameters.AddWithValue("@BRANCHCODE", If(comcode, ""))
                If Not isNew Then oDbCmd.Parameters.AddWithValue("@ID_NO", idValue)
                oDbCmd.ExecuteNonQuery()
                If Not con1.State = 0 Then con1.Close()
            Catch ex As Exception
                If Not con1.State = 0 Then con1.Close()
                Me.Cursor = Cursors.Default
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=10>dralaVia</size>")
                Exit Sub
            End Try
        Else
            Try
                If con.State = ConnectionState.Open Then
                Else
                    con.Open()
                End If
                cmd = New SqlCommand(sSql, con)
                ' SqlClient binds by name, so one parameter order serves both the insert and the
                ' update.
                cmd.Parameters.AddWithValue("@ID_NO", idValue)
                cmd.Parameters.AddWithValue("@LOWERLIMIT", lowerlimit)
                cmd.Parameters.AddWithValue("@UPPERLIMIT", upperlimit)
                cmd.Parameters.AddWithValue("@TAXAMOUNT", taxamount)
                cmd.Parameters.AddWithValue("@BRANCHCODE", If(comcode, ""))
                cmd.ExecuteNonQuery()
                If Not con.State = 0 Then con.Close()
            Catch ex As Exception
                If Not con.State = 0 Then con.Close()
                Me.Cursor = Cursors.Default
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=10>dralaVia</size>")
                Exit Sub
            End Try
        End If
        Me.Cursor = Cursors.Default
        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=10>dralaVia</size>")
        ' The form closes only after a successful save, because both failure paths exit earlier.
        Me.Close()
    End Sub
    Private Sub XtraProfessionalTaxSlabEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The skinned look and feel is passed to every message box here. AllowHtmlText lets the
        ' size tags in their text take effect.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        GetDefault()
    End Sub
    Private Sub GetDefault()
        ' The data source is bound first so that a BRANCHCODE assigned later can be matched to a
        ' list entry.
        GridLookUpEditBranch.Properties.DataSource = LocationNonAdmin
        If XtraProfessionalTaxSlab.PTax_ID_NO = "" Then
            TextEditLowerLimit.Text = "0"
            TextEditUpperLimit.Text = "0"
            TextEditTaxAmt.Text = "0"
            ' Sorting by descending ID puts the largest ID in row 0, so the next ID is that value
            ' plus one. For example, a top ID of 7 gives 8, and an empty table gives 1.
            Dim sSql As String = "Select * from PROFESSIONALTAX order by id_no desc"
            Dim da As SqlDataAdapter
            Dim oDaDpt As OleDbDataAdapter
            Dim ds As New DataSet
            If servername = "Access" Then
                oDaDpt = New OleDbDataAdapter(sSql, con1)
                oDaDpt.Fill(ds)
            Else
                da = New SqlDataAdapter(sSql, con)
                da.Fill(ds)
            End If
            If ds.Tables(0).Rows.Count = 0 Then
                ID_NO = 1
            Else
                ID_NO = ds.Tables(0).Rows(0)("ID_NO") + 1
            End If
        Else
            Dim da As SqlDataAdapter
            Dim oDaDpt As OleDbDataAdapter
            Dim ds As New DataSet
            ' Loads the single slab chosen in the list form. If no row matches, the editors keep
            ' whatever values they already hold.
            Dim sSql As String = "select * from PROFESSIONALTAX where ID_NO = " & XtraProfessionalTaxSlab.PTax_ID_NO
            If servername = "Access" Then
                oDaDpt = New OleDbDataAdapter(sSql, con1)
                oDaDpt.Fill(ds)
            Else
                da = New SqlDataAdapter(sSql, con)
                da.Fill(ds)
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                TextEditLowerLimit.Text = ds.Tables(0).Rows(0)("LOWERLIMIT").ToString.Trim
                TextEditUpperLimit.Text = ds.Tables(0).Rows(0)("UPPERLIMIT").ToString.Trim
                TextEditTaxAmt.Text = ds.Tables(0).Rows(0)("TAXAMOUNT").ToString.Trim
                ' The code is set as a string so the lookup selects the branch whose key equals
                ' it.
                GridLookUpEditBranch.EditValue = ds.Tables(0).Rows(0)("BRANCHCODE").ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closes without saving, so nothing is written to either database.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
