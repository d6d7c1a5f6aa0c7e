Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblLeaveLedgerDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblLeaveLedgerRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnL01 = New Global.System.Data.DataColumn("L01", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL01)
            Me.columnL02 = New Global.System.Data.DataColumn("L02", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL02)
            Me.columnL03 = New Global.System.Data.DataColumn("L03", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL03)
            Me.columnL04 = New Global.System.Data.DataColumn("L04", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL04)
            Me.columnL05 = New Global.System.Data.DataColumn("L05", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL05)
            Me.columnL06 = New Global.System.Data.DataColumn("L06", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL06)
            Me.columnL07 = New Global.System.Data.DataColumn("L07", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL07)
            Me.columnL08 = New Global.System.Data.DataColumn("L08", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL08)
            Me.columnL09 = New Global.System.Data.DataColumn("L09", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL09)
            Me.columnL10 = New Global.System.Data.DataColumn("L10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL10)
            Me.columnL11 = New Global.System.Data.DataColumn("L11", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL11)
            Me.columnL12 = New Global.System.Data.DataColumn("L12", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL12)
            Me.columnL13 = New Global.System.Data.DataColumn("L13", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL13)
            Me.columnL14 = New Global.System.Data.DataColumn("L14", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL14)
            Me.columnL15 = New Global.System.Data.DataColumn("L15", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL15)
            Me.columnL16 = New Global.System.Data.DataColumn("L16", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL16)
            Me.columnL17 = New Global.System.Data.DataColumn("L17", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL17)
            Me.columnL18 = New Global.System.Data.DataColumn("L18", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL18)
            Me.columnL19 = New Global.System.Data.DataColumn("L19", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL19)
            Me.columnL20 = New Global.System.Data.DataColumn("L20", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL20)
            Me.columnL01_ADD = New Global.System.Data.DataColumn("L01_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL01_ADD)
            Me.columnL02_ADD = New Global.System.Data.DataColumn("L02_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL02_ADD)
            Me.columnL03_ADD = New Global.System.Data.DataColumn("L03_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL03_ADD)
            Me.columnL04_ADD = New Global.System.Data.DataColumn("L04_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL04_ADD)
            Me.columnL05_ADD = New Global.System.Data.DataColumn("L05_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL05_ADD)
            Me.columnL06_ADD = New Global.System.Data.DataColumn("L06_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL06_ADD)
            Me.columnL07_ADD = New Global.System.Data.DataColumn("L07_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL07_ADD)
            Me.columnL08_ADD = New Global.System.Data.DataColumn("L08_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL08_ADD)
            Me.columnL09_ADD = New Global.System.Data.DataColumn("L09_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL09_ADD)
            Me.columnL10_ADD = New Global.System.Data.DataColumn("L10_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL10_ADD)
            Me.columnL11_ADD = New Global.System.Data.DataColumn("L11_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL11_ADD)
            Me.columnL12_ADD = New Global.System.Data.DataColumn("L12_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL12_ADD)
            Me.columnL13_ADD = New Global.System.Data.DataColumn("L13_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL13_ADD)
            Me.columnL14_ADD = New Global.System.Data.DataColumn("L14_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL14_ADD)
            Me.columnL15_ADD = New Global.System.Data.DataColumn("L15_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL15_ADD)
            Me.columnL16_ADD = New Global.System.Data.DataColumn("L16_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL16_ADD)
            Me.columnL17_ADD = New Global.System.Data.DataColumn("L17_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL17_ADD)
            Me.columnL18_ADD = New Global.System.Data.DataColumn("L18_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL18_ADD)
            Me.columnL19_ADD = New Global.System.Data.DataColumn("L19_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL19_ADD)
            Me.columnL20_ADD = New Global.System.Data.DataColumn("L20_ADD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL20_ADD)
            Me.columnLYEAR = New Global.System.Data.DataColumn("LYEAR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLYEAR)
            Me.columnACC_FLAG = New Global.System.Data.DataColumn("ACC_FLAG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACC_FLAG)
            Me.columnL01_CASH = New Global.System.Data.DataColumn("L01_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL01_CASH)
            Me.columnL02_CASH = New Global.System.Data.DataColumn("L02_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL02_CASH)
            Me.columnL03_CASH = New Global.System.Data.DataColumn("L03_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL03_CASH)
            Me.columnL04_CASH = New Global.System.Data.DataColumn("L04_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL04_CASH)
            Me.columnL05_CASH = New Global.System.Data.DataColumn("L05_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL05_CASH)
            Me.columnL06_CASH = New Global.System.Data.DataColumn("L06_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL06_CASH)
            Me.columnL07_CASH = New Global.System.Data.DataColumn("L07_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL07_CASH)
            Me.columnL08_CASH = New Global.System.Data.DataColumn("L08_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL08_CASH)
            Me.columnL09_CASH = New Global.System.Data.DataColumn("L09_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL09_CASH)
            Me.columnL10_CASH = New Global.System.Data.DataColumn("L10_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL10_CASH)
            Me.columnL11_CASH = New Global.System.Data.DataColumn("L11_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL11_CASH)
            Me.columnL12_CASH = New Global.System.Data.DataColumn("L12_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL12_CASH)
            Me.columnL13_CASH = New Global.System.Data.DataColumn("L13_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL13_CASH)
            Me.columnL14_CASH = New Global.System.Data.DataColumn("L14_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL14_CASH)
            Me.columnL15_CASH = New Global.System.Data.DataColumn("L15_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL15_CASH)
            Me.columnL16_CASH = New Global.System.Data.DataColumn("L16_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL16_CASH)
            Me.columnL17_CASH = New Global.System.Data.DataColumn("L17_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL17_CASH)
            Me.columnL18_CASH = New Global.System.Data.DataColumn("L18_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL18_CASH)
            Me.columnL19_CASH = New Global.System.Data.DataColumn("L19_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL19_CASH)
            Me.columnL20_CASH = New Global.System.Data.DataColumn("L20_CASH", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL20_CASH)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPAYCODE, Me.columnLYEAR}, true))
            Me.columnPAYCODE.AllowDBNull = false
            Me.columnPAYCODE.MaxLength = 10
            Me.columnLYEAR.AllowDBNull = false
            Me.columnACC_FLAG.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewtblLeaveLedgerRow() As tblLeaveLedgerRow
            Return CType(Me.NewRow,tblLeaveLedgerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblLeaveLedgerRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblLeaveLedgerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblLeaveLedgerRowChangedEvent) Is Nothing) Then
                RaiseEvent tblLeaveLedgerRowChanged(Me, New tblLeaveLedgerRowChangeEvent(CType(e.Row,tblLeaveLedgerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblLeaveLedgerRowChangingEvent) Is Nothing) Then
                RaiseEvent tblLeaveLedgerRowChanging(Me, New tblLeaveLedgerRowChangeEvent(CType(e.Row,tblLeaveLedgerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblLeaveLedgerRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblLeaveLedgerRowDeleted(Me, New tblLeaveLedgerRowChangeEvent(CType(e.Row,tblLeaveLedgerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblLeaveLedgerRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblLeaveLedgerRowDeleting(Me, New tblLeaveLedgerRowChangeEvent(CType(e.Row,tblLeaveLedgerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovetblLeaveLedgerRow(ByVal row As tblLeaveLedgerRow)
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
            attribute2.FixedValue = "tblLeaveLedgerDataTable"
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
    Partial Public Class tblTimeRegisterDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTimeRegisterRow)
        
        Private columnPAYCODE As Global.System.Data.DataColumn
        
        Private columnDateOFFICE As Global.System.Data.DataColumn
        
        Private columnSHIFTSTARTTIME As Global.System.Data.DataColumn
        
        Private columnSHIFTENDTIME As Global.System.Data.DataColumn
        
        Private columnLUNCHSTARTTIME As Global.System.Data.DataColumn
        
        Private columnLUNCHENDTIME As Global.System.Data.DataColumn
        
        Private columnHOURSWORKED As Global.System.Data.DataColumn
        
        Private columnEXCLUNCHHOURS As Global.System.Data.DataColumn
        
        Private columnOTDURATION As Global.System.Data.DataColumn
        
        Private columnOSDURATION As Global.System.Data.DataColumn
        
        Private columnOTAMOUNT As Global.System.Data.DataColumn
        
        Private columnEARLYARRIVAL As Global.System.Data.DataColumn
        
        Private columnEARLYDEPARTURE As Global.System.Data.DataColumn
        
        Private columnLATEARRIVAL As Global.System.Data.DataColumn
        
        Private columnLUNCHEARLYDEPARTURE As Global.System.Data.DataColumn
        
        Private columnLUNCHLATEARRIVAL As Global.System.Data.DataColumn
        
        Private columnTOTALLOSSHRS As Global.System.Data.DataColumn
        
        Private columnSTATUS As Global.System.Data.DataColumn
        
        Private columnLEAVETYPE1 As Global.System.Data.DataColumn
        
        Private columnLEAVETYPE2 As Global.System.Data.DataColumn
        
        Private columnFIRSTHALFLEAVECODE As Global.System.Data.DataColumn
        
        Private columnSECONDHALFLEAVECODE As Global.System.Data.DataColumn
        
        Private columnREASON As Global.System.Data.DataColumn
        
        Private columnSHIFT As Global.System.Data.DataColumn
        
        Private columnSHIFTATTENDED As Global.System.Data.DataColumn
        
        Private columnIN1 As Global.System.Data.DataColumn
        
        Private columnIN2 As Global.System.Data.DataColumn
        
        Private columnOUT1 As Global.System.Data.DataColumn
        
        Private columnOUT2 As Global.System.Data.DataColumn
        
        Private columnIN1MANNUAL As Global.System.Data.DataColumn
        
        Private columnIN2MANNUAL As Global.System.Data.DataColumn
        
        Private columnOUT1MANNUAL As Global.System.Data.DataColumn
        
        Private columnOUT2MANNUAL As Global.System.Data.DataColumn
        
        Private columnLEAVEVALUE As Global.System.Data.DataColumn
        
        Private columnPRESENTVALUE As Global.System.Data.DataColumn
        
        Private columnABSENTVALUE As Global.System.Data.DataColumn
        
        Private columnHOLIDAY_VALUE As Global.System.Data.DataColumn
        
        Private columnWO_VALUE As Global.System.Data.DataColumn
        
        Private columnOUTWORKDURATION As Global.System.Data.DataColumn
        
        Private columnLEAVETYPE As Global.System.Data.DataColumn
        
        Private columnLEAVECODE As Global.System.Data.DataColumn
        
        Private columnLEAVEAMOUNT As Global.System.Data.DataColumn
        
        Private columnLEAVEAMOUNT1 As Global.System.Data.DataColumn
        
        Private columnLEAVEAMOUNT2 As Global.System.Data.DataColumn
        
        Private columnFLAG As Global.System.Data.DataColumn
        
        Private columnLEAVEAPRDate As Global.System.Data.DataColumn
        
        Private columnVOUCHER_NO As Global.System.Data.DataColumn
        
        Private columnReasonCode As Global.System.Data.DataColumn
        
        Private columnAbsentSMS As Global.System.Data.DataColumn
        
        Private columnLateSMS As Global.System.Data.DataColumn
        
        Private columnInSMS As Global.System.Data.DataColumn
        
        Private columnOutSMS As Global.System.Data.DataColumn
        
        Private columnManOTDuration As Global.System.Data.DataColumn
        
        Private columnOTApprove As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblTimeRegisterRowChanging As tblTimeRegisterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblTimeRegisterRowChanged As tblTimeRegisterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblTimeRegisterRowDeleting As tblTimeRegisterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblTimeRegisterRowDeleted As tblTimeRegisterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblTimeRegister"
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
        Public ReadOnly Property DateOFFICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateOFFICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SHIFTSTARTTIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIFTSTARTTIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SHIFTENDTIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIFTENDTIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LUNCHSTARTTIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLUNCHSTARTTIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LUNCHENDTIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLUNCHENDTIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HOURSWORKEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHOURSWORKED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EXCLUNCHHOURSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXCLUNCHHOURS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OTDURATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTDURATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OSDURATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOSDURATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OTAMOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTAMOUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EARLYARRIVALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEARLYARRIVAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EARLYDEPARTUREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEARLYDEPARTURE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LATEARRIVALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLATEARRIVAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LUNCHEARLYDEPARTUREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLUNCHEARLYDEPARTURE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LUNCHLATEARRIVALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLUNCHLATEARRIVAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TOTALLOSSHRSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALLOSSHRS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTATUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LEAVETYPE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEAVETYPE1
            End Get
        End Property
        
    End Class
    
End Class
