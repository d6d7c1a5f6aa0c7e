' A grid form lists the employees whose time-register row for today has WO_VALUE above zero. It
' does this only when Common.dashBoardClick is "WO". On load it builds an optional branch and
' company filter for users whose type is not "A". It then queries Access through Common.con1 or
' SQL Server through Common.con, depending on Common.servername. The result is copied into a
' three-column table that is bound to GridControl1.
Imports System
Imports System.Drawing
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class XtraDashBoardClickGrid
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim adap As SqlDataAdapter
    Dim adapA As OleDbDataAdapter

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The skin is set on this form's own look-and-feel object. Passing ulf to
        ' XtraMessageBox.Show makes the "no data" box use the same skin.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        Call Common.SetGridFont(GridView1, New Font("Tahoma", 10))
    End Sub
    Private Sub XtraDashBoardClickGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any other dashBoardClick value leaves the grid empty.
        If Common.dashBoardClick = "WO" Then
            laodWOList()
        End If

    End Sub

    ''' <summary>
    ''' Runs the query for today's date. It binds trimmed PAYCODE, PRESENTCARDNO and EMPNAME values
    ''' to the grid, or shows a message when no rows come back.
    ''' </summary>
    Private Sub laodWOList()
        GridControl1.DataSource = Nothing
        Dim dtList As New DataTable
        dtList.Columns.Add("Paycode")
        dtList.Columns.Add("Present Card No")
        dtList.Columns.Add("Employee Name")
        Dim strdept As String = ""
        Dim paramNames As New List(Of String)()
        Dim paramValues As New List(Of String)()
        ' Users of type "A" get no branch, company or ACTIVE filter, so strdept stays empty for
        ' them.
        If Common.USERTYPE <> "A" Then
            ' Splitting an empty Auth_Branch gives one empty string, so the IN list would then
            ' match only an empty branch code.
            Dim ArrListbr As String() = Common.Auth_Branch.Split(",")
            Dim Branch As New List(Of String)()
            For i As Integer = 0 To ArrListbr.Length - 1
                Branch.Add(ArrListbr(i).Trim)
            Next
            Dim ArrListcm As String() = Common.auth_comp.Split(",")
            Dim Comp As New List(Of String)()
            For i As Integer = 0 To ArrListcm.Length - 1
                Comp.Add(ArrListcm(i).Trim)
            Next
            ' paramNames and paramValues stay parallel, with branches first and then companies.
            ' For example, Auth_Branch "01, 02" gives @br0="01" and @br1="02".
            Dim brNames As New List(Of String)()
            For i As Integer = 0 To Branch.Count - 1
                brNames.Add("@br" & i)
                paramNames.Add("@br" & i)
                paramValues.Add(Branch(i))
            Next
            Dim cmNames As New List(Of String)()
            For i As Integer = 0 To Comp.Count - 1
                cmNames.Add("@cm" & i)
                paramNames.Add("@cm" & i)
                paramValues.Add(Comp(i))
            Next
            ' strdept is always empty at this point, so the first branch is the one taken.
            If strdept = "" Then
                strdept = "and TBLEmployee.BRANCHCODE IN (" & String.Join(", ", brNames.ToArray()) & ") " & _
                           " and TBLEmployee.COMPANYCODE IN (" & String.Join(", ", cmNames.ToArray()) & ") and " & _
                           " TBLEmployee.ACTIVE='Y'"
            Else
                strdept = strdept + " and TBLEmployee.BRANCHCODE IN (" & String.Join(", ", brNames.ToArray()) & ") " & _
                           " and TBLEmployee.COMPANYCODE IN (" & String.Join(", ", cmNames.ToArray()) & ") and " & _
                           " TBLEmployee.ACTIVE='Y'"
            End If
        End If
        Application.DoEvents()

        Dim SSQL As String

        Dim objClsCommon As New Common
        Dim ds As DataSet = New DataSet
        Dim ds2 As DataSet = New DataSet
        If Common.servername = "Access" Then
            ' Access formats DateOFFICE as text to compare it with today at midnight. The SQL
            ' Server query compares DateOFFICE directly.
            SSQL = "select TblEmployee.PAYCODE, TblEmployee.PRESENTCARDNO, TblEmployee.EMPNAME from tblTimeRegister, TblEmployee WHERE FORMAT(DateOFFICE,'yyyy-MM-dd 00:00:00')='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and WO_VALUE>0 and tblTimeRegister.PAYCODE=TblEmployee.PAYCODE " & strdept
            adapA = New OleDbDataAdapter(SSQL, Common.con1)
            ' OleDb binds these parameters by position, not by name. The adding order must
            ' therefore match the order of the placeholders in SSQL.
            For j As Integer = 0 To paramNames.Count - 1
                adapA.SelectCommand.Parameters.AddWithValue(paramNames(j), paramValues(j))
            Next
            adapA.Fill(ds)
        Else
            SSQL = "select TblEmployee.PAYCODE, TblEmployee.PRESENTCARDNO, TblEmployee.EMPNAME from tblTimeRegister, TblEmployee WHERE DateOFFICE='" & Now.ToString("yyyy-MM-dd 00:00:00") & "' and WO_VALUE>0 and tblTimeRegister.PAYCODE=TblEmployee.PAYCODE " & strdept
            adap = New SqlDataAdapter(SSQL, Common.con)
            For j As Integer = 0 To paramNames.Count - 1
                adap.SelectCommand.Parameters.AddWithValue(paramNames(j), paramValues(j))
            Next
            adap.Fill(ds)
        End If


        ' With no rows the method returns before binding, so the grid keeps the Nothing it was
        ' given at the start.
        If ds.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                dtList.Rows.Add(ds.Tables(0).Rows(i).Item("PAYCODE").ToString.Trim, _
                                ds.Tables(0).Rows(i).Item("PRESENTCARDNO").ToString.Trim, _
                                ds.Tables(0).Rows(i).Item("EMPNAME").ToString.Trim)
            Next
            Dim dsPrint As New DataSet
            dsPrint.Tables.Add(dtList)
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.</size>", "<size=9>dralaVia</size>")
            Return
        End If
        GridControl1.DataSource = dtList
        ' Index 2 is "Employee Name", by the order in which the columns were added.
        GridView1.Columns(2).Width = 125
    End Sub

End Class
