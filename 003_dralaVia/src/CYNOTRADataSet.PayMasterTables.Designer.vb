Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Pay_MasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of Pay_MasterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnVBASIC = New Global.System.Data.DataColumn("VBASIC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVBASIC)
            Me.columnVPaymentby = New Global.System.Data.DataColumn("VPaymentby", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPaymentby)
            Me.columnVBankAcc = New Global.System.Data.DataColumn("VBankAcc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVBankAcc)
            Me.columnVEmployeeType = New Global.System.Data.DataColumn("VEmployeeType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEmployeeType)
            Me.columnVCPF_NO = New Global.System.Data.DataColumn("VCPF_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCPF_NO)
            Me.columnVPF_NO = New Global.System.Data.DataColumn("VPF_NO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPF_NO)
            Me.columnVESI_NO = New Global.System.Data.DataColumn("VESI_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVESI_NO)
            Me.columnVPAN_NO = New Global.System.Data.DataColumn("VPAN_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPAN_NO)
            Me.columnVDA_RATE = New Global.System.Data.DataColumn("VDA_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDA_RATE)
            Me.columnVDA_F = New Global.System.Data.DataColumn("VDA_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDA_F)
            Me.columnVHRA_RATE = New Global.System.Data.DataColumn("VHRA_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVHRA_RATE)
            Me.columnVHRA_F = New Global.System.Data.DataColumn("VHRA_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVHRA_F)
            Me.columnVCONV_RATE = New Global.System.Data.DataColumn("VCONV_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCONV_RATE)
            Me.columnVCONV_F = New Global.System.Data.DataColumn("VCONV_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCONV_F)
            Me.columnVMED_RATE = New Global.System.Data.DataColumn("VMED_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMED_RATE)
            Me.columnVMED_F = New Global.System.Data.DataColumn("VMED_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMED_F)
            Me.columnVOT_RATE = New Global.System.Data.DataColumn("VOT_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOT_RATE)
            Me.columnVOT_FLAG = New Global.System.Data.DataColumn("VOT_FLAG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOT_FLAG)
            Me.columnVI_1 = New Global.System.Data.DataColumn("VI_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_1)
            Me.columnVIT_1 = New Global.System.Data.DataColumn("VIT_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_1)
            Me.columnVI_2 = New Global.System.Data.DataColumn("VI_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_2)
            Me.columnVIT_2 = New Global.System.Data.DataColumn("VIT_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_2)
            Me.columnVI_3 = New Global.System.Data.DataColumn("VI_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_3)
            Me.columnVIT_3 = New Global.System.Data.DataColumn("VIT_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_3)
            Me.columnVI_4 = New Global.System.Data.DataColumn("VI_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_4)
            Me.columnVIT_4 = New Global.System.Data.DataColumn("VIT_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_4)
            Me.columnVI_5 = New Global.System.Data.DataColumn("VI_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_5)
            Me.columnVIT_5 = New Global.System.Data.DataColumn("VIT_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_5)
            Me.columnVI_6 = New Global.System.Data.DataColumn("VI_6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_6)
            Me.columnVIT_6 = New Global.System.Data.DataColumn("VIT_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_6)
            Me.columnVI_7 = New Global.System.Data.DataColumn("VI_7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_7)
            Me.columnVIT_7 = New Global.System.Data.DataColumn("VIT_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_7)
            Me.columnVI_8 = New Global.System.Data.DataColumn("VI_8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_8)
            Me.columnVIT_8 = New Global.System.Data.DataColumn("VIT_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_8)
            Me.columnVI_9 = New Global.System.Data.DataColumn("VI_9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_9)
            Me.columnVIT_9 = New Global.System.Data.DataColumn("VIT_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_9)
            Me.columnVI_10 = New Global.System.Data.DataColumn("VI_10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnVD_1 = New Global.System.Data.DataColumn("VD_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_1)
            Me.columnVDT_2 = New Global.System.Data.DataColumn("VDT_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_2)
            Me.columnVD_2 = New Global.System.Data.DataColumn("VD_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_2)
            Me.columnVDT_3 = New Global.System.Data.DataColumn("VDT_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_3)
            Me.columnVD_3 = New Global.System.Data.DataColumn("VD_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_3)
            Me.columnVDT_4 = New Global.System.Data.DataColumn("VDT_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_4)
            Me.columnVD_4 = New Global.System.Data.DataColumn("VD_4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_4)
            Me.columnVDT_5 = New Global.System.Data.DataColumn("VDT_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_5)
            Me.columnVD_5 = New Global.System.Data.DataColumn("VD_5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_5)
            Me.columnVDT_6 = New Global.System.Data.DataColumn("VDT_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_6)
            Me.columnVD_6 = New Global.System.Data.DataColumn("VD_6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_6)
            Me.columnVDT_7 = New Global.System.Data.DataColumn("VDT_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_7)
            Me.columnVD_7 = New Global.System.Data.DataColumn("VD_7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_7)
            Me.columnVDT_8 = New Global.System.Data.DataColumn("VDT_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_8)
            Me.columnVD_8 = New Global.System.Data.DataColumn("VD_8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_8)
            Me.columnVDT_9 = New Global.System.Data.DataColumn("VDT_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_9)
            Me.columnVD_9 = New Global.System.Data.DataColumn("VD_9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_9)
            Me.columnVDT_10 = New Global.System.Data.DataColumn("VDT_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_10)
            Me.columnVD_10 = New Global.System.Data.DataColumn("VD_10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_10)
            Me.columnVTDS_RATE = New Global.System.Data.DataColumn("VTDS_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTDS_RATE)
            Me.columnVTDS_F = New Global.System.Data.DataColumn("VTDS_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTDS_F)
            Me.columnbankCODE = New Global.System.Data.DataColumn("bankCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankCODE)
            Me.columnEFFECTFROM = New Global.System.Data.DataColumn("EFFECTFROM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEFFECTFROM)
            Me.columnVGross = New Global.System.Data.DataColumn("VGross", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVGross)
            Me.columnVIncrement = New Global.System.Data.DataColumn("VIncrement", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIncrement)
            Me.columnpfUlimit = New Global.System.Data.DataColumn("pfUlimit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpfUlimit)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPAYCODE}, true))
            Me.columnPAYCODE.AllowDBNull = false
            Me.columnPAYCODE.Unique = true
            Me.columnPAYCODE.MaxLength = 50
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewPay_MasterRow() As Pay_MasterRow
            Return CType(Me.NewRow,Pay_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Pay_MasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Pay_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Pay_MasterRowChanged(Me, New Pay_MasterRowChangeEvent(CType(e.Row,Pay_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Pay_MasterRowChanging(Me, New Pay_MasterRowChangeEvent(CType(e.Row,Pay_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Pay_MasterRowDeleted(Me, New Pay_MasterRowChangeEvent(CType(e.Row,Pay_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Pay_MasterRowDeleting(Me, New Pay_MasterRowChangeEvent(CType(e.Row,Pay_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovePay_MasterRow(ByVal row As Pay_MasterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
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
            attribute2.FixedValue = "Pay_MasterDataTable"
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
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Pay_Master1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Pay_Master1Row)
        
        Private columnPAYCODE As Global.System.Data.DataColumn
        
        Private columnVBASIC As Global.System.Data.DataColumn
        
        Private columnVPaymentby As Global.System.Data.DataColumn
        
        Private columnVBankAcc As Global.System.Data.DataColumn
        
        Private columnVEmployeeType As Global.System.Data.DataColumn
        
        Private columnVCPF_NO As Global.System.Data.DataColumn
        
        Private columnVPF_NO As Global.System.Data.DataColumn
        
        Private columnVESI_NO As Global.System.Data.DataColumn
        
        Private columnVPAN_NO As Global.System.Data.DataColumn
        
        Private columnVDA_RATE As Global.System.Data.DataColumn
        
        Private columnVDA_F As Global.System.Data.DataColumn
        
        Private columnVHRA_RATE As Global.System.Data.DataColumn
        
        Private columnVHRA_F As Global.System.Data.DataColumn
        
        Private columnVCONV_RATE As Global.System.Data.DataColumn
        
        Private columnVCONV_F As Global.System.Data.DataColumn
        
        Private columnVMED_RATE As Global.System.Data.DataColumn
        
        Private columnVMED_F As Global.System.Data.DataColumn
        
        Private columnVOT_RATE As Global.System.Data.DataColumn
        
        Private columnVOT_FLAG As Global.System.Data.DataColumn
        
        Private columnVI_1 As Global.System.Data.DataColumn
        
        Private columnVIT_1 As Global.System.Data.DataColumn
        
        Private columnVI_2 As Global.System.Data.DataColumn
        
        Private columnVIT_2 As Global.System.Data.DataColumn
        
        Private columnVI_3 As Global.System.Data.DataColumn
        
        Private columnVIT_3 As Global.System.Data.DataColumn
        
        Private columnVI_4 As Global.System.Data.DataColumn
        
        Private columnVIT_4 As Global.System.Data.DataColumn
        
        Private columnVI_5 As Global.System.Data.DataColumn
        
        Private columnVIT_5 As Global.System.Data.DataColumn
        
        Private columnVI_6 As Global.System.Data.DataColumn
        
        Private columnVIT_6 As Global.System.Data.DataColumn
        
        Private columnVI_7 As Global.System.Data.DataColumn
        
        Private columnVIT_7 As Global.System.Data.DataColumn
        
        Private columnVI_8 As Global.System.Data.DataColumn
        
        Private columnVIT_8 As Global.System.Data.DataColumn
        
        Private columnVI_9 As Global.System.Data.DataColumn
        
        Private columnVIT_9 As Global.System.Data.DataColumn
        
        Private columnVI_10 As Global.System.Data.DataColumn
        
        Private columnVIT_10 As Global.System.Data.DataColumn
        
        Private columnPF_ALLOWED As Global.System.Data.DataColumn
        
        Private columnESI_ALLOWED As Global.System.Data.DataColumn
        
        Private columnVPF_ALLOWED As Global.System.Data.DataColumn
        
        Private columnBONUS_ALLOWED As Global.System.Data.DataColumn
        
        Private columnGRADUTY_ALLOWED As Global.System.Data.DataColumn
        
        Private columnPROF_TAX_ALLOWED As Global.System.Data.DataColumn
        
        Private columnVDT_1 As Global.System.Data.DataColumn
        
        Private columnVD_1 As Global.System.Data.DataColumn
        
        Private columnVDT_2 As Global.System.Data.DataColumn
        
        Private columnVD_2 As Global.System.Data.DataColumn
        
        Private columnVDT_3 As Global.System.Data.DataColumn
        
        Private columnVD_3 As Global.System.Data.DataColumn
        
        Private columnVDT_4 As Global.System.Data.DataColumn
        
        Private columnVD_4 As Global.System.Data.DataColumn
        
        Private columnVDT_5 As Global.System.Data.DataColumn
        
        Private columnVD_5 As Global.System.Data.DataColumn
        
        Private columnVDT_6 As Global.System.Data.DataColumn
        
        Private columnVD_6 As Global.System.Data.DataColumn
        
        Private columnVDT_7 As Global.System.Data.DataColumn
        
        Private columnVD_7 As Global.System.Data.DataColumn
        
        Private columnVDT_8 As Global.System.Data.DataColumn
        
        Private columnVD_8 As Global.System.Data.DataColumn
        
        Private columnVDT_9 As Global.System.Data.DataColumn
        
        Private columnVD_9 As Global.System.Data.DataColumn
        
        Private columnVDT_10 As Global.System.Data.DataColumn
        
        Private columnVD_10 As Global.System.Data.DataColumn
        
        Private columnVTDS_RATE As Global.System.Data.DataColumn
        
        Private columnVTDS_F As Global.System.Data.DataColumn
        
        Private columnbankCODE As Global.System.Data.DataColumn
        
        Private columnEFFECTFROM As Global.System.Data.DataColumn
        
        Private columnVGross As Global.System.Data.DataColumn
        
        Private columnVIncrement As Global.System.Data.DataColumn
        
        Private columnpfUlimit As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Pay_Master1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PAYCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYCODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property VBASICColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVBASIC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property VPaymentbyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPaymentby
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property VBankAccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVBankAcc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property VEmployeeTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEmployeeType
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event Pay_Master1RowChanging As Pay_Master1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event Pay_Master1RowChanged As Pay_Master1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event Pay_Master1RowDeleting As Pay_Master1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event Pay_Master1RowDeleted As Pay_Master1RowChangeEventHandler
        
    End Class
    
End Class
