Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TblEmployeeDataTable
        Inherits Global.System.Data.TypedTableBase(Of TblEmployeeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnACTIVE = New Global.System.Data.DataColumn("ACTIVE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACTIVE)
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnEMPNAME = New Global.System.Data.DataColumn("EMPNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMPNAME)
            Me.columnGUARDIANNAME = New Global.System.Data.DataColumn("GUARDIANNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGUARDIANNAME)
            Me.columnDateOFBIRTH = New Global.System.Data.DataColumn("DateOFBIRTH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOFBIRTH)
            Me.columnDateOFJOIN = New Global.System.Data.DataColumn("DateOFJOIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOFJOIN)
            Me.columnPRESENTCARDNO = New Global.System.Data.DataColumn("PRESENTCARDNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRESENTCARDNO)
            Me.columnCOMPANYCODE = New Global.System.Data.DataColumn("COMPANYCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANYCODE)
            Me.columnDEPARTMENTCODE = New Global.System.Data.DataColumn("DEPARTMENTCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEPARTMENTCODE)
            Me.columnCAT = New Global.System.Data.DataColumn("CAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAT)
            Me.columnSEX = New Global.System.Data.DataColumn("SEX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSEX)
            Me.columnISMARRIED = New Global.System.Data.DataColumn("ISMARRIED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISMARRIED)
            Me.columnBUS = New Global.System.Data.DataColumn("BUS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUS)
            Me.columnQUALIFICATION = New Global.System.Data.DataColumn("QUALIFICATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQUALIFICATION)
            Me.columnEXPERIENCE = New Global.System.Data.DataColumn("EXPERIENCE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXPERIENCE)
            Me.columnDESIGNATION = New Global.System.Data.DataColumn("DESIGNATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESIGNATION)
            Me.columnADDRESS1 = New Global.System.Data.DataColumn("ADDRESS1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADDRESS1)
            Me.columnPINCODE1 = New Global.System.Data.DataColumn("PINCODE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPINCODE1)
            Me.columnTELEPHONE1 = New Global.System.Data.DataColumn("TELEPHONE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTELEPHONE1)
            Me.columnE_MAIL1 = New Global.System.Data.DataColumn("E_MAIL1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE_MAIL1)
            Me.columnADDRESS2 = New Global.System.Data.DataColumn("ADDRESS2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADDRESS2)
            Me.columnPINCODE2 = New Global.System.Data.DataColumn("PINCODE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPINCODE2)
            Me.columnTELEPHONE2 = New Global.System.Data.DataColumn("TELEPHONE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTELEPHONE2)
            Me.columnBLOODGROUP = New Global.System.Data.DataColumn("BLOODGROUP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLOODGROUP)
            Me.columnEMPPHOTO = New Global.System.Data.DataColumn("EMPPHOTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMPPHOTO)
            Me.columnEMPSIGNATURE = New Global.System.Data.DataColumn("EMPSIGNATURE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMPSIGNATURE)
            Me.columnDivisionCode = New Global.System.Data.DataColumn("DivisionCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDivisionCode)
            Me.columnGradeCode = New Global.System.Data.DataColumn("GradeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGradeCode)
            Me.columnLeavingdate = New Global.System.Data.DataColumn("Leavingdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeavingdate)
            Me.columnLeavingReason = New Global.System.Data.DataColumn("LeavingReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeavingReason)
            Me.columnVehicleNo = New Global.System.Data.DataColumn("VehicleNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVehicleNo)
            Me.columnPFNO = New Global.System.Data.DataColumn("PFNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFNO)
            Me.columnPF_NO = New Global.System.Data.DataColumn("PF_NO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPF_NO)
            Me.columnESINO = New Global.System.Data.DataColumn("ESINO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESINO)
            Me.columnAUTHORISEDMACHINE = New Global.System.Data.DataColumn("AUTHORISEDMACHINE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTHORISEDMACHINE)
            Me.columnEMPTYPE = New Global.System.Data.DataColumn("EMPTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMPTYPE)
            Me.columnBankAcc = New Global.System.Data.DataColumn("BankAcc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAcc)
            Me.columnbankCODE = New Global.System.Data.DataColumn("bankCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankCODE)
            Me.columnReporting1 = New Global.System.Data.DataColumn("Reporting1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReporting1)
            Me.columnReporting2 = New Global.System.Data.DataColumn("Reporting2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReporting2)
            Me.columnBRANCHCODE = New Global.System.Data.DataColumn("BRANCHCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBRANCHCODE)
            Me.columnDESPANSARYCODE = New Global.System.Data.DataColumn("DESPANSARYCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESPANSARYCODE)
            Me.columnValidityStartDate = New Global.System.Data.DataColumn("ValidityStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValidityStartDate)
            Me.columnValidityEndDate = New Global.System.Data.DataColumn("ValidityEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValidityEndDate)
            Me.columnEmployeeGroupId = New Global.System.Data.DataColumn("EmployeeGroupId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeGroupId)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.columnMachineCard = New Global.System.Data.DataColumn("MachineCard", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMachineCard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPAYCODE}, true))
            Me.columnACTIVE.MaxLength = 1
            Me.columnPAYCODE.AllowDBNull = false
            Me.columnPAYCODE.Unique = true
            Me.columnPAYCODE.MaxLength = 12
            Me.columnEMPNAME.MaxLength = 25
            Me.columnGUARDIANNAME.MaxLength = 30
            Me.columnPRESENTCARDNO.AllowDBNull = false
            Me.columnPRESENTCARDNO.MaxLength = 12
            Me.columnCOMPANYCODE.MaxLength = 5
            Me.columnDEPARTMENTCODE.MaxLength = 3
            Me.columnCAT.MaxLength = 3
            Me.columnSEX.MaxLength = 1
            Me.columnISMARRIED.MaxLength = 1
            Me.columnBUS.MaxLength = 10
            Me.columnQUALIFICATION.MaxLength = 20
            Me.columnEXPERIENCE.MaxLength = 20
            Me.columnDESIGNATION.MaxLength = 25
            Me.columnADDRESS1.MaxLength = 100
            Me.columnPINCODE1.MaxLength = 8
            Me.columnTELEPHONE1.MaxLength = 20
            Me.columnE_MAIL1.MaxLength = 50
            Me.columnADDRESS2.MaxLength = 100
            Me.columnPINCODE2.MaxLength = 10
            Me.columnTELEPHONE2.MaxLength = 20
            Me.columnBLOODGROUP.MaxLength = 3
            Me.columnEMPPHOTO.MaxLength = 100
            Me.columnEMPSIGNATURE.MaxLength = 100
            Me.columnDivisionCode.MaxLength = 3
            Me.columnGradeCode.MaxLength = 3
            Me.columnLeavingReason.MaxLength = 35
            Me.columnVehicleNo.MaxLength = 15
            Me.columnPFNO.MaxLength = 12
            Me.columnESINO.MaxLength = 12
            Me.columnAUTHORISEDMACHINE.MaxLength = 150
            Me.columnEMPTYPE.MaxLength = 1
            Me.columnBankAcc.MaxLength = 25
            Me.columnbankCODE.MaxLength = 3
            Me.columnReporting1.MaxLength = 10
            Me.columnReporting2.MaxLength = 10
            Me.columnBRANCHCODE.MaxLength = 3
            Me.columnDESPANSARYCODE.MaxLength = 3
            Me.columnEmployeeGroupId.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewTblEmployeeRow() As TblEmployeeRow
            Return CType(Me.NewRow,TblEmployeeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TblEmployeeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TblEmployeeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TblEmployeeRowChanged(Me, New TblEmployeeRowChangeEvent(CType(e.Row,TblEmployeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TblEmployeeRowChanging(Me, New TblEmployeeRowChangeEvent(CType(e.Row,TblEmployeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TblEmployeeRowDeleted(Me, New TblEmployeeRowChangeEvent(CType(e.Row,TblEmployeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TblEmployeeRowDeleting(Me, New TblEmployeeRowChangeEvent(CType(e.Row,TblEmployeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveTblEmployeeRow(ByVal row As TblEmployeeRow)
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
            attribute2.FixedValue = "TblEmployeeDataTable"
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
    Partial Public Class TblEmployee1DataTable
        Inherits Global.System.Data.TypedTableBase(Of TblEmployee1Row)
        
        Private columnACTIVE As Global.System.Data.DataColumn
        
        Private columnPAYCODE As Global.System.Data.DataColumn
        
        Private columnEMPNAME As Global.System.Data.DataColumn
        
        Private columnGUARDIANNAME As Global.System.Data.DataColumn
        
        Private columnDateOFBIRTH As Global.System.Data.DataColumn
        
        Private columnDateOFJOIN As Global.System.Data.DataColumn
        
        Private columnPRESENTCARDNO As Global.System.Data.DataColumn
        
        Private columnCOMPANYCODE As Global.System.Data.DataColumn
        
        Private columnDEPARTMENTCODE As Global.System.Data.DataColumn
        
        Private columnCAT As Global.System.Data.DataColumn
        
        Private columnSEX As Global.System.Data.DataColumn
        
        Private columnISMARRIED As Global.System.Data.DataColumn
        
        Private columnBUS As Global.System.Data.DataColumn
        
        Private columnQUALIFICATION As Global.System.Data.DataColumn
        
        Private columnEXPERIENCE As Global.System.Data.DataColumn
        
        Private columnDESIGNATION As Global.System.Data.DataColumn
        
        Private columnADDRESS1 As Global.System.Data.DataColumn
        
        Private columnPINCODE1 As Global.System.Data.DataColumn
        
        Private columnTELEPHONE1 As Global.System.Data.DataColumn
        
        Private columnE_MAIL1 As Global.System.Data.DataColumn
        
        Private columnADDRESS2 As Global.System.Data.DataColumn
        
        Private columnPINCODE2 As Global.System.Data.DataColumn
        
        Private columnTELEPHONE2 As Global.System.Data.DataColumn
        
        Private columnBLOODGROUP As Global.System.Data.DataColumn
        
        Private columnEMPPHOTO As Global.System.Data.DataColumn
        
        Private columnEMPSIGNATURE As Global.System.Data.DataColumn
        
        Private columnDivisionCode As Global.System.Data.DataColumn
        
        Private columnGradeCode As Global.System.Data.DataColumn
        
        Private columnLeavingdate As Global.System.Data.DataColumn
        
        Private columnLeavingReason As Global.System.Data.DataColumn
        
        Private columnVehicleNo As Global.System.Data.DataColumn
        
        Private columnPFNO As Global.System.Data.DataColumn
        
        Private columnPF_NO As Global.System.Data.DataColumn
        
        Private columnESINO As Global.System.Data.DataColumn
        
        Private columnAUTHORISEDMACHINE As Global.System.Data.DataColumn
        
        Private columnEMPTYPE As Global.System.Data.DataColumn
        
        Private columnBankAcc As Global.System.Data.DataColumn
        
        Private columnbankCODE As Global.System.Data.DataColumn
        
        Private columnReporting1 As Global.System.Data.DataColumn
        
        Private columnReporting2 As Global.System.Data.DataColumn
        
        Private columnBRANCHCODE As Global.System.Data.DataColumn
        
        Private columnDESPANSARYCODE As Global.System.Data.DataColumn
        
        Private columnValidityStartDate As Global.System.Data.DataColumn
        
        Private columnValidityEndDate As Global.System.Data.DataColumn
        
        Private columnEmployeeGroupId As Global.System.Data.DataColumn
        
        Private columnLastModifiedBy As Global.System.Data.DataColumn
        
        Private columnLastModifiedDate As Global.System.Data.DataColumn
        
        Private columnMachineCard As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TblEmployee1"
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
        Public ReadOnly Property ACTIVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACTIVE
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EMPNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMPNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property GUARDIANNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGUARDIANNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DateOFBIRTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateOFBIRTH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DateOFJOINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateOFJOIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PRESENTCARDNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRESENTCARDNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property COMPANYCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANYCODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DEPARTMENTCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEPARTMENTCODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SEXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSEX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ISMARRIEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISMARRIED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property BUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property QUALIFICATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQUALIFICATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EXPERIENCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXPERIENCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESIGNATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESIGNATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ADDRESS1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnADDRESS1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PINCODE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPINCODE1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TELEPHONE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTELEPHONE1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property E_MAIL1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnE_MAIL1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ADDRESS2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnADDRESS2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PINCODE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPINCODE2
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TblEmployee1RowChanging As TblEmployee1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TblEmployee1RowChanged As TblEmployee1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TblEmployee1RowDeleting As TblEmployee1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TblEmployee1RowDeleted As TblEmployee1RowChangeEventHandler
        
    End Class
    
End Class
