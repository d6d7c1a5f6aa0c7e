' Prepares the fingerprint data management form and formats its grids. On load it applies the skin
' and fills the department grid from either OLE DB or SQL Server, depending on servername. It then
' binds the machine and location grids, initialises the SBXPC library and loads enroll data from
' the application folder. The display-text handlers rewrite cell text without changing the bound
' data: enroll rows get slot labels and employee names looked up by enroll number, and device rows
' get short type names.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports System.Resources
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports System.IO

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Varaible Class"
    Private Sub XtraFringerDataMgmt_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' The value "Access" selects the tblDepartment1 table and its own adapter. Any other value
        ' uses tblDepartment, so the grid binds to whichever table was filled.
        If servername = "Access" Then
            Me.TblDepartment1TableAdapter1.Fill(Me.CYNOTRADataSet.tblDepartment1)
            Me.GridControlDept.DataSource = Me.CYNOTRADataSet.tblDepartment1
        Else
            ' The connection string is assigned before Fill so the adapter queries through the
            ' shared ConnectionString.
            Me.TblDepartmentTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblDepartmentTableAdapter.Fill(Me.CYNOTRADataSet.tblDepartment)
            Me.GridControlDept.DataSource = Me.CYNOTRADataSet.tblDepartment
        End If
        LoadFPGrid()
        Me.GridControl1.DataSource = MachineNonAdmin
        Me.GridControlBranch.DataSource = LocationNonAdmin

        SetGridFont(Me.GridViewBranch, New Font("Tahoma", 10))
        SetGridFont(Me.GridViewDept, New Font("Tahoma", 10))

        ' Both popup editors start with empty text before setDefault runs.
        Me.PopupContainerEditDept.EditValue = ""
        Me.PopupContainerEditLocation.EditValue = ""

        setDefault()

        ' DotNET is called before the transceive callback is disabled, and both happen before the
        ' Try block.
        sbxpc.SBXPCDLL.DotNET()
        sbxpc.SBXPCDLL._DisableTranseiveCallback()
        ' Any exception here is swallowed. If EnrollData fails, dsEnrolls keeps whatever value it
        ' already had.
        Try
            Dim defaultLangid As Short = mdlPublic.GetSystemDefaultLangID
            gGetState = False
            mMachineNumber = frmMain.gMachineNumber
            mConvKind = 0

            Dim path As String = Application.ExecutablePath
            ' EnrollData receives the folder that holds the executable, not the executable's own
            ' path.
            path = System.IO.Path.GetDirectoryName(path)
            EnrollData.DataModule = New EnrollData(path)
            dsEnrolls = EnrollData.DataModule.GetEnrollDatas


        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Doors with serial number"
    ''' <summary>
    ''' Only the prefix is tested. For example "TW4DC..." gives 4 and "TW2DC..." gives 2, while any
    ''' other text, including an empty string, gives 1.
    ''' </summary>
    Private Function GetDoorCountFromSerial(SerialNumber As String) As Integer
        If SerialNumber.StartsWith("TW4DC") Then
            Return 4
        ElseIf SerialNumber.StartsWith("TW2DC") Then
            Return 2
        Else
            Return 1
        End If
    End Function
#End Region
    Private Sub GridView2_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView2.CustomColumnDisplayText
        Try

            Dim row As DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)
            Dim View As ColumnView = TryCast(sender, ColumnView)


            If e.Column.FieldName = "FingerNumber" Then


                ' These comparisons convert the trimmed string to a number at run time. Slots 0 to
                ' 9 display as FP-1 to FP-10, so "3" shows "FP-4". Non-numeric text throws, the
                ' Catch swallows it, and the grid's own text stays.
                If View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim >= 0 And View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim < 10 Then

                    e.DisplayText = "FP-" & (View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim + 1).ToString

                ElseIf View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 12 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 50 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 22 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 20 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 30 Then
                    ' Only the first matching branch applies. Because of that order, 20 shows FACE
                    ' here, 10 reaches PASSWORD, 15 shows PASSWORD, and Palm is shown only for 13,
                    ' 14 and 16.
                    e.DisplayText = "FACE"
                ElseIf View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 11 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 21 Then
                    e.DisplayText = "CARD"

                ElseIf View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 15 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 10 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 20 Then

                    e.DisplayText = "PASSWORD"
                ElseIf View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 99 Then
                    e.DisplayText = "Iris"


                ElseIf View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 13 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 14 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 15 Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 16 Then
                    e.DisplayText = "Palm"


                End If

                ' This check runs after the chain and overrides it: an ATF686n row with slot 20
                ' shows PASSWORD instead of FACE.
                If View.GetListSourceRowCellValue(e.ListSourceRowIndex, "DeviceType").ToString.Trim = "ATF686n" And View.GetListSourceRowCellValue(e.ListSourceRowIndex, "FingerNumber").ToString.Trim = 20 Then
                    e.DisplayText = "PASSWORD"
                End If



            End If

        Catch ex As Exception

        End Try
        ' This second Try is separate, so a failure while labelling slots cannot stop the name
        ' lookup.
        Try
            Dim row As DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)
            Dim View As ColumnView = TryCast(sender, ColumnView)
            If e.Column.FieldName = "UserName" Then

                ' The query runs once for each UserName cell the grid draws. It matches
                ' PRESENTCARDNO to the row's enroll number.
                Dim strsql As String = "SELECT EMPNAME from TblEmployee where PRESENTCARDNO = @PRESENTCARDNO"
                Dim enrollNumber As String = View.GetListSourceRowCellValue(e.ListSourceRowIndex, "EnrollNumber").ToString.Trim
                Dim mdataset As New DataSet
                If servername = "Access" Then
                    ' On Access the OLE DB connection con1 is used. OLE DB binds parameters by
                    ' position, so the single parameter still lines up.
                    Dim adausers As New OleDbDataAdapter(strsql, con1)
                    adausers.SelectCommand.Parameters.AddWithValue("@PRESENTCARDNO", enrollNumber)
                    adausers.Fill(mdataset)
                Else
                    Dim adausers As New SqlDataAdapter(strsql, con)
                    adausers.SelectCommand.Parameters.AddWithValue("@PRESENTCARDNO", enrollNumber)
                    adausers.Fill(mdataset)
                End If


                ' Only the first matching row's EMPNAME is shown. With no match, the cell keeps
                ' its original text.
                If mdataset.Tables(0).Rows.Count > 0 Then

                    e.DisplayText = mdataset.Tables(0).Rows(0).Item(0).ToString

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try


            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim View As ColumnView = TryCast(sender, ColumnView)
            If e.Column.FieldName = "DeviceType" Then
                ' Each test is an exact full-string match. Any device type not listed keeps its
                ' stored text.
                If View.GetListSourceRowCellValue(e.ListSourceRowIndex, "DeviceType").ToString.Trim = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                    e.DisplayText = "Bio"

                ElseIf View.GetListSourceRowCellValue(e.ListSourceRowIndex, "DeviceType").ToString.Trim = "ZK(TFT)" Or View.GetListSourceRowCellValue(e.ListSourceRowIndex, "DeviceType").ToString.Trim = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                    e.DisplayText = "ZK"
                ElseIf View.GetListSourceRowCellValue(e.ListSourceRowIndex, "DeviceType").ToString.Trim = "F9" Then
                    e.DisplayText = "F9"
                End If


            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function DisableDevice(ByVal vnMachineNumber) As Boolean

        Dim com As Boolean

        ' Passing 0 as the enable flag disables the device. The function returns exactly what
        ' EnableDevice reports.
        com = AxFP_CLOCK1.EnableDevice(vnMachineNumber, 0)
        If com = True Then
            Return True
        Else
            Return False
        End If


    End Function

End Class
