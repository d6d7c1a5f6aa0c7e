Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSetupDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSetupRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblSetupRowDeleted As tblSetupRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddtblSetupRow(ByVal row As tblSetupRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddtblSetupRow( _
                    ByVal SETUPID As Integer,  _
                    ByVal PERMISLATEARR As Integer,  _
                    ByVal PERMISEARLYDEP As Integer,  _
                    ByVal DUPLICATECHECKMIN As Integer,  _
                    ByVal ISOVERSTAY As String,  _
                    ByVal S_END As Date,  _
                    ByVal S_OUT As Date,  _
                    ByVal ISOTOUTMINUSSHIFTENDTIME As String,  _
                    ByVal ISOTWRKGHRSMINUSSHIFTHRS As String,  _
                    ByVal ISOTEARLYCOMEPLUSLATEDEP As String,  _
                    ByVal ISOTALL As String,  _
                    ByVal ISOTEARLYCOMING As String,  _
                    ByVal OTEARLYDUR As Integer,  _
                    ByVal OTLATECOMINGDUR As Integer,  _
                    ByVal OTRESTRICTENDDUR As Integer,  _
                    ByVal OTEARLYDEPARTUREDUR As Integer,  _
                    ByVal DEDUCTWOOT As Integer,  _
                    ByVal DEDUCTHOLIDAYOT As Integer,  _
                    ByVal ISPRESENTONWOPRESENT As String,  _
                    ByVal ISPRESENTONHLDPRESENT As String,  _
                    ByVal MAXWRKDURATION As Double,  _
                    ByVal TIME1 As Double,  _
                    ByVal CHECKLATE As Integer,  _
                    ByVal CHECKEARLY As Integer,  _
                    ByVal TIME As Integer,  _
                    ByVal HALF As Integer,  _
                    ByVal _SHORT As Integer,  _
                    ByVal ISAUTOABSENT As String,  _
                    ByVal AUTOSHIFT_LOW As Integer,  _
                    ByVal AUTOSHIFT_UP As Integer,  _
                    ByVal ISAUTOSHIFT As String,  _
                    ByVal ISHALFDAY As String,  _
                    ByVal ISSHORT As String,  _
                    ByVal TWO As String,  _
                    ByVal WOINCLUDE As String,  _
                    ByVal IsOutWork As String,  _
                    ByVal NightShiftFourPunch As String,  _
                    ByVal LinesPerPage As Integer,  _
                    ByVal SkipAfterDepartment As String,  _
                    ByVal meals_rate As Decimal,  _
                    ByVal INOUT As String,  _
                    ByVal SMART As String,  _
                    ByVal ISHELP As String,  _
                    ByVal ATT_ACC As String,  _
                    ByVal OTROUND As String,  _
                    ByVal PREWO As Integer,  _
                    ByVal ISAWA As String,  _
                    ByVal ISPREWO As String,  _
                    ByVal LeaveFinancialYear As String,  _
                    ByVal Online As String,  _
                    ByVal AutoDownload As String,  _
                    ByVal MIS As String,  _
                    ByVal OwMinus As String,  _
                    ByVal LateVerification As String,  _
                    ByVal SMSPassword As String,  _
                    ByVal SMSUserID As String,  _
                    ByVal SMSMessage As String,  _
                    ByVal TimerDur As String,  _
                    ByVal BackDays As String) As tblSetupRow
            Dim rowtblSetupRow As tblSetupRow = CType(Me.NewRow,tblSetupRow)
            Dim columnValuesArray() As Object = New Object() {SETUPID, PERMISLATEARR, PERMISEARLYDEP, DUPLICATECHECKMIN, ISOVERSTAY, S_END, S_OUT, ISOTOUTMINUSSHIFTENDTIME, ISOTWRKGHRSMINUSSHIFTHRS, ISOTEARLYCOMEPLUSLATEDEP, ISOTALL, ISOTEARLYCOMING, OTEARLYDUR, OTLATECOMINGDUR, OTRESTRICTENDDUR, OTEARLYDEPARTUREDUR, DEDUCTWOOT, DEDUCTHOLIDAYOT, ISPRESENTONWOPRESENT, ISPRESENTONHLDPRESENT, MAXWRKDURATION, TIME1, CHECKLATE, CHECKEARLY, TIME, HALF, _SHORT, ISAUTOABSENT, AUTOSHIFT_LOW, AUTOSHIFT_UP, ISAUTOSHIFT, ISHALFDAY, ISSHORT, TWO, WOINCLUDE, IsOutWork, NightShiftFourPunch, LinesPerPage, SkipAfterDepartment, meals_rate, INOUT, SMART, ISHELP, ATT_ACC, OTROUND, PREWO, ISAWA, ISPREWO, LeaveFinancialYear, Online, AutoDownload, MIS, OwMinus, LateVerification, SMSPassword, SMSUserID, SMSMessage, TimerDur, BackDays}
            rowtblSetupRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSetupRow)
            Return rowtblSetupRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindBySETUPID(ByVal SETUPID As Integer) As tblSetupRow
            Return CType(Me.Rows.Find(New Object() {SETUPID}),tblSetupRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSetupDataTable = CType(MyBase.Clone,tblSetupDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSetupDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSETUPID = MyBase.Columns("SETUPID")
            Me.columnPERMISLATEARR = MyBase.Columns("PERMISLATEARR")
            Me.columnPERMISEARLYDEP = MyBase.Columns("PERMISEARLYDEP")
            Me.columnDUPLICATECHECKMIN = MyBase.Columns("DUPLICATECHECKMIN")
            Me.columnISOVERSTAY = MyBase.Columns("ISOVERSTAY")
            Me.columnS_END = MyBase.Columns("S_END")
            Me.columnS_OUT = MyBase.Columns("S_OUT")
            Me.columnISOTOUTMINUSSHIFTENDTIME = MyBase.Columns("ISOTOUTMINUSSHIFTENDTIME")
            Me.columnISOTWRKGHRSMINUSSHIFTHRS = MyBase.Columns("ISOTWRKGHRSMINUSSHIFTHRS")
            Me.columnISOTEARLYCOMEPLUSLATEDEP = MyBase.Columns("ISOTEARLYCOMEPLUSLATEDEP")
            Me.columnISOTALL = MyBase.Columns("ISOTALL")
            Me.columnISOTEARLYCOMING = MyBase.Columns("ISOTEARLYCOMING")
            Me.columnOTEARLYDUR = MyBase.Columns("OTEARLYDUR")
            Me.columnOTLATECOMINGDUR = MyBase.Columns("OTLATECOMINGDUR")
            Me.columnOTRESTRICTENDDUR = MyBase.Columns("OTRESTRICTENDDUR")
            Me.columnOTEARLYDEPARTUREDUR = MyBase.Columns("OTEARLYDEPARTUREDUR")
            Me.columnDEDUCTWOOT = MyBase.Columns("DEDUCTWOOT")
            Me.columnDEDUCTHOLIDAYOT = MyBase.Columns("DEDUCTHOLIDAYOT")
            Me.columnISPRESENTONWOPRESENT = MyBase.Columns("ISPRESENTONWOPRESENT")
            Me.columnISPRESENTONHLDPRESENT = MyBase.Columns("ISPRESENTONHLDPRESENT")
            Me.columnMAXWRKDURATION = MyBase.Columns("MAXWRKDURATION")
            Me.columnTIME1 = MyBase.Columns("TIME1")
            Me.columnCHECKLATE = MyBase.Columns("CHECKLATE")
            Me.columnCHECKEARLY = MyBase.Columns("CHECKEARLY")
            Me.columnTIME = MyBase.Columns("TIME")
            Me.columnHALF = MyBase.Columns("HALF")
            Me.columnSHORT = MyBase.Columns("SHORT")
            Me.columnISAUTOABSENT = MyBase.Columns("ISAUTOABSENT")
            Me.columnAUTOSHIFT_LOW = MyBase.Columns("AUTOSHIFT_LOW")
            Me.columnAUTOSHIFT_UP = MyBase.Columns("AUTOSHIFT_UP")
            Me.columnISAUTOSHIFT = MyBase.Columns("ISAUTOSHIFT")
            Me.columnISHALFDAY = MyBase.Columns("ISHALFDAY")
            Me.columnISSHORT = MyBase.Columns("ISSHORT")
            Me.columnTWO = MyBase.Columns("TWO")
            Me.columnWOINCLUDE = MyBase.Columns("WOINCLUDE")
            Me.columnIsOutWork = MyBase.Columns("IsOutWork")
            Me.columnNightShiftFourPunch = MyBase.Columns("NightShiftFourPunch")
            Me.columnLinesPerPage = MyBase.Columns("LinesPerPage")
            Me.columnSkipAfterDepartment = MyBase.Columns("SkipAfterDepartment")
            Me.columnmeals_rate = MyBase.Columns("meals_rate")
            Me.columnINOUT = MyBase.Columns("INOUT")
            Me.columnSMART = MyBase.Columns("SMART")
            Me.columnISHELP = MyBase.Columns("ISHELP")
            Me.columnATT_ACC = MyBase.Columns("ATT_ACC")
            Me.columnOTROUND = MyBase.Columns("OTROUND")
            Me.columnPREWO = MyBase.Columns("PREWO")
            Me.columnISAWA = MyBase.Columns("ISAWA")
            Me.columnISPREWO = MyBase.Columns("ISPREWO")
            Me.columnLeaveFinancialYear = MyBase.Columns("LeaveFinancialYear")
            Me.columnOnline = MyBase.Columns("Online")
            Me.columnAutoDownload = MyBase.Columns("AutoDownload")
            Me.columnMIS = MyBase.Columns("MIS")
            Me.columnOwMinus = MyBase.Columns("OwMinus")
            Me.columnLateVerification = MyBase.Columns("LateVerification")
            Me.columnSMSPassword = MyBase.Columns("SMSPassword")
            Me.columnSMSUserID = MyBase.Columns("SMSUserID")
            Me.columnSMSMessage = MyBase.Columns("SMSMessage")
            Me.columnTimerDur = MyBase.Columns("TimerDur")
            Me.columnBackDays = MyBase.Columns("BackDays")
        End Sub
        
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
            Me.columnTIME = New Global.System.Data.DataColumn("TIME", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIME)
            Me.columnHALF = New Global.System.Data.DataColumn("HALF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHALF)
            Me.columnSHORT = New Global.System.Data.DataColumn("SHORT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnSHORT.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "SHORTColumn")
            Me.columnSHORT.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnSHORT")
            Me.columnSHORT.ExtendedProperties.Add("Generator_UserColumnName", "SHORT")
            MyBase.Columns.Add(Me.columnSHORT)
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
            Me.columnmeals_rate = New Global.System.Data.DataColumn("meals_rate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnTimerDur = New Global.System.Data.DataColumn("TimerDur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimerDur)
            Me.columnBackDays = New Global.System.Data.DataColumn("BackDays", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackDays)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSETUPID}, true))
            Me.columnSETUPID.AllowDBNull = false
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
            Me.columnTimerDur.MaxLength = 10
            Me.columnBackDays.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewtblSetupRow() As tblSetupRow
            Return CType(Me.NewRow,tblSetupRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSetupRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSetupRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblSetupRowChanged(Me, New tblSetupRowChangeEvent(CType(e.Row,tblSetupRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSetupRowChanging(Me, New tblSetupRowChangeEvent(CType(e.Row,tblSetupRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSetupRowDeleted(Me, New tblSetupRowChangeEvent(CType(e.Row,tblSetupRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSetupRowDeleting(Me, New tblSetupRowChangeEvent(CType(e.Row,tblSetupRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovetblSetupRow(ByVal row As tblSetupRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
