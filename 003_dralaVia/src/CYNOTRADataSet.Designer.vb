Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CYNOTRADataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Private tabletblMachine As tblMachineDataTable

    Private tabletblMachine1 As tblMachine1DataTable

    Private tabletblCompany As tblCompanyDataTable

    Private tabletblCompany1 As tblCompany1DataTable

    Private tabletblbranch As tblbranchDataTable

    Private tabletblbranch1 As tblbranch1DataTable

    Private tabletblDepartment As tblDepartmentDataTable

    Private tabletblDepartment1 As tblDepartment1DataTable

    Private tabletblGrade As tblGradeDataTable

    Private tabletblGrade1 As tblGrade1DataTable

    Private tabletblBank As tblBankDataTable

    Private tabletblBank1 As tblBank1DataTable

    Private tabletblDESPANSARY As tblDESPANSARYDataTable

    Private tabletblDESPANSARY1 As tblDESPANSARY1DataTable

    Private tableEmployeeGroup As EmployeeGroupDataTable

    Private tableEmployeeGroup1 As EmployeeGroup1DataTable

    Private tabletblCatagory As tblCatagoryDataTable

    Private tabletblCatagory1 As tblCatagory1DataTable

    Private tabletblLeaveMaster As tblLeaveMasterDataTable

    Private tabletblLeaveMaster1 As tblLeaveMaster1DataTable

    Private tableTblEmployee As TblEmployeeDataTable

    Private tableTblEmployee1 As TblEmployee1DataTable

    Private tableLeaveApplication1 As LeaveApplication1DataTable

    Private tabletblLeaveLedger As tblLeaveLedgerDataTable

    Private tabletblTimeRegister As tblTimeRegisterDataTable

    Private tabletblTimeRegister1 As tblTimeRegister1DataTable

    Private tableMachineRawPunch As MachineRawPunchDataTable

    Private tableMachineRawPunch1 As MachineRawPunch1DataTable

    Private tableHoliday As HolidayDataTable

    Private tableHoliday1 As Holiday1DataTable

    Private tablefptable As fptableDataTable

    Private tablefptable1 As fptable1DataTable

    Private tabletblSetup As tblSetupDataTable

    Private tableReportType As ReportTypeDataTable

    Private tableReportType1 As ReportType1DataTable

    Private tableLeaveApplication As LeaveApplicationDataTable

    Private tabletblUser As tblUserDataTable

    Private tabletblUser1 As tblUser1DataTable

    Private tabletblTimeSlab As tblTimeSlabDataTable

    Private tabletblTimeSlab1 As tblTimeSlab1DataTable

    Private tabletblVisitorTransaction As tblVisitorTransactionDataTable

    Private tabletblVisitorTransaction1 As tblVisitorTransaction1DataTable

    Private tablePAY_FORMULA As PAY_FORMULADataTable

    Private tablePAY_FORMULA1 As PAY_FORMULA1DataTable

    Private tableTBLADVANCE As TBLADVANCEDataTable

    Private tableTBLADVANCE1 As TBLADVANCE1DataTable

    Private tableTBLADVANCEDATA As TBLADVANCEDATADataTable

    Private tableTBLADVANCEDATA1 As TBLADVANCEDATA1DataTable

    Private tablePay_Master As Pay_MasterDataTable

    Private tablePay_Master1 As Pay_Master1DataTable

    Private tabletblShiftMaster As tblShiftMasterDataTable

    Private tabletblShiftMaster1 As tblShiftMaster1DataTable

    Private tabletblSetup1 As tblSetup1DataTable

    Private tablePAY_TEMP1 As PAY_TEMP1DataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblMachine")) Is Nothing) Then
                MyBase.Tables.Add(New tblMachineDataTable(ds.Tables("tblMachine")))
            End If
            If (Not (ds.Tables("tblMachine1")) Is Nothing) Then
                MyBase.Tables.Add(New tblMachine1DataTable(ds.Tables("tblMachine1")))
            End If
            If (Not (ds.Tables("tblCompany")) Is Nothing) Then
                MyBase.Tables.Add(New tblCompanyDataTable(ds.Tables("tblCompany")))
            End If
            If (Not (ds.Tables("tblCompany1")) Is Nothing) Then
                MyBase.Tables.Add(New tblCompany1DataTable(ds.Tables("tblCompany1")))
            End If
            If (Not (ds.Tables("tblbranch")) Is Nothing) Then
                MyBase.Tables.Add(New tblbranchDataTable(ds.Tables("tblbranch")))
            End If
            If (Not (ds.Tables("tblbranch1")) Is Nothing) Then
                MyBase.Tables.Add(New tblbranch1DataTable(ds.Tables("tblbranch1")))
            End If
            If (Not (ds.Tables("tblDepartment")) Is Nothing) Then
                MyBase.Tables.Add(New tblDepartmentDataTable(ds.Tables("tblDepartment")))
            End If
            If (Not (ds.Tables("tblDepartment1")) Is Nothing) Then
                MyBase.Tables.Add(New tblDepartment1DataTable(ds.Tables("tblDepartment1")))
            End If
            If (Not (ds.Tables("tblGrade")) Is Nothing) Then
                MyBase.Tables.Add(New tblGradeDataTable(ds.Tables("tblGrade")))
            End If
            If (Not (ds.Tables("tblGrade1")) Is Nothing) Then
                MyBase.Tables.Add(New tblGrade1DataTable(ds.Tables("tblGrade1")))
            End If
            If (Not (ds.Tables("tblBank")) Is Nothing) Then
                MyBase.Tables.Add(New tblBankDataTable(ds.Tables("tblBank")))
            End If
            If (Not (ds.Tables("tblBank1")) Is Nothing) Then
                MyBase.Tables.Add(New tblBank1DataTable(ds.Tables("tblBank1")))
            End If
            If (Not (ds.Tables("tblDESPANSARY")) Is Nothing) Then
                MyBase.Tables.Add(New tblDESPANSARYDataTable(ds.Tables("tblDESPANSARY")))
            End If
            If (Not (ds.Tables("tblDESPANSARY1")) Is Nothing) Then
                MyBase.Tables.Add(New tblDESPANSARY1DataTable(ds.Tables("tblDESPANSARY1")))
            End If
            If (Not (ds.Tables("EmployeeGroup")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeGroupDataTable(ds.Tables("EmployeeGroup")))
            End If
            If (Not (ds.Tables("EmployeeGroup1")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeGroup1DataTable(ds.Tables("EmployeeGroup1")))
            End If
            If (Not (ds.Tables("tblCatagory")) Is Nothing) Then
                MyBase.Tables.Add(New tblCatagoryDataTable(ds.Tables("tblCatagory")))
            End If
            If (Not (ds.Tables("tblCatagory1")) Is Nothing) Then
                MyBase.Tables.Add(New tblCatagory1DataTable(ds.Tables("tblCatagory1")))
            End If
            If (Not (ds.Tables("tblLeaveMaster")) Is Nothing) Then
                MyBase.Tables.Add(New tblLeaveMasterDataTable(ds.Tables("tblLeaveMaster")))
            End If
            If (Not (ds.Tables("tblLeaveMaster1")) Is Nothing) Then
                MyBase.Tables.Add(New tblLeaveMaster1DataTable(ds.Tables("tblLeaveMaster1")))
            End If
            If (Not (ds.Tables("TblEmployee")) Is Nothing) Then
                MyBase.Tables.Add(New TblEmployeeDataTable(ds.Tables("TblEmployee")))
            End If
            If (Not (ds.Tables("TblEmployee1")) Is Nothing) Then
                MyBase.Tables.Add(New TblEmployee1DataTable(ds.Tables("TblEmployee1")))
            End If
            If (Not (ds.Tables("LeaveApplication1")) Is Nothing) Then
                MyBase.Tables.Add(New LeaveApplication1DataTable(ds.Tables("LeaveApplication1")))
            End If
            If (Not (ds.Tables("tblLeaveLedger")) Is Nothing) Then
                MyBase.Tables.Add(New tblLeaveLedgerDataTable(ds.Tables("tblLeaveLedger")))
            End If
            If (Not (ds.Tables("tblTimeRegister")) Is Nothing) Then
                MyBase.Tables.Add(New tblTimeRegisterDataTable(ds.Tables("tblTimeRegister")))
            End If
            If (Not (ds.Tables("tblTimeRegister1")) Is Nothing) Then
                MyBase.Tables.Add(New tblTimeRegister1DataTable(ds.Tables("tblTimeRegister1")))
            End If
            If (Not (ds.Tables("MachineRawPunch")) Is Nothing) Then
                MyBase.Tables.Add(New MachineRawPunchDataTable(ds.Tables("MachineRawPunch")))
            End If
            If (Not (ds.Tables("MachineRawPunch1")) Is Nothing) Then
                MyBase.Tables.Add(New MachineRawPunch1DataTable(ds.Tables("MachineRawPunch1")))
            End If
            If (Not (ds.Tables("Holiday")) Is Nothing) Then
                MyBase.Tables.Add(New HolidayDataTable(ds.Tables("Holiday")))
            End If
            If (Not (ds.Tables("Holiday1")) Is Nothing) Then
                MyBase.Tables.Add(New Holiday1DataTable(ds.Tables("Holiday1")))
            End If
            If (Not (ds.Tables("fptable")) Is Nothing) Then
                MyBase.Tables.Add(New fptableDataTable(ds.Tables("fptable")))
            End If
            If (Not (ds.Tables("fptable1")) Is Nothing) Then
                MyBase.Tables.Add(New fptable1DataTable(ds.Tables("fptable1")))
            End If
            If (Not (ds.Tables("tblSetup")) Is Nothing) Then
                MyBase.Tables.Add(New tblSetupDataTable(ds.Tables("tblSetup")))
            End If
            If (Not (ds.Tables("ReportType")) Is Nothing) Then
                MyBase.Tables.Add(New ReportTypeDataTable(ds.Tables("ReportType")))
            End If
            If (Not (ds.Tables("ReportType1")) Is Nothing) Then
                MyBase.Tables.Add(New ReportType1DataTable(ds.Tables("ReportType1")))
            End If
            If (Not (ds.Tables("LeaveApplication")) Is Nothing) Then
                MyBase.Tables.Add(New LeaveApplicationDataTable(ds.Tables("LeaveApplication")))
            End If
            If (Not (ds.Tables("tblUser")) Is Nothing) Then
                MyBase.Tables.Add(New tblUserDataTable(ds.Tables("tblUser")))
            End If
            If (Not (ds.Tables("tblUser1")) Is Nothing) Then
                MyBase.Tables.Add(New tblUser1DataTable(ds.Tables("tblUser1")))
            End If
            If (Not (ds.Tables("tblTimeSlab")) Is Nothing) Then
                MyBase.Tables.Add(New tblTimeSlabDataTable(ds.Tables("tblTimeSlab")))
            End If
            If (Not (ds.Tables("tblTimeSlab1")) Is Nothing) Then
                MyBase.Tables.Add(New tblTimeSlab1DataTable(ds.Tables("tblTimeSlab1")))
            End If
            If (Not (ds.Tables("tblVisitorTransaction")) Is Nothing) Then
                MyBase.Tables.Add(New tblVisitorTransactionDataTable(ds.Tables("tblVisitorTransaction")))
            End If
            If (Not (ds.Tables("tblVisitorTransaction1")) Is Nothing) Then
                MyBase.Tables.Add(New tblVisitorTransaction1DataTable(ds.Tables("tblVisitorTransaction1")))
            End If
            If (Not (ds.Tables("PAY_FORMULA")) Is Nothing) Then
                MyBase.Tables.Add(New PAY_FORMULADataTable(ds.Tables("PAY_FORMULA")))
            End If
            If (Not (ds.Tables("PAY_FORMULA1")) Is Nothing) Then
                MyBase.Tables.Add(New PAY_FORMULA1DataTable(ds.Tables("PAY_FORMULA1")))
            End If
            If (Not (ds.Tables("TBLADVANCE")) Is Nothing) Then
                MyBase.Tables.Add(New TBLADVANCEDataTable(ds.Tables("TBLADVANCE")))
            End If
            If (Not (ds.Tables("TBLADVANCE1")) Is Nothing) Then
                MyBase.Tables.Add(New TBLADVANCE1DataTable(ds.Tables("TBLADVANCE1")))
            End If
            If (Not (ds.Tables("TBLADVANCEDATA")) Is Nothing) Then
                MyBase.Tables.Add(New TBLADVANCEDATADataTable(ds.Tables("TBLADVANCEDATA")))
            End If
            If (Not (ds.Tables("TBLADVANCEDATA1")) Is Nothing) Then
                MyBase.Tables.Add(New TBLADVANCEDATA1DataTable(ds.Tables("TBLADVANCEDATA1")))
            End If
            If (Not (ds.Tables("Pay_Master")) Is Nothing) Then
                MyBase.Tables.Add(New Pay_MasterDataTable(ds.Tables("Pay_Master")))
            End If
            If (Not (ds.Tables("Pay_Master1")) Is Nothing) Then
                MyBase.Tables.Add(New Pay_Master1DataTable(ds.Tables("Pay_Master1")))
            End If
            If (Not (ds.Tables("tblShiftMaster")) Is Nothing) Then
                MyBase.Tables.Add(New tblShiftMasterDataTable(ds.Tables("tblShiftMaster")))
            End If
            If (Not (ds.Tables("tblShiftMaster1")) Is Nothing) Then
                MyBase.Tables.Add(New tblShiftMaster1DataTable(ds.Tables("tblShiftMaster1")))
            End If
            If (Not (ds.Tables("tblSetup1")) Is Nothing) Then
                MyBase.Tables.Add(New tblSetup1DataTable(ds.Tables("tblSetup1")))
            End If
            If (Not (ds.Tables("PAY_TEMP1")) Is Nothing) Then
                MyBase.Tables.Add(New PAY_TEMP1DataTable(ds.Tables("PAY_TEMP1")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub


    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblMachine() As tblMachineDataTable
        Get
            Return Me.tabletblMachine
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblMachine1() As tblMachine1DataTable
        Get
            Return Me.tabletblMachine1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblCompany() As tblCompanyDataTable
        Get
            Return Me.tabletblCompany
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblCompany1() As tblCompany1DataTable
        Get
            Return Me.tabletblCompany1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblbranch() As tblbranchDataTable
        Get
            Return Me.tabletblbranch
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblbranch1() As tblbranch1DataTable
        Get
            Return Me.tabletblbranch1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblDepartment() As tblDepartmentDataTable
        Get
            Return Me.tabletblDepartment
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblDepartment1() As tblDepartment1DataTable
        Get
            Return Me.tabletblDepartment1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblGrade() As tblGradeDataTable
        Get
            Return Me.tabletblGrade
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblGrade1() As tblGrade1DataTable
        Get
            Return Me.tabletblGrade1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblBank() As tblBankDataTable
        Get
            Return Me.tabletblBank
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblBank1() As tblBank1DataTable
        Get
            Return Me.tabletblBank1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblDESPANSARY() As tblDESPANSARYDataTable
        Get
            Return Me.tabletblDESPANSARY
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblDESPANSARY1() As tblDESPANSARY1DataTable
        Get
            Return Me.tabletblDESPANSARY1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property EmployeeGroup() As EmployeeGroupDataTable
        Get
            Return Me.tableEmployeeGroup
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property EmployeeGroup1() As EmployeeGroup1DataTable
        Get
            Return Me.tableEmployeeGroup1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblCatagory() As tblCatagoryDataTable
        Get
            Return Me.tabletblCatagory
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblCatagory1() As tblCatagory1DataTable
        Get
            Return Me.tabletblCatagory1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblLeaveMaster() As tblLeaveMasterDataTable
        Get
            Return Me.tabletblLeaveMaster
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblLeaveMaster1() As tblLeaveMaster1DataTable
        Get
            Return Me.tabletblLeaveMaster1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property TblEmployee() As TblEmployeeDataTable
        Get
            Return Me.tableTblEmployee
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property TblEmployee1() As TblEmployee1DataTable
        Get
            Return Me.tableTblEmployee1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property LeaveApplication1() As LeaveApplication1DataTable
        Get
            Return Me.tableLeaveApplication1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblLeaveLedger() As tblLeaveLedgerDataTable
        Get
            Return Me.tabletblLeaveLedger
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblTimeRegister() As tblTimeRegisterDataTable
        Get
            Return Me.tabletblTimeRegister
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblTimeRegister1() As tblTimeRegister1DataTable
        Get
            Return Me.tabletblTimeRegister1
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property MachineRawPunch() As MachineRawPunchDataTable
        Get
            Return Me.tableMachineRawPunch
        End Get
    End Property


End Class
