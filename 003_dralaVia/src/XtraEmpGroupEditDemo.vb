' Edits an employee group: the constructor takes a group id, which is shown in TextEdit1 on load,
' and for SQL Server it loads shift rows from tblShiftMaster into a grid. Clicking SimpleButton1
' inserts that id and the name in TextEdit2 into EmployeeGroup. It uses Common.ExecSql when
' Common.servername is "Access" and this control's own SqlConnection otherwise. The popup editor
' and the grid mirror each other: selecting grid rows writes a comma-separated SHIFT list into the
' editor, and opening the popup re-selects the rows named in that list.
Imports System.Management
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.SqlClient

Public Class XtraEmpGroupEditDemo
    Inherits DevExpress.XtraEditors.XtraUserControl
    Dim servername As String
    Dim con As SqlClient.SqlConnection
    Dim con1 As OleDb.OleDbConnection
    Dim ConnectionString As String
    Dim adap1 As SqlClient.SqlDataAdapter
    Dim adap As SqlClient.SqlDataAdapter
    Dim ds As DataSet
    Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Set from the constructor argument before InitializeComponent and copied into TextEdit1 when
    ''' the control loads.
    ''' </summary>
    Dim GrpId As String = ""
    Public Sub New(ByVal a As String)
        MyBase.New()
        GrpId = a
        InitializeComponent()
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        ' FileMode.Open throws if db.txt is missing from the working directory, so construction
        ' fails. Each line read overwrites servername, so only the first comma field of the last
        ' line is kept.
        Dim sr As New FileStream("db.txt", FileMode.Open, FileAccess.Read)
        Dim reader As New StreamReader(sr)
        Dim data_Renamed As String
        Dim arData() As String
        Do While reader.Peek <> -1
            data_Renamed = reader.ReadLine
            arData = data_Renamed.Split(",")
            servername = arData(0)
        Loop
        reader.Close()
        sr.Close()

        ' con is created only in this branch. With Access, Save goes through Common's connection.
        If Common.servername = "Access" Then
        Else
            con = New SqlClient.SqlConnection(Common.ConnectionString)

            ' The adapter gets the shared connection string before Fill, so the shift grid reads
            ' the same database the insert writes to. The Access branch leaves tblShiftMaster
            ' unfilled.
            Me.TblShiftMasterTableAdapter.Connection.ConnectionString = Common.ConnectionString
            Me.TblShiftMasterTableAdapter.Fill(Me.CYNOTRADataSet.tblShiftMaster)
        End If
    End Sub

    Private Sub XtraEmpGroupEditDemo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        TextEdit1.Text = GrpId
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If Common.servername = "Access" Then
            Common.ExecSql("insert into EmployeeGroup (GroupId, GroupName) values(@p0, @p1)", TextEdit1.Text, TextEdit2.Text)
            Exit Sub
        End If
        ' The connection is opened for each click and closed in Finally, so a failed insert still
        ' releases it.
        con.Open()
        Try
            cmd = New SqlCommand("insert into EmployeeGroup (GroupId, GroupName) values(@GroupId, @GroupName)", con)
            cmd.Parameters.AddWithValue("@GroupId", TextEdit1.Text)
            cmd.Parameters.AddWithValue("@GroupName", TextEdit2.Text)
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub PopupContainerEdit1_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEdit1.QueryPopUp
        Dim selectedValues = PopupContainerEdit1.EditValue
        If selectedValues Is Nothing Then
            GridView1.ClearSelection()
            Return
        End If

        ' Each entry is trimmed, so text such as "A, B" written by SelectionChanged is looked up
        ' as "A" and "B".
        Dim values() As String = selectedValues.ToString().Split(",")
        For Each value As String In values
            Dim rowHandle As Integer = GridView1.LocateByValue("SHIFT", value.Trim())
            GridView1.SelectRow(rowHandle)
        Next
    End Sub

    Private Sub PopupContainerEdit1_QueryResultValue(sender As Object, e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEdit1.QueryResultValue
        ' Do nothing
    End Sub

    Private Sub GridView1_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged
        ' Set selected values to the popup editor
        Dim selectedRows As Integer() = GridView1.GetSelectedRows()
        Dim selectedValues As System.Text.StringBuilder = New System.Text.StringBuilder()

        For Each rowHandle As Integer In selectedRows
            Dim dataRecord As DataRowView = CType(GridView1.GetRow(rowHandle), DataRowView)

            ' A separator goes before every value except the first, so shifts DAY and NIGHT give
            ' "DAY, NIGHT".
            If selectedValues.ToString().Length > 0 Then
                selectedValues.Append(", ")
            End If

            selectedValues.Append(dataRecord("SHIFT"))
        Next

        PopupContainerEdit1.Text = selectedValues.ToString()
    End Sub
End Class
