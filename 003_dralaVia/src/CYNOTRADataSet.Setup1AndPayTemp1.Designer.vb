Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSetup1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSetup1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSETUPID = New Global.System.Data.DataColumn("SETUPID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSETUPID)
            Me.columnPERMISLATEARR = New Global.System.Data.DataColumn("PERMISLATEARR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERMISLATEARR)
            Me.columnPERMISEARLYDEP = New Global.System.Data.DataColumn("PERMISEARLYDEP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERMISEARLYDEP)
            Me.columnDUPLICATECHECKMIN = New Global.System.Data.DataColumn("DUPLICATECHECKMIN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDUPLICATECHECKMIN)
            Me.columnISOVERSTAY = New Global.System.Data.DataColumn("ISOVERSTAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOVERSTAY)
            Me.columnS_END = New Global.System.Data.DataColumn("S_END", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_END)
            Me.columnS_OUT = New Global.System.Data.DataColumn("S_OUT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_OUT)
            Me.columnISOTOUTMINUSSHIFTENDTIME = New Global.System.Data.DataColumn("ISOTOUTMINUSSHIFTENDTIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOTOUTMINUSSHIFTENDTIME)
            Me.columnISOTWRKGHRSMINUSSHIFTHRS = New Global.System.Data.DataColumn("ISOTWRKGHRSMINUSSHIFTHRS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOTWRKGHRSMINUSSHIFTHRS)
            Me.columnISOTEARLYCOMEPLUSLATEDEP = New Global.System.Data.DataColumn("ISOTEARLYCOMEPLUSLATEDEP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOTEARLYCOMEPLUSLATEDEP)
            Me.columnISOTALL = New Global.System.Data.DataColumn("ISOTALL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOTALL)
            Me.columnISOTEARLYCOMING = New Global.System.Data.DataColumn("ISOTEARLYCOMING", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOTEARLYCOMING)
            Me.columnOTEARLYDUR = New Global.System.Data.DataColumn("OTEARLYDUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTEARLYDUR)
            Me.columnOTLATECOMINGDUR = New Global.System.Data.DataColumn("OTLATECOMINGDUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTLATECOMINGDUR)
            Me.columnOTRESTRICTENDDUR = New Global.System.Data.DataColumn("OTRESTRICTENDDUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTRESTRICTENDDUR)
            Me.columnOTEARLYDEPARTUREDUR = New Global.System.Data.DataColumn("OTEARLYDEPARTUREDUR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTEARLYDEPARTUREDUR)
            Me.columnDEDUCTWOOT = New Global.System.Data.DataColumn("DEDUCTWOOT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEDUCTWOOT)
            Me.columnDEDUCTHOLIDAYOT = New Global.System.Data.DataColumn("DEDUCTHOLIDAYOT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEDUCTHOLIDAYOT)
            Me.columnISPRESENTONWOPRESENT = New Global.System.Data.DataColumn("ISPRESENTONWOPRESENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISPRESENTONWOPRESENT)
            Me.columnISPRESENTONHLDPRESENT = New Global.System.Data.DataColumn("ISPRESENTONHLDPRESENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISPRESENTONHLDPRESENT)
            Me.columnMAXWRKDURATION = New Global.System.Data.DataColumn("MAXWRKDURATION", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAXWRKDURATION)
            Me.columnTIME1 = New Global.System.Data.DataColumn("TIME1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIME1)
            Me.columnCHECKLATE = New Global.System.Data.DataColumn("CHECKLATE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHECKLATE)
            Me.columnCHECKEARLY = New Global.System.Data.DataColumn("CHECKEARLY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHECKEARLY)
            Me.columnTIME_1 = New Global.System.Data.DataColumn("TIME_1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIME_1)
            Me.columnHALF = New Global.System.Data.DataColumn("HALF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHALF)
            Me.columnSHORT1 = New Global.System.Data.DataColumn("SHORT1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHORT1)
            Me.columnISAUTOABSENT = New Global.System.Data.DataColumn("ISAUTOABSENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISAUTOABSENT)
            Me.columnAUTOSHIFT_LOW = New Global.System.Data.DataColumn("AUTOSHIFT_LOW", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTOSHIFT_LOW)
            Me.columnAUTOSHIFT_UP = New Global.System.Data.DataColumn("AUTOSHIFT_UP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTOSHIFT_UP)
            Me.columnISAUTOSHIFT = New Global.System.Data.DataColumn("ISAUTOSHIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISAUTOSHIFT)
            Me.columnISHALFDAY = New Global.System.Data.DataColumn("ISHALFDAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISHALFDAY)
            Me.columnISSHORT = New Global.System.Data.DataColumn("ISSHORT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISSHORT)
            Me.columnTWO = New Global.System.Data.DataColumn("TWO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTWO)
            Me.columnWOINCLUDE = New Global.System.Data.DataColumn("WOINCLUDE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOINCLUDE)
            Me.columnIsOutWork = New Global.System.Data.DataColumn("IsOutWork", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsOutWork)
            Me.columnNightShiftFourPunch = New Global.System.Data.DataColumn("NightShiftFourPunch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNightShiftFourPunch)
            Me.columnLinesPerPage = New Global.System.Data.DataColumn("LinesPerPage", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinesPerPage)
            Me.columnSkipAfterDepartment = New Global.System.Data.DataColumn("SkipAfterDepartment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSkipAfterDepartment)
            Me.columnmeals_rate = New Global.System.Data.DataColumn("meals_rate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmeals_rate)
            Me.columnINOUT = New Global.System.Data.DataColumn("INOUT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINOUT)
            Me.columnSMART = New Global.System.Data.DataColumn("SMART", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMART)
            Me.columnISHELP = New Global.System.Data.DataColumn("ISHELP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISHELP)
            Me.columnATT_ACC = New Global.System.Data.DataColumn("ATT_ACC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnATT_ACC)
            Me.columnOTROUND = New Global.System.Data.DataColumn("OTROUND", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTROUND)
            Me.columnPREWO = New Global.System.Data.DataColumn("PREWO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPREWO)
            Me.columnISAWA = New Global.System.Data.DataColumn("ISAWA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISAWA)
            Me.columnISPREWO = New Global.System.Data.DataColumn("ISPREWO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISPREWO)
            Me.columnLeaveFinancialYear = New Global.System.Data.DataColumn("LeaveFinancialYear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveFinancialYear)
            Me.columnOnline = New Global.System.Data.DataColumn("Online", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOnline)
            Me.columnAutoDownload = New Global.System.Data.DataColumn("AutoDownload", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoDownload)
            Me.columnMIS = New Global.System.Data.DataColumn("MIS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMIS)
            Me.columnOwMinus = New Global.System.Data.DataColumn("OwMinus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwMinus)
            Me.columnLateVerification = New Global.System.Data.DataColumn("LateVerification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLateVerification)
            Me.columnSMSPassword = New Global.System.Data.DataColumn("SMSPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMSPassword)
            Me.columnSMSUserID = New Global.System.Data.DataColumn("SMSUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMSUserID)
            Me.columnSMSMessage = New Global.System.Data.DataColumn("SMSMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMSMessage)
            Me.columnisNepali = New Global.System.Data.DataColumn("isNepali", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnisNepali)
            Me.columnTimerDur = New Global.System.Data.DataColumn("TimerDur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimerDur)
            Me.columnBackDays = New Global.System.Data.DataColumn("BackDays", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackDays)
            Me.columnBioPort = New Global.System.Data.DataColumn("BioPort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBioPort)
            Me.columnZKPort = New Global.System.Data.DataColumn("ZKPort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZKPort)
            Me.columncanteen = New Global.System.Data.DataColumn("canteen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncanteen)
            Me.columnvisitor = New Global.System.Data.DataColumn("visitor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvisitor)
            Me.columnCreateEmpPunchDwnld = New Global.System.Data.DataColumn("CreateEmpPunchDwnld", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateEmpPunchDwnld)
            Me.columnStartRealTime = New Global.System.Data.DataColumn("StartRealTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartRealTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSETUPID}, false))
            Me.columnSETUPID.Unique = true
            Me.columnISOVERSTAY.MaxLength = 1
            Me.columnISOTOUTMINUSSHIFTENDTIME.MaxLength = 1
            Me.columnISOTWRKGHRSMINUSSHIFTHRS.MaxLength = 1
            Me.columnISOTEARLYCOMEPLUSLATEDEP.MaxLength = 1
            Me.columnISOTALL.MaxLength = 1
            Me.columnISOTEARLYCOMING.MaxLength = 1
            Me.columnISPRESENTONWOPRESENT.MaxLength = 1
            Me.columnISPRESENTONHLDPRESENT.MaxLength = 1
            Me.columnISAUTOABSENT.MaxLength = 1
            Me.columnISAUTOSHIFT.MaxLength = 1
            Me.columnISHALFDAY.MaxLength = 1
            Me.columnISSHORT.MaxLength = 1
            Me.columnTWO.MaxLength = 1
            Me.columnWOINCLUDE.MaxLength = 1
            Me.columnIsOutWork.MaxLength = 1
            Me.columnNightShiftFourPunch.MaxLength = 1
            Me.columnSkipAfterDepartment.MaxLength = 1
            Me.columnINOUT.MaxLength = 1
            Me.columnSMART.MaxLength = 1
            Me.columnISHELP.MaxLength = 1
            Me.columnATT_ACC.MaxLength = 1
            Me.columnOTROUND.MaxLength = 1
            Me.columnISAWA.MaxLength = 1
            Me.columnISPREWO.MaxLength = 1
            Me.columnLeaveFinancialYear.MaxLength = 1
            Me.columnOnline.MaxLength = 1
            Me.columnAutoDownload.MaxLength = 1
            Me.columnMIS.MaxLength = 1
            Me.columnOwMinus.MaxLength = 1
            Me.columnLateVerification.MaxLength = 1
            Me.columnSMSPassword.MaxLength = 25
            Me.columnSMSUserID.MaxLength = 25
            Me.columnSMSMessage.MaxLength = 255
            Me.columnisNepali.MaxLength = 1
            Me.columnTimerDur.MaxLength = 10
            Me.columnBackDays.MaxLength = 10
            Me.columnBioPort.MaxLength = 536870910
            Me.columnZKPort.MaxLength = 536870910
            Me.columncanteen.MaxLength = 1
            Me.columnvisitor.MaxLength = 1
            Me.columnCreateEmpPunchDwnld.MaxLength = 1
            Me.columnStartRealTime.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewtblSetup1Row() As tblSetup1Row
            Return CType(Me.NewRow,tblSetup1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSetup1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSetup1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblSetup1RowChangedEvent) Is Nothing) Then
                RaiseEvent tblSetup1RowChanged(Me, New tblSetup1RowChangeEvent(CType(e.Row,tblSetup1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblSetup1RowChangingEvent) Is Nothing) Then
                RaiseEvent tblSetup1RowChanging(Me, New tblSetup1RowChangeEvent(CType(e.Row,tblSetup1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblSetup1RowDeletedEvent) Is Nothing) Then
                RaiseEvent tblSetup1RowDeleted(Me, New tblSetup1RowChangeEvent(CType(e.Row,tblSetup1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblSetup1RowDeletingEvent) Is Nothing) Then
                RaiseEvent tblSetup1RowDeleting(Me, New tblSetup1RowChangeEvent(CType(e.Row,tblSetup1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovetblSetup1Row(ByVal row As tblSetup1Row)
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
            attribute2.FixedValue = "tblSetup1DataTable"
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
    Partial Public Class PAY_TEMP1DataTable
        Inherits Global.System.Data.TypedTableBase(Of PAY_TEMP1Row)
        
        Private columnPAYCODE As Global.System.Data.DataColumn
        
        Private columnVBASIC As Global.System.Data.DataColumn
        
        Private columnVSALARY As Global.System.Data.DataColumn
        
        Private columnVDA_RATE As Global.System.Data.DataColumn
        
        Private columnVDA_F As Global.System.Data.DataColumn
        
        Private columnVDA_AMT As Global.System.Data.DataColumn
        
        Private columnVMED_RATE As Global.System.Data.DataColumn
        
        Private columnVMED_F As Global.System.Data.DataColumn
        
        Private columnVMED_AMT As Global.System.Data.DataColumn
        
        Private columnVCONV_RATE As Global.System.Data.DataColumn
        
        Private columnVCONV_F As Global.System.Data.DataColumn
        
        Private columnVCONV_AMT As Global.System.Data.DataColumn
        
        Private columnVHRA_RATE As Global.System.Data.DataColumn
        
        Private columnVHRA_F As Global.System.Data.DataColumn
        
        Private columnVHRA_AMT As Global.System.Data.DataColumn
        
        Private columnVOT As Global.System.Data.DataColumn
        
        Private columnVOT_RATE As Global.System.Data.DataColumn
        
        Private columnVOT_FLAG As Global.System.Data.DataColumn
        
        Private columnVOT_AMT As Global.System.Data.DataColumn
        
        Private columnVI_1 As Global.System.Data.DataColumn
        
        Private columnVIT_1 As Global.System.Data.DataColumn
        
        Private columnVI_1_AMT As Global.System.Data.DataColumn
        
        Private columnVI_2 As Global.System.Data.DataColumn
        
        Private columnVIT_2 As Global.System.Data.DataColumn
        
        Private columnVI_2_AMT As Global.System.Data.DataColumn
        
        Private columnVI_3 As Global.System.Data.DataColumn
        
        Private columnVIT_3 As Global.System.Data.DataColumn
        
        Private columnVI_3_AMT As Global.System.Data.DataColumn
        
        Private columnVI_4 As Global.System.Data.DataColumn
        
        Private columnVIT_4 As Global.System.Data.DataColumn
        
        Private columnVI_4_AMT As Global.System.Data.DataColumn
        
        Private columnVI_5 As Global.System.Data.DataColumn
        
        Private columnVIT_5 As Global.System.Data.DataColumn
        
        Private columnVI_5_AMT As Global.System.Data.DataColumn
        
        Private columnVI_6 As Global.System.Data.DataColumn
        
        Private columnVIT_6 As Global.System.Data.DataColumn
        
        Private columnVI_6_AMT As Global.System.Data.DataColumn
        
        Private columnVI_7 As Global.System.Data.DataColumn
        
        Private columnVIT_7 As Global.System.Data.DataColumn
        
        Private columnVI_7_AMT As Global.System.Data.DataColumn
        
        Private columnVI_8 As Global.System.Data.DataColumn
        
        Private columnVIT_8 As Global.System.Data.DataColumn
        
        Private columnVI_8_AMT As Global.System.Data.DataColumn
        
        Private columnVI_9 As Global.System.Data.DataColumn
        
        Private columnVIT_9 As Global.System.Data.DataColumn
        
        Private columnVI_9_AMT As Global.System.Data.DataColumn
        
        Private columnVI_10 As Global.System.Data.DataColumn
        
        Private columnVIT_10 As Global.System.Data.DataColumn
        
        Private columnVI_10_AMT As Global.System.Data.DataColumn
        
        Private columnPF_ALLOWED As Global.System.Data.DataColumn
        
        Private columnESI_ALLOWED As Global.System.Data.DataColumn
        
        Private columnVPF_ALLOWED As Global.System.Data.DataColumn
        
        Private columnPROF_TAX_ALLOWED As Global.System.Data.DataColumn
        
        Private columnPROF_TAX_AMT As Global.System.Data.DataColumn
        
        Private columnVPF_AMT As Global.System.Data.DataColumn
        
        Private columnVVPF_AMT As Global.System.Data.DataColumn
        
        Private columnVEPF_AMT As Global.System.Data.DataColumn
        
        Private columnVFPF_AMT As Global.System.Data.DataColumn
        
        Private columnVESI_AMT As Global.System.Data.DataColumn
        
        Private columnVTDS_RATE As Global.System.Data.DataColumn
        
        Private columnVTDS_F As Global.System.Data.DataColumn
        
        Private columnVTDS_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_1 As Global.System.Data.DataColumn
        
        Private columnVD_1 As Global.System.Data.DataColumn
        
        Private columnVD_1_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_2 As Global.System.Data.DataColumn
        
        Private columnVD_2 As Global.System.Data.DataColumn
        
        Private columnVD_2_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_3 As Global.System.Data.DataColumn
        
        Private columnVD_3 As Global.System.Data.DataColumn
        
        Private columnVD_3_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_4 As Global.System.Data.DataColumn
        
        Private columnVD_4 As Global.System.Data.DataColumn
        
        Private columnVD_4_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_5 As Global.System.Data.DataColumn
        
        Private columnVD_5 As Global.System.Data.DataColumn
        
        Private columnVD_5_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_6 As Global.System.Data.DataColumn
        
        Private columnVD_6 As Global.System.Data.DataColumn
        
        Private columnVD_6_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_7 As Global.System.Data.DataColumn
        
        Private columnVD_7 As Global.System.Data.DataColumn
        
        Private columnVD_7_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_8 As Global.System.Data.DataColumn
        
        Private columnVD_8 As Global.System.Data.DataColumn
        
        Private columnVD_8_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_9 As Global.System.Data.DataColumn
        
        Private columnVD_9 As Global.System.Data.DataColumn
        
        Private columnVD_9_AMT As Global.System.Data.DataColumn
        
        Private columnVDT_10 As Global.System.Data.DataColumn
        
        Private columnVD_10 As Global.System.Data.DataColumn
        
        Private columnVD_10_AMT As Global.System.Data.DataColumn
        
        Private columnVFINE As Global.System.Data.DataColumn
        
        Private columnVADVANCE As Global.System.Data.DataColumn
        
        Private columnVPRE As Global.System.Data.DataColumn
        
        Private columnVABS As Global.System.Data.DataColumn
        
        Private columnVHLD As Global.System.Data.DataColumn
        
        Private columnVWO As Global.System.Data.DataColumn
        
        Private columnVCL As Global.System.Data.DataColumn
        
        Private columnVSL As Global.System.Data.DataColumn
        
        Private columnVPL_EL As Global.System.Data.DataColumn
        
        Private columnVOTHER_LV As Global.System.Data.DataColumn
        
        Private columnVLEAVE As Global.System.Data.DataColumn
        
        Private columnVTDAYS As Global.System.Data.DataColumn
        
        Private columnVTOTAL_DAY As Global.System.Data.DataColumn
        
        Private columnVLATE As Global.System.Data.DataColumn
        
        Private columnVT_LATE As Global.System.Data.DataColumn
        
        Private columnVEARLY As Global.System.Data.DataColumn
        
        Private columnVT_EARLY As Global.System.Data.DataColumn
        
        Private columnMON_YEAR As Global.System.Data.DataColumn
        
        Private columnAMTONPF As Global.System.Data.DataColumn
        
        Private columnAMTONVPF As Global.System.Data.DataColumn
        
        Private columnAMTONESI As Global.System.Data.DataColumn
        
        Private columnESIONOT As Global.System.Data.DataColumn
        
        Private columnVDES_1 As Global.System.Data.DataColumn
        
        Private columnVDES_2 As Global.System.Data.DataColumn
        
        Private columnVDES_3 As Global.System.Data.DataColumn
        
        Private columnVDES_4 As Global.System.Data.DataColumn
        
        Private columnVDES_5 As Global.System.Data.DataColumn
        
        Private columnVDES_6 As Global.System.Data.DataColumn
        
        Private columnVDES_7 As Global.System.Data.DataColumn
        
        Private columnVDES_8 As Global.System.Data.DataColumn
        
        Private columnVDES_9 As Global.System.Data.DataColumn
        
        Private columnVDES_10 As Global.System.Data.DataColumn
        
        Private columnVIES_1 As Global.System.Data.DataColumn
        
        Private columnVIES_2 As Global.System.Data.DataColumn
        
        Private columnVIES_3 As Global.System.Data.DataColumn
        
        Private columnVIES_4 As Global.System.Data.DataColumn
        
        Private columnVIES_5 As Global.System.Data.DataColumn
        
        Private columnVIES_6 As Global.System.Data.DataColumn
        
        Private columnVIES_7 As Global.System.Data.DataColumn
        
        Private columnVIES_8 As Global.System.Data.DataColumn
        
        Private columnVIES_9 As Global.System.Data.DataColumn
        
        Private columnVIES_10 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PAY_TEMP1RowChanging As PAY_TEMP1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PAY_TEMP1RowChanged As PAY_TEMP1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PAY_TEMP1RowDeleting As PAY_TEMP1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PAY_TEMP1RowDeleted As PAY_TEMP1RowChangeEventHandler
        
    End Class
    
End Class
