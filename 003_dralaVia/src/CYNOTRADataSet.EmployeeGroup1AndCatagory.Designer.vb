Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EmployeeGroup1DataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeGroup1Row)
        
        Private columnGroupId As Global.System.Data.DataColumn
        
        Private columnGroupName As Global.System.Data.DataColumn
        
        Private columnBranch As Global.System.Data.DataColumn
        
        Private columnSHIFT As Global.System.Data.DataColumn
        
        Private columnSHIFTTYPE As Global.System.Data.DataColumn
        
        Private columnSHIFTPATTERN As Global.System.Data.DataColumn
        
        Private columnSHIFTREMAINDAYS As Global.System.Data.DataColumn
        
        Private columnLASTSHIFTPERFORMED As Global.System.Data.DataColumn
        
        Private columnISAUTOSHIFT As Global.System.Data.DataColumn
        
        Private columnAUTH_SHIFTS As Global.System.Data.DataColumn
        
        Private columnFIRSTOFFDAY As Global.System.Data.DataColumn
        
        Private columnSECONDOFFTYPE As Global.System.Data.DataColumn
        
        Private columnHALFDAYSHIFT As Global.System.Data.DataColumn
        
        Private columnSECONDOFFDAY As Global.System.Data.DataColumn
        
        Private columnALTERNATE_OFF_DAYS As Global.System.Data.DataColumn
        
        Private columnINONLY As Global.System.Data.DataColumn
        
        Private columnISPUNCHALL As Global.System.Data.DataColumn
        
        Private columnISOUTWORK As Global.System.Data.DataColumn
        
        Private columnTWO As Global.System.Data.DataColumn
        
        Private columnISTIMELOSSALLOWED As Global.System.Data.DataColumn
        
        Private columnCDAYS As Global.System.Data.DataColumn
        
        Private columnISROUNDTHECLOCKWORK As Global.System.Data.DataColumn
        
        Private columnISOT As Global.System.Data.DataColumn
        
        Private columnOTRATE As Global.System.Data.DataColumn
        
        Private columnPERMISLATEARRIVAL As Global.System.Data.DataColumn
        
        Private columnPERMISEARLYDEPRT As Global.System.Data.DataColumn
        
        Private columnMAXDAYMIN As Global.System.Data.DataColumn
        
        Private columnISOS As Global.System.Data.DataColumn
        
        Private columnTIME As Global.System.Data.DataColumn
        
        Private columnSHORT As Global.System.Data.DataColumn
        
        Private columnHALF As Global.System.Data.DataColumn
        
        Private columnISHALFDAY As Global.System.Data.DataColumn
        
        Private columnISSHORT As Global.System.Data.DataColumn
        
        Private columnLateVerification As Global.System.Data.DataColumn
        
        Private columnEveryInterval As Global.System.Data.DataColumn
        
        Private columnDeductFrom As Global.System.Data.DataColumn
        
        Private columnFromLeave As Global.System.Data.DataColumn
        
        Private columnLateDays As Global.System.Data.DataColumn
        
        Private columnDeductDay As Global.System.Data.DataColumn
        
        Private columnMaxLateDur As Global.System.Data.DataColumn
        
        Private columnPunchRequiredInDay As Global.System.Data.DataColumn
        
        Private columnSinglePunchOnly As Global.System.Data.DataColumn
        
        Private columnLastModifiedBy As Global.System.Data.DataColumn
        
        Private columnLastModifiedDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnGroupId = New Global.System.Data.DataColumn("GroupId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupId)
            Me.columnGroupName = New Global.System.Data.DataColumn("GroupName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupName)
            Me.columnBranch = New Global.System.Data.DataColumn("Branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranch)
            Me.columnSHIFT = New Global.System.Data.DataColumn("SHIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFT)
            Me.columnSHIFTTYPE = New Global.System.Data.DataColumn("SHIFTTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTTYPE)
            Me.columnSHIFTPATTERN = New Global.System.Data.DataColumn("SHIFTPATTERN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTPATTERN)
            Me.columnSHIFTREMAINDAYS = New Global.System.Data.DataColumn("SHIFTREMAINDAYS", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTREMAINDAYS)
            Me.columnLASTSHIFTPERFORMED = New Global.System.Data.DataColumn("LASTSHIFTPERFORMED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTSHIFTPERFORMED)
            Me.columnISAUTOSHIFT = New Global.System.Data.DataColumn("ISAUTOSHIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISAUTOSHIFT)
            Me.columnAUTH_SHIFTS = New Global.System.Data.DataColumn("AUTH_SHIFTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTH_SHIFTS)
            Me.columnFIRSTOFFDAY = New Global.System.Data.DataColumn("FIRSTOFFDAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIRSTOFFDAY)
            Me.columnSECONDOFFTYPE = New Global.System.Data.DataColumn("SECONDOFFTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECONDOFFTYPE)
            Me.columnHALFDAYSHIFT = New Global.System.Data.DataColumn("HALFDAYSHIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHALFDAYSHIFT)
            Me.columnSECONDOFFDAY = New Global.System.Data.DataColumn("SECONDOFFDAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECONDOFFDAY)
            Me.columnALTERNATE_OFF_DAYS = New Global.System.Data.DataColumn("ALTERNATE_OFF_DAYS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALTERNATE_OFF_DAYS)
            Me.columnINONLY = New Global.System.Data.DataColumn("INONLY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINONLY)
            Me.columnISPUNCHALL = New Global.System.Data.DataColumn("ISPUNCHALL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISPUNCHALL)
            Me.columnISOUTWORK = New Global.System.Data.DataColumn("ISOUTWORK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOUTWORK)
            Me.columnTWO = New Global.System.Data.DataColumn("TWO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTWO)
            Me.columnISTIMELOSSALLOWED = New Global.System.Data.DataColumn("ISTIMELOSSALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISTIMELOSSALLOWED)
            Me.columnCDAYS = New Global.System.Data.DataColumn("CDAYS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDAYS)
            Me.columnISROUNDTHECLOCKWORK = New Global.System.Data.DataColumn("ISROUNDTHECLOCKWORK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISROUNDTHECLOCKWORK)
            Me.columnISOT = New Global.System.Data.DataColumn("ISOT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOT)
            Me.columnOTRATE = New Global.System.Data.DataColumn("OTRATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTRATE)
            Me.columnPERMISLATEARRIVAL = New Global.System.Data.DataColumn("PERMISLATEARRIVAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERMISLATEARRIVAL)
            Me.columnPERMISEARLYDEPRT = New Global.System.Data.DataColumn("PERMISEARLYDEPRT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERMISEARLYDEPRT)
            Me.columnMAXDAYMIN = New Global.System.Data.DataColumn("MAXDAYMIN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAXDAYMIN)
            Me.columnISOS = New Global.System.Data.DataColumn("ISOS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOS)
            Me.columnTIME = New Global.System.Data.DataColumn("TIME", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIME)
            Me.columnSHORT = New Global.System.Data.DataColumn("SHORT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnSHORT.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "SHORTColumn")
            Me.columnSHORT.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnSHORT")
            Me.columnSHORT.ExtendedProperties.Add("Generator_UserColumnName", "SHORT")
            MyBase.Columns.Add(Me.columnSHORT)
            Me.columnHALF = New Global.System.Data.DataColumn("HALF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHALF)
            Me.columnISHALFDAY = New Global.System.Data.DataColumn("ISHALFDAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISHALFDAY)
            Me.columnISSHORT = New Global.System.Data.DataColumn("ISSHORT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISSHORT)
            Me.columnLateVerification = New Global.System.Data.DataColumn("LateVerification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLateVerification)
            Me.columnEveryInterval = New Global.System.Data.DataColumn("EveryInterval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEveryInterval)
            Me.columnDeductFrom = New Global.System.Data.DataColumn("DeductFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeductFrom)
            Me.columnFromLeave = New Global.System.Data.DataColumn("FromLeave", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromLeave)
            Me.columnLateDays = New Global.System.Data.DataColumn("LateDays", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLateDays)
            Me.columnDeductDay = New Global.System.Data.DataColumn("DeductDay", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeductDay)
            Me.columnMaxLateDur = New Global.System.Data.DataColumn("MaxLateDur", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxLateDur)
            Me.columnPunchRequiredInDay = New Global.System.Data.DataColumn("PunchRequiredInDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPunchRequiredInDay)
            Me.columnSinglePunchOnly = New Global.System.Data.DataColumn("SinglePunchOnly", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSinglePunchOnly)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnGroupId}, true))
            Me.columnGroupId.AllowDBNull = false
            Me.columnGroupId.Unique = true
            Me.columnGroupId.MaxLength = 3
            Me.columnGroupName.MaxLength = 50
            Me.columnBranch.MaxLength = 50
            Me.columnSHIFT.MaxLength = 3
            Me.columnSHIFTTYPE.MaxLength = 1
            Me.columnSHIFTPATTERN.MaxLength = 50
            Me.columnLASTSHIFTPERFORMED.MaxLength = 3
            Me.columnISAUTOSHIFT.MaxLength = 1
            Me.columnFIRSTOFFDAY.MaxLength = 3
            Me.columnSECONDOFFTYPE.MaxLength = 1
            Me.columnHALFDAYSHIFT.MaxLength = 3
            Me.columnSECONDOFFDAY.MaxLength = 3
            Me.columnALTERNATE_OFF_DAYS.MaxLength = 10
            Me.columnINONLY.MaxLength = 1
            Me.columnISPUNCHALL.MaxLength = 1
            Me.columnISOUTWORK.MaxLength = 1
            Me.columnTWO.MaxLength = 1
            Me.columnISTIMELOSSALLOWED.MaxLength = 1
            Me.columnISROUNDTHECLOCKWORK.MaxLength = 1
            Me.columnISOT.MaxLength = 1
            Me.columnOTRATE.MaxLength = 6
            Me.columnISOS.MaxLength = 1
            Me.columnISHALFDAY.MaxLength = 1
            Me.columnISSHORT.MaxLength = 1
            Me.columnLateVerification.MaxLength = 1
            Me.columnEveryInterval.MaxLength = 1
            Me.columnDeductFrom.MaxLength = 1
            Me.columnFromLeave.MaxLength = 3
            Me.columnLastModifiedBy.MaxLength = 255
            Me.columnLastModifiedDate.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewEmployeeGroup1Row() As EmployeeGroup1Row
            Return CType(Me.NewRow,EmployeeGroup1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeGroup1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeGroup1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EmployeeGroup1RowChangedEvent) Is Nothing) Then
                RaiseEvent EmployeeGroup1RowChanged(Me, New EmployeeGroup1RowChangeEvent(CType(e.Row,EmployeeGroup1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EmployeeGroup1RowChangingEvent) Is Nothing) Then
                RaiseEvent EmployeeGroup1RowChanging(Me, New EmployeeGroup1RowChangeEvent(CType(e.Row,EmployeeGroup1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EmployeeGroup1RowDeletedEvent) Is Nothing) Then
                RaiseEvent EmployeeGroup1RowDeleted(Me, New EmployeeGroup1RowChangeEvent(CType(e.Row,EmployeeGroup1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EmployeeGroup1RowDeletingEvent) Is Nothing) Then
                RaiseEvent EmployeeGroup1RowDeleting(Me, New EmployeeGroup1RowChangeEvent(CType(e.Row,EmployeeGroup1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveEmployeeGroup1Row(ByVal row As EmployeeGroup1Row)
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
            attribute2.FixedValue = "EmployeeGroup1DataTable"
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
    Partial Public Class tblCatagoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblCatagoryRow)
        
        Private columnCAT As Global.System.Data.DataColumn
        
        Private columnCATAGORYNAME As Global.System.Data.DataColumn
        
        Private columnLateVerification As Global.System.Data.DataColumn
        
        Private columnEveryInterval As Global.System.Data.DataColumn
        
        Private columnDeductFrom As Global.System.Data.DataColumn
        
        Private columnFromLeave As Global.System.Data.DataColumn
        
        Private columnFromLeave1 As Global.System.Data.DataColumn
        
        Private columnLateDays As Global.System.Data.DataColumn
        
        Private columnDeductDay As Global.System.Data.DataColumn
        
        Private columnMaxLateDur As Global.System.Data.DataColumn
        
        Private columnLastModifiedBy As Global.System.Data.DataColumn
        
        Private columnLastModifiedDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblCatagory"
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
        Public ReadOnly Property CATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CATAGORYNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCATAGORYNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LateVerificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLateVerification
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EveryIntervalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEveryInterval
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DeductFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeductFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FromLeaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromLeave
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FromLeave1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromLeave1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LateDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLateDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DeductDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeductDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MaxLateDurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxLateDur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LastModifiedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastModifiedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LastModifiedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastModifiedDate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblCatagoryRow
            Get
                Return CType(Me.Rows(index),tblCatagoryRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblCatagoryRowChanging As tblCatagoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblCatagoryRowChanged As tblCatagoryRowChangeEventHandler
        
    End Class
    
End Class
