Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblTimeRegister1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTimeRegister1Row)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnDateOFFICE = New Global.System.Data.DataColumn("DateOFFICE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOFFICE)
            Me.columnSHIFTSTARTTIME = New Global.System.Data.DataColumn("SHIFTSTARTTIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTSTARTTIME)
            Me.columnSHIFTENDTIME = New Global.System.Data.DataColumn("SHIFTENDTIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTENDTIME)
            Me.columnLUNCHSTARTTIME = New Global.System.Data.DataColumn("LUNCHSTARTTIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLUNCHSTARTTIME)
            Me.columnLUNCHENDTIME = New Global.System.Data.DataColumn("LUNCHENDTIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLUNCHENDTIME)
            Me.columnHOURSWORKED = New Global.System.Data.DataColumn("HOURSWORKED", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHOURSWORKED)
            Me.columnEXCLUNCHHOURS = New Global.System.Data.DataColumn("EXCLUNCHHOURS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXCLUNCHHOURS)
            Me.columnOTDURATION = New Global.System.Data.DataColumn("OTDURATION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTDURATION)
            Me.columnOSDURATION = New Global.System.Data.DataColumn("OSDURATION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOSDURATION)
            Me.columnOTAMOUNT = New Global.System.Data.DataColumn("OTAMOUNT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTAMOUNT)
            Me.columnEARLYARRIVAL = New Global.System.Data.DataColumn("EARLYARRIVAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEARLYARRIVAL)
            Me.columnEARLYDEPARTURE = New Global.System.Data.DataColumn("EARLYDEPARTURE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEARLYDEPARTURE)
            Me.columnLATEARRIVAL = New Global.System.Data.DataColumn("LATEARRIVAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLATEARRIVAL)
            Me.columnLUNCHEARLYDEPARTURE = New Global.System.Data.DataColumn("LUNCHEARLYDEPARTURE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLUNCHEARLYDEPARTURE)
            Me.columnLUNCHLATEARRIVAL = New Global.System.Data.DataColumn("LUNCHLATEARRIVAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLUNCHLATEARRIVAL)
            Me.columnTOTALLOSSHRS = New Global.System.Data.DataColumn("TOTALLOSSHRS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALLOSSHRS)
            Me.columnSTATUS = New Global.System.Data.DataColumn("STATUS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTATUS)
            Me.columnLEAVETYPE1 = New Global.System.Data.DataColumn("LEAVETYPE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEAVETYPE1)
            Me.columnLEAVETYPE2 = New Global.System.Data.DataColumn("LEAVETYPE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEAVETYPE2)
            Me.columnFIRSTHALFLEAVECODE = New Global.System.Data.DataColumn("FIRSTHALFLEAVECODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIRSTHALFLEAVECODE)
            Me.columnSECONDHALFLEAVECODE = New Global.System.Data.DataColumn("SECONDHALFLEAVECODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECONDHALFLEAVECODE)
            Me.columnREASON = New Global.System.Data.DataColumn("REASON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREASON)
            Me.columnSHIFT = New Global.System.Data.DataColumn("SHIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFT)
            Me.columnSHIFTATTENDED = New Global.System.Data.DataColumn("SHIFTATTENDED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTATTENDED)
            Me.columnIN1 = New Global.System.Data.DataColumn("IN1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN1)
            Me.columnIN2 = New Global.System.Data.DataColumn("IN2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN2)
            Me.columnOUT1 = New Global.System.Data.DataColumn("OUT1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOUT1)
            Me.columnOUT2 = New Global.System.Data.DataColumn("OUT2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOUT2)
            Me.columnIN1MANNUAL = New Global.System.Data.DataColumn("IN1MANNUAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN1MANNUAL)
            Me.columnIN2MANNUAL = New Global.System.Data.DataColumn("IN2MANNUAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN2MANNUAL)
            Me.columnOUT1MANNUAL = New Global.System.Data.DataColumn("OUT1MANNUAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOUT1MANNUAL)
            Me.columnOUT2MANNUAL = New Global.System.Data.DataColumn("OUT2MANNUAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOUT2MANNUAL)
            Me.columnLEAVEVALUE = New Global.System.Data.DataColumn("LEAVEVALUE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEAVEVALUE)
            Me.columnPRESENTVALUE = New Global.System.Data.DataColumn("PRESENTVALUE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRESENTVALUE)
            Me.columnABSENTVALUE = New Global.System.Data.DataColumn("ABSENTVALUE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnABSENTVALUE)
            Me.columnHOLIDAY_VALUE = New Global.System.Data.DataColumn("HOLIDAY_VALUE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHOLIDAY_VALUE)
            Me.columnWO_VALUE = New Global.System.Data.DataColumn("WO_VALUE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWO_VALUE)
            Me.columnOUTWORKDURATION = New Global.System.Data.DataColumn("OUTWORKDURATION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOUTWORKDURATION)
            Me.columnLEAVETYPE = New Global.System.Data.DataColumn("LEAVETYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEAVETYPE)
            Me.columnLEAVECODE = New Global.System.Data.DataColumn("LEAVECODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEAVECODE)
            Me.columnLEAVEAMOUNT = New Global.System.Data.DataColumn("LEAVEAMOUNT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEAVEAMOUNT)
            Me.columnLEAVEAMOUNT1 = New Global.System.Data.DataColumn("LEAVEAMOUNT1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEAVEAMOUNT1)
            Me.columnLEAVEAMOUNT2 = New Global.System.Data.DataColumn("LEAVEAMOUNT2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEAVEAMOUNT2)
            Me.columnFLAG = New Global.System.Data.DataColumn("FLAG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFLAG)
            Me.columnLEAVEAPRDate = New Global.System.Data.DataColumn("LEAVEAPRDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEAVEAPRDate)
            Me.columnVOUCHER_NO = New Global.System.Data.DataColumn("VOUCHER_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOUCHER_NO)
            Me.columnReasonCode = New Global.System.Data.DataColumn("ReasonCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReasonCode)
            Me.columnAbsentSMS = New Global.System.Data.DataColumn("AbsentSMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbsentSMS)
            Me.columnLateSMS = New Global.System.Data.DataColumn("LateSMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLateSMS)
            Me.columnInSMS = New Global.System.Data.DataColumn("InSMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInSMS)
            Me.columnOutSMS = New Global.System.Data.DataColumn("OutSMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutSMS)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPAYCODE, Me.columnDateOFFICE}, true))
            Me.columnPAYCODE.AllowDBNull = false
            Me.columnPAYCODE.MaxLength = 10
            Me.columnDateOFFICE.AllowDBNull = false
            Me.columnSTATUS.MaxLength = 6
            Me.columnLEAVETYPE1.MaxLength = 1
            Me.columnLEAVETYPE2.MaxLength = 1
            Me.columnFIRSTHALFLEAVECODE.MaxLength = 3
            Me.columnSECONDHALFLEAVECODE.MaxLength = 3
            Me.columnREASON.MaxLength = 30
            Me.columnSHIFT.MaxLength = 3
            Me.columnSHIFTATTENDED.MaxLength = 3
            Me.columnIN1MANNUAL.MaxLength = 1
            Me.columnIN2MANNUAL.MaxLength = 1
            Me.columnOUT1MANNUAL.MaxLength = 1
            Me.columnOUT2MANNUAL.MaxLength = 1
            Me.columnLEAVETYPE.MaxLength = 1
            Me.columnLEAVECODE.MaxLength = 3
            Me.columnFLAG.MaxLength = 4
            Me.columnVOUCHER_NO.MaxLength = 10
            Me.columnReasonCode.MaxLength = 3
            Me.columnAbsentSMS.MaxLength = 1
            Me.columnLateSMS.MaxLength = 1
            Me.columnInSMS.MaxLength = 1
            Me.columnOutSMS.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewtblTimeRegister1Row() As tblTimeRegister1Row
            Return CType(Me.NewRow,tblTimeRegister1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblTimeRegister1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblTimeRegister1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblTimeRegister1RowChanged(Me, New tblTimeRegister1RowChangeEvent(CType(e.Row,tblTimeRegister1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblTimeRegister1RowChanging(Me, New tblTimeRegister1RowChangeEvent(CType(e.Row,tblTimeRegister1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblTimeRegister1RowDeleted(Me, New tblTimeRegister1RowChangeEvent(CType(e.Row,tblTimeRegister1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblTimeRegister1RowDeleting(Me, New tblTimeRegister1RowChangeEvent(CType(e.Row,tblTimeRegister1Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovetblTimeRegister1Row(ByVal row As tblTimeRegister1Row)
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
            attribute2.FixedValue = "tblTimeRegister1DataTable"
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
    Partial Public Class MachineRawPunchDataTable
        Inherits Global.System.Data.TypedTableBase(Of MachineRawPunchRow)
        
        Private columnCARDNO As Global.System.Data.DataColumn
        
        Private columnOFFICEPUNCH As Global.System.Data.DataColumn
        
        Private columnP_DAY As Global.System.Data.DataColumn
        
        Private columnISMANUAL As Global.System.Data.DataColumn
        
        Private columnReasonCode As Global.System.Data.DataColumn
        
        Private columnMC_NO As Global.System.Data.DataColumn
        
        Private columnINOUT As Global.System.Data.DataColumn
        
        Private columnPAYCODE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MachineRawPunch"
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
        Public ReadOnly Property CARDNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCARDNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OFFICEPUNCHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOFFICEPUNCH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property P_DAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_DAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ISMANUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISMANUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReasonCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReasonCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MC_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMC_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property INOUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINOUT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PAYCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYCODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MachineRawPunchRow
            Get
                Return CType(Me.Rows(index),MachineRawPunchRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event MachineRawPunchRowChanging As MachineRawPunchRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event MachineRawPunchRowChanged As MachineRawPunchRowChangeEventHandler
        
    End Class
    
End Class
