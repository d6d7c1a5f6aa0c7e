Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Public ReadOnly Property MachineRawPunch1() As MachineRawPunch1DataTable
        Get
            Return Me.tableMachineRawPunch1
        End Get
    End Property

    Public ReadOnly Property Holiday() As HolidayDataTable
        Get
            Return Me.tableHoliday
        End Get
    End Property

    Public ReadOnly Property Holiday1() As Holiday1DataTable
        Get
            Return Me.tableHoliday1
        End Get
    End Property

    Public ReadOnly Property fptable() As fptableDataTable
        Get
            Return Me.tablefptable
        End Get
    End Property

    Public ReadOnly Property fptable1() As fptable1DataTable
        Get
            Return Me.tablefptable1
        End Get
    End Property

    Public ReadOnly Property tblSetup() As tblSetupDataTable
        Get
            Return Me.tabletblSetup
        End Get
    End Property

    Public ReadOnly Property ReportType() As ReportTypeDataTable
        Get
            Return Me.tableReportType
        End Get
    End Property

    Public ReadOnly Property ReportType1() As ReportType1DataTable
        Get
            Return Me.tableReportType1
        End Get
    End Property

    Public ReadOnly Property LeaveApplication() As LeaveApplicationDataTable
        Get
            Return Me.tableLeaveApplication
        End Get
    End Property

    Public ReadOnly Property tblUser() As tblUserDataTable
        Get
            Return Me.tabletblUser
        End Get
    End Property

    Public ReadOnly Property tblUser1() As tblUser1DataTable
        Get
            Return Me.tabletblUser1
        End Get
    End Property

    Public ReadOnly Property tblTimeSlab() As tblTimeSlabDataTable
        Get
            Return Me.tabletblTimeSlab
        End Get
    End Property

    Public ReadOnly Property tblTimeSlab1() As tblTimeSlab1DataTable
        Get
            Return Me.tabletblTimeSlab1
        End Get
    End Property

    Public ReadOnly Property tblVisitorTransaction() As tblVisitorTransactionDataTable
        Get
            Return Me.tabletblVisitorTransaction
        End Get
    End Property

    Public ReadOnly Property tblVisitorTransaction1() As tblVisitorTransaction1DataTable
        Get
            Return Me.tabletblVisitorTransaction1
        End Get
    End Property

    Public ReadOnly Property PAY_FORMULA() As PAY_FORMULADataTable
        Get
            Return Me.tablePAY_FORMULA
        End Get
    End Property

    Public ReadOnly Property PAY_FORMULA1() As PAY_FORMULA1DataTable
        Get
            Return Me.tablePAY_FORMULA1
        End Get
    End Property

    Public ReadOnly Property TBLADVANCE() As TBLADVANCEDataTable
        Get
            Return Me.tableTBLADVANCE
        End Get
    End Property

    Public ReadOnly Property TBLADVANCE1() As TBLADVANCE1DataTable
        Get
            Return Me.tableTBLADVANCE1
        End Get
    End Property

    Public ReadOnly Property TBLADVANCEDATA() As TBLADVANCEDATADataTable
        Get
            Return Me.tableTBLADVANCEDATA
        End Get
    End Property

    Public ReadOnly Property TBLADVANCEDATA1() As TBLADVANCEDATA1DataTable
        Get
            Return Me.tableTBLADVANCEDATA1
        End Get
    End Property

    Public ReadOnly Property Pay_Master() As Pay_MasterDataTable
        Get
            Return Me.tablePay_Master
        End Get
    End Property

    Public ReadOnly Property Pay_Master1() As Pay_Master1DataTable
        Get
            Return Me.tablePay_Master1
        End Get
    End Property

    Public ReadOnly Property tblShiftMaster() As tblShiftMasterDataTable
        Get
            Return Me.tabletblShiftMaster
        End Get
    End Property

    Public ReadOnly Property tblShiftMaster1() As tblShiftMaster1DataTable
        Get
            Return Me.tabletblShiftMaster1
        End Get
    End Property

    Public ReadOnly Property tblSetup1() As tblSetup1DataTable
        Get
            Return Me.tabletblSetup1
        End Get
    End Property

    Public ReadOnly Property PAY_TEMP1() As PAY_TEMP1DataTable
        Get
            Return Me.tablePAY_TEMP1
        End Get
    End Property

    Friend Sub InitVars()
        Me.InitVars(true)
    End Sub

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub EmployeeGroupRowChangeEventHandler(ByVal sender As Object, ByVal e As EmployeeGroupRowChangeEvent)

    Public Delegate Sub EmployeeGroup1RowChangeEventHandler(ByVal sender As Object, ByVal e As EmployeeGroup1RowChangeEvent)

    Public Delegate Sub tblCatagoryRowChangeEventHandler(ByVal sender As Object, ByVal e As tblCatagoryRowChangeEvent)

    Public Delegate Sub TblEmployeeRowChangeEventHandler(ByVal sender As Object, ByVal e As TblEmployeeRowChangeEvent)

    Public Delegate Sub TblEmployee1RowChangeEventHandler(ByVal sender As Object, ByVal e As TblEmployee1RowChangeEvent)

    Public Delegate Sub LeaveApplication1RowChangeEventHandler(ByVal sender As Object, ByVal e As LeaveApplication1RowChangeEvent)

    Public Delegate Sub tblLeaveLedgerRowChangeEventHandler(ByVal sender As Object, ByVal e As tblLeaveLedgerRowChangeEvent)

    Public Delegate Sub tblTimeRegisterRowChangeEventHandler(ByVal sender As Object, ByVal e As tblTimeRegisterRowChangeEvent)

    Public Delegate Sub tblTimeRegister1RowChangeEventHandler(ByVal sender As Object, ByVal e As tblTimeRegister1RowChangeEvent)

    Public Delegate Sub MachineRawPunchRowChangeEventHandler(ByVal sender As Object, ByVal e As MachineRawPunchRowChangeEvent)

    Public Delegate Sub fptable1RowChangeEventHandler(ByVal sender As Object, ByVal e As fptable1RowChangeEvent)

    Public Delegate Sub tblSetupRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSetupRowChangeEvent)

    Public Delegate Sub tblUserRowChangeEventHandler(ByVal sender As Object, ByVal e As tblUserRowChangeEvent)

    Public Delegate Sub tblUser1RowChangeEventHandler(ByVal sender As Object, ByVal e As tblUser1RowChangeEvent)

    Public Delegate Sub Pay_MasterRowChangeEventHandler(ByVal sender As Object, ByVal e As Pay_MasterRowChangeEvent)

    Public Delegate Sub Pay_Master1RowChangeEventHandler(ByVal sender As Object, ByVal e As Pay_Master1RowChangeEvent)

    Public Delegate Sub tblShiftMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As tblShiftMasterRowChangeEvent)

    Public Delegate Sub tblSetup1RowChangeEventHandler(ByVal sender As Object, ByVal e As tblSetup1RowChangeEvent)

    Public Delegate Sub PAY_TEMP1RowChangeEventHandler(ByVal sender As Object, ByVal e As PAY_TEMP1RowChangeEvent)

    Public Class EmployeeGroupRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As EmployeeGroupRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As EmployeeGroupRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As EmployeeGroupRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class EmployeeGroup1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As EmployeeGroup1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As EmployeeGroup1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As EmployeeGroup1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tblCatagoryRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblCatagoryRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tblCatagoryRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblCatagoryRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class TblEmployeeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TblEmployeeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TblEmployeeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TblEmployeeRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class TblEmployee1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TblEmployee1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TblEmployee1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TblEmployee1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class LeaveApplication1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As LeaveApplication1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As LeaveApplication1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As LeaveApplication1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tblLeaveLedgerRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblLeaveLedgerRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tblLeaveLedgerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblLeaveLedgerRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tblTimeRegisterRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblTimeRegisterRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tblTimeRegisterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblTimeRegisterRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tblTimeRegister1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblTimeRegister1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tblTimeRegister1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblTimeRegister1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class MachineRawPunchRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As MachineRawPunchRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MachineRawPunchRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As MachineRawPunchRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class fptable1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As fptable1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As fptable1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As fptable1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tblSetupRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblSetupRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tblSetupRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblSetupRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tblUserRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblUserRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tblUserRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblUserRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tblUser1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblUser1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tblUser1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblUser1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class Pay_MasterRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Pay_MasterRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Pay_MasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Pay_MasterRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class Pay_Master1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Pay_Master1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Pay_Master1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Pay_Master1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tblShiftMasterRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblShiftMasterRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tblShiftMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblShiftMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tblSetup1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblSetup1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tblSetup1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblSetup1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class PAY_TEMP1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PAY_TEMP1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As PAY_TEMP1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As PAY_TEMP1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
