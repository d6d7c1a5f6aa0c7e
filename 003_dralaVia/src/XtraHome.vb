' When the home dashboard loads, it sizes itself to fill its parent and then runs one COUNT query
' per figure. Each query goes either to Access through OleDb on con1 or to SQL Server on con,
' depending on servername, and the result is written into a label: total employees, then today's
' time-register rows for each status and for late arrivals. The employee and status counts are
' also copied from the labels into a one-row DataTable. The tile click handlers switch the master
' form's navigation bar to fixed item positions.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class XtraHome
    Private Sub XtraHome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This relies on Parent being set before Load fires; if the control has no parent,
        ' Me.Parent is Nothing and this line throws.
        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height

        ' The six columns match, in order, the label values added at the end of the method, so
        ' every cell holds the count as text; the late-arrival count is shown on screen but has no
        ' column here.
        Dim dParamTable As New System.Data.DataTable
        dParamTable.Columns.Add("Emp")
        dParamTable.Columns.Add("Present")
        dParamTable.Columns.Add("Absent")
        dParamTable.Columns.Add("WO")
        dParamTable.Columns.Add("Hld")
        dParamTable.Columns.Add("Leave")

        Dim dadpt As OleDbDataAdapter
        Dim sadpt As SqlDataAdapter
        Dim ds As DataSet
        ' A new DataSet is created before every query because Fill on the same DataSet would add
        ' rows to the existing Tables(0), and Rows(0) would then still return the first query's
        ' count.
        ds = New DataSet
        Dim str As String

        str = "select COUNT(PAYCODE) from TblEmployee"
        ' Only the exact string "Access" selects the OleDb path; any other value uses the
        ' SqlClient connection.
        If servername = "Access" Then
            dadpt = New OleDbDataAdapter(str, con1)
            dadpt.Fill(ds)
        Else
            sadpt = New SqlDataAdapter(str, con)
            sadpt.Fill(ds)
        End If
        ' A COUNT query returns a single row even when no rows match, so Rows(0).Item(0) always
        ' exists and shows "0" when nothing matches.
        LabelControlEmp.Text = ds.Tables(0).Rows(0).Item(0).ToString.Trim

        ds = New DataSet

        If servername = "Access" Then
            ' Access formats DateOFFICE to text before comparing, so a row at any time of the
            ' current local day matches; the SQL Server branch compares the column itself against
            ' that midnight literal, so only rows stored exactly at 00:00:00 match.
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE FORMAT(DateOFFICE,'yyyy-MM-dd 00:00:00')='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS='P'"
            dadpt = New OleDbDataAdapter(str, con1)
            dadpt.Fill(ds)
        Else
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE DateOFFICE='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS='P'"
            sadpt = New SqlDataAdapter(str, con)
            sadpt.Fill(ds)
        End If
        LabelControlPresent.Text = ds.Tables(0).Rows(0).Item(0).ToString.Trim

        ds = New DataSet

        If servername = "Access" Then
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE FORMAT(DateOFFICE,'yyyy-MM-dd 00:00:00')='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS='A'"
            dadpt = New OleDbDataAdapter(str, con1)
            dadpt.Fill(ds)
        Else
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE DateOFFICE='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS='A'"
            sadpt = New SqlDataAdapter(str, con)
            sadpt.Fill(ds)
        End If
        LabelControlAbsent.Text = ds.Tables(0).Rows(0).Item(0).ToString.Trim

        ds = New DataSet
        If servername = "Access" Then
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE FORMAT(DateOFFICE,'yyyy-MM-dd 00:00:00')='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS='WO'"
            dadpt = New OleDbDataAdapter(str, con1)
            dadpt.Fill(ds)
        Else
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE DateOFFICE='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS='WO'"
            sadpt = New SqlDataAdapter(str, con)
            sadpt.Fill(ds)
        End If
        LabelControlWO.Text = ds.Tables(0).Rows(0).Item(0).ToString.Trim

        ds = New DataSet
        If servername = "Access" Then
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE FORMAT(DateOFFICE,'yyyy-MM-dd 00:00:00')='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS='HLD'"
            dadpt = New OleDbDataAdapter(str, con1)
            dadpt.Fill(ds)
        Else
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE DateOFFICE='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS='HLD'"
            sadpt = New SqlDataAdapter(str, con)
            sadpt.Fill(ds)
        End If
        LabelControlHld.Text = ds.Tables(0).Rows(0).Item(0).ToString.Trim

        ds = New DataSet
        If servername = "Access" Then
            ' Leave covers every status other than the four listed, including any unrecognised
            ' code; rows whose STATUS is NULL are excluded, because NOT IN evaluates to unknown
            ' for NULL.
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE FORMAT(DateOFFICE,'yyyy-MM-dd 00:00:00')='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS not in ('HLD','WO','P','A')"
            dadpt = New OleDbDataAdapter(str, con1)
            dadpt.Fill(ds)
        Else
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE DateOFFICE='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and STATUS not in ('HLD','WO','P','A')"
            sadpt = New SqlDataAdapter(str, con)
            sadpt.Fill(ds)
        End If
        LabelControlLeave.Text = ds.Tables(0).Rows(0).Item(0).ToString.Trim

        ds = New DataSet
        If servername = "Access" Then
            ' Late arrivals are counted from LATEARRIVAL alone, whatever the STATUS, so a late row
            ' is also counted under its status above.
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE FORMAT(DateOFFICE,'yyyy-MM-dd 00:00:00')='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and LATEARRIVAL > 0"
            dadpt = New OleDbDataAdapter(str, con1)
            dadpt.Fill(ds)
        Else
            str = "select COUNT(PAYCODE) from tblTimeRegister WHERE DateOFFICE='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and LATEARRIVAL > 0"
            sadpt = New SqlDataAdapter(str, con)
            sadpt.Fill(ds)
        End If
        LabelControlLate.Text = ds.Tables(0).Rows(0).Item(0).ToString.Trim

        ' The values are read back from the label texts set above, so this row reflects exactly
        ' what the screen shows.
        dParamTable.Rows.Add(LabelControlEmp.Text, LabelControlPresent.Text, LabelControlAbsent.Text, LabelControlWO.Text, LabelControlHld.Text, LabelControlLeave.Text)

        Dim dParamSet As New System.Data.DataSet
        dParamSet.Tables.Add(dParamTable)
        TileItem9.Text = "800"
    End Sub

    ''' <summary>
    ''' Each tile handler selects a navigation item by its zero-based position in
    ''' XtraMaster.OfficeNavigationBar1, so reordering that bar's items changes where the tiles
    ''' lead. TileItem7 and TileItem8 both go to position 1.
    ''' </summary>
    Private Sub TileItem9_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem9.ItemClick
        XtraMaster.OfficeNavigationBar1.SelectedItem = XtraMaster.OfficeNavigationBar1.Items(5)
    End Sub

    Private Sub TileItem12_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem12.ItemClick
        XtraMaster.OfficeNavigationBar1.SelectedItem = XtraMaster.OfficeNavigationBar1.Items(2)
    End Sub

    Private Sub TileItem11_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem11.ItemClick
        XtraMaster.OfficeNavigationBar1.SelectedItem = XtraMaster.OfficeNavigationBar1.Items(3)
    End Sub

    Private Sub TileItem7_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem7.ItemClick
        XtraMaster.OfficeNavigationBar1.SelectedItem = XtraMaster.OfficeNavigationBar1.Items(1)
    End Sub

    Private Sub TileItem8_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem8.ItemClick
        XtraMaster.OfficeNavigationBar1.SelectedItem = XtraMaster.OfficeNavigationBar1.Items(1)
    End Sub

    Private Sub TileItem10_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem10.ItemClick
        XtraMaster.OfficeNavigationBar1.SelectedItem = XtraMaster.OfficeNavigationBar1.Items(8)
    End Sub

End Class
