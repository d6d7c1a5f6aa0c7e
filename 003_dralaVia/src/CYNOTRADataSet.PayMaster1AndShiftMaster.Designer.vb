Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class Pay_Master1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Pay_Master1Row)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Pay_Master1DataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Sub InitVars()
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
            Me.columnVBASIC = MyBase.Columns("VBASIC")
            Me.columnVPaymentby = MyBase.Columns("VPaymentby")
            Me.columnVBankAcc = MyBase.Columns("VBankAcc")
            Me.columnVEmployeeType = MyBase.Columns("VEmployeeType")
            Me.columnVCPF_NO = MyBase.Columns("VCPF_NO")
            Me.columnVPF_NO = MyBase.Columns("VPF_NO")
            Me.columnVESI_NO = MyBase.Columns("VESI_NO")
            Me.columnVPAN_NO = MyBase.Columns("VPAN_NO")
            Me.columnVDA_RATE = MyBase.Columns("VDA_RATE")
            Me.columnVDA_F = MyBase.Columns("VDA_F")
            Me.columnVHRA_RATE = MyBase.Columns("VHRA_RATE")
            Me.columnVHRA_F = MyBase.Columns("VHRA_F")
            Me.columnVCONV_RATE = MyBase.Columns("VCONV_RATE")
            Me.columnVCONV_F = MyBase.Columns("VCONV_F")
            Me.columnVMED_RATE = MyBase.Columns("VMED_RATE")
            Me.columnVMED_F = MyBase.Columns("VMED_F")
            Me.columnVOT_RATE = MyBase.Columns("VOT_RATE")
            Me.columnVOT_FLAG = MyBase.Columns("VOT_FLAG")
            Me.columnVI_1 = MyBase.Columns("VI_1")
            Me.columnVIT_1 = MyBase.Columns("VIT_1")
            Me.columnVI_2 = MyBase.Columns("VI_2")
            Me.columnVIT_2 = MyBase.Columns("VIT_2")
            Me.columnVI_3 = MyBase.Columns("VI_3")
            Me.columnVIT_3 = MyBase.Columns("VIT_3")
            Me.columnVI_4 = MyBase.Columns("VI_4")
            Me.columnVIT_4 = MyBase.Columns("VIT_4")
            Me.columnVI_5 = MyBase.Columns("VI_5")
            Me.columnVIT_5 = MyBase.Columns("VIT_5")
            Me.columnVI_6 = MyBase.Columns("VI_6")
            Me.columnVIT_6 = MyBase.Columns("VIT_6")
            Me.columnVI_7 = MyBase.Columns("VI_7")
            Me.columnVIT_7 = MyBase.Columns("VIT_7")
            Me.columnVI_8 = MyBase.Columns("VI_8")
            Me.columnVIT_8 = MyBase.Columns("VIT_8")
            Me.columnVI_9 = MyBase.Columns("VI_9")
            Me.columnVIT_9 = MyBase.Columns("VIT_9")
            Me.columnVI_10 = MyBase.Columns("VI_10")
            Me.columnVIT_10 = MyBase.Columns("VIT_10")
            Me.columnPF_ALLOWED = MyBase.Columns("PF_ALLOWED")
            Me.columnESI_ALLOWED = MyBase.Columns("ESI_ALLOWED")
            Me.columnVPF_ALLOWED = MyBase.Columns("VPF_ALLOWED")
            Me.columnBONUS_ALLOWED = MyBase.Columns("BONUS_ALLOWED")
            Me.columnGRADUTY_ALLOWED = MyBase.Columns("GRADUTY_ALLOWED")
            Me.columnPROF_TAX_ALLOWED = MyBase.Columns("PROF_TAX_ALLOWED")
            Me.columnVDT_1 = MyBase.Columns("VDT_1")
            Me.columnVD_1 = MyBase.Columns("VD_1")
            Me.columnVDT_2 = MyBase.Columns("VDT_2")
            Me.columnVD_2 = MyBase.Columns("VD_2")
            Me.columnVDT_3 = MyBase.Columns("VDT_3")
            Me.columnVD_3 = MyBase.Columns("VD_3")
            Me.columnVDT_4 = MyBase.Columns("VDT_4")
            Me.columnVD_4 = MyBase.Columns("VD_4")
            Me.columnVDT_5 = MyBase.Columns("VDT_5")
            Me.columnVD_5 = MyBase.Columns("VD_5")
            Me.columnVDT_6 = MyBase.Columns("VDT_6")
            Me.columnVD_6 = MyBase.Columns("VD_6")
            Me.columnVDT_7 = MyBase.Columns("VDT_7")
            Me.columnVD_7 = MyBase.Columns("VD_7")
            Me.columnVDT_8 = MyBase.Columns("VDT_8")
            Me.columnVD_8 = MyBase.Columns("VD_8")
            Me.columnVDT_9 = MyBase.Columns("VDT_9")
            Me.columnVD_9 = MyBase.Columns("VD_9")
            Me.columnVDT_10 = MyBase.Columns("VDT_10")
            Me.columnVD_10 = MyBase.Columns("VD_10")
            Me.columnVTDS_RATE = MyBase.Columns("VTDS_RATE")
            Me.columnVTDS_F = MyBase.Columns("VTDS_F")
            Me.columnbankCODE = MyBase.Columns("bankCODE")
            Me.columnEFFECTFROM = MyBase.Columns("EFFECTFROM")
            Me.columnVGross = MyBase.Columns("VGross")
            Me.columnVIncrement = MyBase.Columns("VIncrement")
            Me.columnpfUlimit = MyBase.Columns("pfUlimit")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Private Sub InitClass()
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnVBASIC = New Global.System.Data.DataColumn("VBASIC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVBASIC)
            Me.columnVPaymentby = New Global.System.Data.DataColumn("VPaymentby", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPaymentby)
            Me.columnVBankAcc = New Global.System.Data.DataColumn("VBankAcc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVBankAcc)
            Me.columnVEmployeeType = New Global.System.Data.DataColumn("VEmployeeType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEmployeeType)
            Me.columnVCPF_NO = New Global.System.Data.DataColumn("VCPF_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCPF_NO)
            Me.columnVPF_NO = New Global.System.Data.DataColumn("VPF_NO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPF_NO)
            Me.columnVESI_NO = New Global.System.Data.DataColumn("VESI_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVESI_NO)
            Me.columnVPAN_NO = New Global.System.Data.DataColumn("VPAN_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPAN_NO)
            Me.columnVDA_RATE = New Global.System.Data.DataColumn("VDA_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDA_RATE)
            Me.columnVDA_F = New Global.System.Data.DataColumn("VDA_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDA_F)
            Me.columnVHRA_RATE = New Global.System.Data.DataColumn("VHRA_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVHRA_RATE)
            Me.columnVHRA_F = New Global.System.Data.DataColumn("VHRA_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVHRA_F)
            Me.columnVCONV_RATE = New Global.System.Data.DataColumn("VCONV_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCONV_RATE)
            Me.columnVCONV_F = New Global.System.Data.DataColumn("VCONV_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCONV_F)
            Me.columnVMED_RATE = New Global.System.Data.DataColumn("VMED_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMED_RATE)
            Me.columnVMED_F = New Global.System.Data.DataColumn("VMED_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMED_F)
            Me.columnVOT_RATE = New Global.System.Data.DataColumn("VOT_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOT_RATE)
            Me.columnVOT_FLAG = New Global.System.Data.DataColumn("VOT_FLAG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOT_FLAG)
            Me.columnVI_1 = New Global.System.Data.DataColumn("VI_1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_1)
            Me.columnVIT_1 = New Global.System.Data.DataColumn("VIT_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_1)
            Me.columnVI_2 = New Global.System.Data.DataColumn("VI_2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_2)
            Me.columnVIT_2 = New Global.System.Data.DataColumn("VIT_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_2)
            Me.columnVI_3 = New Global.System.Data.DataColumn("VI_3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_3)
            Me.columnVIT_3 = New Global.System.Data.DataColumn("VIT_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_3)
            Me.columnVI_4 = New Global.System.Data.DataColumn("VI_4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_4)
            Me.columnVIT_4 = New Global.System.Data.DataColumn("VIT_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_4)
            Me.columnVI_5 = New Global.System.Data.DataColumn("VI_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_5)
            Me.columnVIT_5 = New Global.System.Data.DataColumn("VIT_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_5)
            Me.columnVI_6 = New Global.System.Data.DataColumn("VI_6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_6)
            Me.columnVIT_6 = New Global.System.Data.DataColumn("VIT_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_6)
            Me.columnVI_7 = New Global.System.Data.DataColumn("VI_7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_7)
            Me.columnVIT_7 = New Global.System.Data.DataColumn("VIT_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_7)
            Me.columnVI_8 = New Global.System.Data.DataColumn("VI_8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_8)
            Me.columnVIT_8 = New Global.System.Data.DataColumn("VIT_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_8)
            Me.columnVI_9 = New Global.System.Data.DataColumn("VI_9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_9)
            Me.columnVIT_9 = New Global.System.Data.DataColumn("VIT_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_9)
            Me.columnVI_10 = New Global.System.Data.DataColumn("VI_10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_10)
            Me.columnVIT_10 = New Global.System.Data.DataColumn("VIT_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_10)
            Me.columnPF_ALLOWED = New Global.System.Data.DataColumn("PF_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPF_ALLOWED)
            Me.columnESI_ALLOWED = New Global.System.Data.DataColumn("ESI_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESI_ALLOWED)
            Me.columnVPF_ALLOWED = New Global.System.Data.DataColumn("VPF_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPF_ALLOWED)
            Me.columnBONUS_ALLOWED = New Global.System.Data.DataColumn("BONUS_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBONUS_ALLOWED)
            Me.columnGRADUTY_ALLOWED = New Global.System.Data.DataColumn("GRADUTY_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRADUTY_ALLOWED)
            Me.columnPROF_TAX_ALLOWED = New Global.System.Data.DataColumn("PROF_TAX_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROF_TAX_ALLOWED)
            Me.columnVDT_1 = New Global.System.Data.DataColumn("VDT_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_1)
            Me.columnVD_1 = New Global.System.Data.DataColumn("VD_1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_1)
            Me.columnVDT_2 = New Global.System.Data.DataColumn("VDT_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_2)
            Me.columnVD_2 = New Global.System.Data.DataColumn("VD_2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_2)
            Me.columnVDT_3 = New Global.System.Data.DataColumn("VDT_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_3)
            Me.columnVD_3 = New Global.System.Data.DataColumn("VD_3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_3)
            Me.columnVDT_4 = New Global.System.Data.DataColumn("VDT_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_4)
            Me.columnVD_4 = New Global.System.Data.DataColumn("VD_4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_4)
            Me.columnVDT_5 = New Global.System.Data.DataColumn("VDT_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_5)
            Me.columnVD_5 = New Global.System.Data.DataColumn("VD_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_5)
            Me.columnVDT_6 = New Global.System.Data.DataColumn("VDT_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_6)
            Me.columnVD_6 = New Global.System.Data.DataColumn("VD_6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_6)
            Me.columnVDT_7 = New Global.System.Data.DataColumn("VDT_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_7)
            Me.columnVD_7 = New Global.System.Data.DataColumn("VD_7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_7)
            Me.columnVDT_8 = New Global.System.Data.DataColumn("VDT_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_8)
            Me.columnVD_8 = New Global.System.Data.DataColumn("VD_8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_8)
            Me.columnVDT_9 = New Global.System.Data.DataColumn("VDT_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_9)
            Me.columnVD_9 = New Global.System.Data.DataColumn("VD_9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_9)
            Me.columnVDT_10 = New Global.System.Data.DataColumn("VDT_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_10)
            Me.columnVD_10 = New Global.System.Data.DataColumn("VD_10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_10)
            Me.columnVTDS_RATE = New Global.System.Data.DataColumn("VTDS_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTDS_RATE)
            Me.columnVTDS_F = New Global.System.Data.DataColumn("VTDS_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTDS_F)
            Me.columnbankCODE = New Global.System.Data.DataColumn("bankCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankCODE)
            Me.columnEFFECTFROM = New Global.System.Data.DataColumn("EFFECTFROM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEFFECTFROM)
            Me.columnVGross = New Global.System.Data.DataColumn("VGross", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVGross)
            Me.columnVIncrement = New Global.System.Data.DataColumn("VIncrement", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIncrement)
            Me.columnpfUlimit = New Global.System.Data.DataColumn("pfUlimit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpfUlimit)
            Me.columnPAYCODE.MaxLength = 10
            Me.columnVPaymentby.MaxLength = 1
            Me.columnVBankAcc.MaxLength = 25
            Me.columnVEmployeeType.MaxLength = 1
            Me.columnVCPF_NO.MaxLength = 12
            Me.columnVESI_NO.MaxLength = 12
            Me.columnVPAN_NO.MaxLength = 12
            Me.columnVDA_F.MaxLength = 1
            Me.columnVHRA_F.MaxLength = 1
            Me.columnVCONV_F.MaxLength = 1
            Me.columnVMED_F.MaxLength = 1
            Me.columnVOT_FLAG.MaxLength = 1
            Me.columnVIT_1.MaxLength = 1
            Me.columnVIT_2.MaxLength = 1
            Me.columnVIT_3.MaxLength = 1
            Me.columnVIT_4.MaxLength = 1
            Me.columnVIT_5.MaxLength = 1
            Me.columnVIT_6.MaxLength = 1
            Me.columnVIT_7.MaxLength = 1
            Me.columnVIT_8.MaxLength = 1
            Me.columnVIT_9.MaxLength = 1
            Me.columnVIT_10.MaxLength = 1
            Me.columnPF_ALLOWED.MaxLength = 1
            Me.columnESI_ALLOWED.MaxLength = 1
            Me.columnVPF_ALLOWED.MaxLength = 1
            Me.columnBONUS_ALLOWED.MaxLength = 1
            Me.columnGRADUTY_ALLOWED.MaxLength = 1
            Me.columnPROF_TAX_ALLOWED.MaxLength = 1
            Me.columnVDT_1.MaxLength = 1
            Me.columnVDT_2.MaxLength = 1
            Me.columnVDT_3.MaxLength = 1
            Me.columnVDT_4.MaxLength = 1
            Me.columnVDT_5.MaxLength = 1
            Me.columnVDT_6.MaxLength = 1
            Me.columnVDT_7.MaxLength = 1
            Me.columnVDT_8.MaxLength = 1
            Me.columnVDT_9.MaxLength = 1
            Me.columnVDT_10.MaxLength = 1
            Me.columnVTDS_F.MaxLength = 1
            Me.columnbankCODE.MaxLength = 3
            Me.columnpfUlimit.MaxLength = 1
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function NewPay_Master1Row() As Pay_Master1Row
            Return CType(Me.NewRow, Pay_Master1Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Pay_Master1Row(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Pay_Master1Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Pay_Master1RowChanged(Me, New Pay_Master1RowChangeEvent(CType(e.Row, Pay_Master1Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Pay_Master1RowChanging(Me, New Pay_Master1RowChangeEvent(CType(e.Row, Pay_Master1Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Pay_Master1RowDeleted(Me, New Pay_Master1RowChangeEvent(CType(e.Row, Pay_Master1Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Pay_Master1RowDeleting(Me, New Pay_Master1RowChangeEvent(CType(e.Row, Pay_Master1Row), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub RemovePay_Master1Row(ByVal row As Pay_Master1Row)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CYNOTRADataSet = New CYNOTRADataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Pay_Master1DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class tblShiftMasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblShiftMasterRow)

        Private columnSHIFT As Global.System.Data.DataColumn

        Private columnSTARTTIME As Global.System.Data.DataColumn

        Private columnENDTIME As Global.System.Data.DataColumn

        Private columnLUNCHTIME As Global.System.Data.DataColumn

        Private columnLUNCHDURATION As Global.System.Data.DataColumn

        Private columnLUNCHENDTIME As Global.System.Data.DataColumn

        Private columnORDERINF12 As Global.System.Data.DataColumn

        Private columnOTSTARTAFTER As Global.System.Data.DataColumn

        Private columnOTDEDUCTHRS As Global.System.Data.DataColumn

        Private columnLUNCHDEDUCTION As Global.System.Data.DataColumn

        Private columnSHIFTPOSITION As Global.System.Data.DataColumn

        Private columnSHIFTDURATION As Global.System.Data.DataColumn

        Private columnOTDEDUCTAFTER As Global.System.Data.DataColumn

        Private columnShiftEarly As Global.System.Data.DataColumn

        Private columnShiftLate As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "tblShiftMaster"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event tblShiftMasterRowChanging As tblShiftMasterRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event tblShiftMasterRowChanged As tblShiftMasterRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event tblShiftMasterRowDeleting As tblShiftMasterRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event tblShiftMasterRowDeleted As tblShiftMasterRowChangeEventHandler

    End Class

End Class
