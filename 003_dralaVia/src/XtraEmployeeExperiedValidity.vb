' Shows the employees whose validity ends today, loaded from Access through OleDb or from SQL
' Server depending on the global servername. The form closes right away when no such employee
' exists. Grid cells are relabelled at display time: finger codes become readable names, user
' names are looked up per row, and the device type is derived from which template column is empty.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class XtraEmployeeExperiedValidity

    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Public Sub New()


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetGridFont(GridView2, New Font("Tahoma", 10))
        ' The look and feel is bound to this form, so the skin set next applies only here.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        ' These are static settings, so they affect every XtraMessageBox the process shows after
        ' this form is built.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub

    Private Sub XtraEmployeeExperiedValidity_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LabelControl1.Text = "User's validity expiring today " & Now.ToString("dd MMMM yyyy")
        Dim str As String
        Dim ds_pcard As New DataTable("TBLEmployee")
        If servername = "Access" Then
            ' Access formats the stored date and compares it as text with today at midnight, so
            ' only end dates stored exactly at 00:00:00 today match.
            str = "select * from TBLEmployee where Format(ValidityEndDate,'yyyy-MM-dd HH:mm:ss')='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' order by PRESENTCARDNO"
            Dim ad As New OleDb.OleDbDataAdapter(str, con1)
            ad.Fill(ds_pcard)
        Else
            ' SQL Server converts the literal to a date, so again only a midnight value for today
            ' matches.
            str = "select * from TBLEmployee where ValidityEndDate='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' order by PRESENTCARDNO"
            Dim ad As New SqlClient.SqlDataAdapter(str, con)
            ad.Fill(ds_pcard)
        End If
        ' Close does not leave this handler, so the empty table is still bound below.
        If ds_pcard.Rows.Count = 0 Then
            Me.Close()
        End If
        GridControl2.DataSource = ds_pcard
        Me.GridView2.ClearSelection()
    End Sub

    ''' <summary>
    ''' The second Try block runs even when the first one fails, so one bad cell cannot stop the
    ''' other columns from being formatted.
    ''' </summary>
    Private Sub GridView2_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView2.CustomColumnDisplayText
        Try
            Dim sellIndex As System.Data.DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = TryCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
            If e.Column.FieldName = "FingerNumber" Then
                ' The trimmed text is converted to a number for each comparison: 0 to 9 show as
                ' FP-1 to FP-10 (3 gives "FP-4"), and any other unmatched code keeps its default
                ' text. A blank or non-numeric value throws, the empty Catch swallows it, and the
                ' cell is left unchanged.
                If ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) >= 0) And ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) < 10) Then
                    e.DisplayText = "FP-" & ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) + 1)
                ElseIf ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) = 12) Or ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) = 50) Then
                    e.DisplayText = "FACE"
                ElseIf ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) = 11) Then
                    e.DisplayText = "CARD"
                ElseIf ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString().Trim()) = 10) Then
                    e.DisplayText = "PASSWORD"
                End If



            End If
        Catch ex As Exception

        End Try
        Try
            Dim ds As DataSet

            Dim str1 As String
            Dim sellIndex As System.Data.DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = TryCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
            If e.Column.FieldName = "UserName" Then
                ' The employee name comes from TblEmployee where PRESENTCARDNO equals this row's
                ' EnrollNumber, with one query for each cell drawn; the cell is blank when nothing
                ' matches.
                Dim enrollNumber As String = (view.GetListSourceRowCellValue(e.ListSourceRowIndex, "EnrollNumber")).ToString().Trim()
                str1 = "SELECT EMPNAME from TblEmployee where PRESENTCARDNO = @PRESENTCARDNO"

                ds = New DataSet
                If servername = "Access" Then
                    Dim adap1 As OleDbDataAdapter
                    adap1 = New OleDbDataAdapter(str1, con1)
                    ' OleDb binds parameters by position, so the single placeholder receives this
                    ' value.
                    adap1.SelectCommand.Parameters.AddWithValue("@PRESENTCARDNO", enrollNumber)
                    adap1.Fill(ds)
                Else
                    Dim adap As SqlDataAdapter
                    adap = New SqlDataAdapter(str1, con)
                    adap.SelectCommand.Parameters.AddWithValue("@PRESENTCARDNO", enrollNumber)
                    adap.Fill(ds)
                End If
                If ds.Tables(0).Rows.Count > 0 Then
                    e.DisplayText = ds.Tables(0).Rows(0).Item(0).ToString
                Else
                    e.DisplayText = ""
                End If
            End If

            ' This column is matched by caption rather than field name. An empty Template gives
            ' "Bio"; otherwise an empty Template_Tw gives "ZK", and when both are filled the
            ' default text stays.
            If e.Column.Caption = "Device Type" Then
                If ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "Template").ToString().Trim()) = "") Then
                    e.DisplayText = "Bio"
                ElseIf ((view.GetListSourceRowCellValue(e.ListSourceRowIndex, "Template_Tw").ToString().Trim()) = "") Then
                    e.DisplayText = "ZK"
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
