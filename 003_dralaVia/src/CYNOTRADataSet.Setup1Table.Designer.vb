Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSetup1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSetup1Row)
        
        Private columnSETUPID As Global.System.Data.DataColumn
        
        Private columnPERMISLATEARR As Global.System.Data.DataColumn
        
        Private columnPERMISEARLYDEP As Global.System.Data.DataColumn
        
        Private columnDUPLICATECHECKMIN As Global.System.Data.DataColumn
        
        Private columnISOVERSTAY As Global.System.Data.DataColumn
        
        Private columnS_END As Global.System.Data.DataColumn
        
        Private columnS_OUT As Global.System.Data.DataColumn
        
        Private columnISOTOUTMINUSSHIFTENDTIME As Global.System.Data.DataColumn
        
        Private columnISOTWRKGHRSMINUSSHIFTHRS As Global.System.Data.DataColumn
        
        Private columnISOTEARLYCOMEPLUSLATEDEP As Global.System.Data.DataColumn
        
        Private columnISOTALL As Global.System.Data.DataColumn
        
        Private columnISOTEARLYCOMING As Global.System.Data.DataColumn
        
        Private columnOTEARLYDUR As Global.System.Data.DataColumn
        
        Private columnOTLATECOMINGDUR As Global.System.Data.DataColumn
        
        Private columnOTRESTRICTENDDUR As Global.System.Data.DataColumn
        
        Private columnOTEARLYDEPARTUREDUR As Global.System.Data.DataColumn
        
        Private columnDEDUCTWOOT As Global.System.Data.DataColumn
        
        Private columnDEDUCTHOLIDAYOT As Global.System.Data.DataColumn
        
        Private columnISPRESENTONWOPRESENT As Global.System.Data.DataColumn
        
        Private columnISPRESENTONHLDPRESENT As Global.System.Data.DataColumn
        
        Private columnMAXWRKDURATION As Global.System.Data.DataColumn
        
        Private columnTIME1 As Global.System.Data.DataColumn
        
        Private columnCHECKLATE As Global.System.Data.DataColumn
        
        Private columnCHECKEARLY As Global.System.Data.DataColumn
        
        Private columnTIME_1 As Global.System.Data.DataColumn
        
        Private columnHALF As Global.System.Data.DataColumn
        
        Private columnSHORT1 As Global.System.Data.DataColumn
        
        Private columnISAUTOABSENT As Global.System.Data.DataColumn
        
        Private columnAUTOSHIFT_LOW As Global.System.Data.DataColumn
        
        Private columnAUTOSHIFT_UP As Global.System.Data.DataColumn
        
        Private columnISAUTOSHIFT As Global.System.Data.DataColumn
        
        Private columnISHALFDAY As Global.System.Data.DataColumn
        
        Private columnISSHORT As Global.System.Data.DataColumn
        
        Private columnTWO As Global.System.Data.DataColumn
        
        Private columnWOINCLUDE As Global.System.Data.DataColumn
        
        Private columnIsOutWork As Global.System.Data.DataColumn
        
        Private columnNightShiftFourPunch As Global.System.Data.DataColumn
        
        Private columnLinesPerPage As Global.System.Data.DataColumn
        
        Private columnSkipAfterDepartment As Global.System.Data.DataColumn
        
        Private columnmeals_rate As Global.System.Data.DataColumn
        
        Private columnINOUT As Global.System.Data.DataColumn
        
        Private columnSMART As Global.System.Data.DataColumn
        
        Private columnISHELP As Global.System.Data.DataColumn
        
        Private columnATT_ACC As Global.System.Data.DataColumn
        
        Private columnOTROUND As Global.System.Data.DataColumn
        
        Private columnPREWO As Global.System.Data.DataColumn
        
        Private columnISAWA As Global.System.Data.DataColumn
        
        Private columnISPREWO As Global.System.Data.DataColumn
        
        Private columnLeaveFinancialYear As Global.System.Data.DataColumn
        
        Private columnOnline As Global.System.Data.DataColumn
        
        Private columnAutoDownload As Global.System.Data.DataColumn
        
        Private columnMIS As Global.System.Data.DataColumn
        
        Private columnOwMinus As Global.System.Data.DataColumn
        
        Private columnLateVerification As Global.System.Data.DataColumn
        
        Private columnSMSPassword As Global.System.Data.DataColumn
        
        Private columnSMSUserID As Global.System.Data.DataColumn
        
        Private columnSMSMessage As Global.System.Data.DataColumn
        
        Private columnisNepali As Global.System.Data.DataColumn
        
        Private columnTimerDur As Global.System.Data.DataColumn
        
        Private columnBackDays As Global.System.Data.DataColumn
        
        Private columnBioPort As Global.System.Data.DataColumn
        
        Private columnZKPort As Global.System.Data.DataColumn
        
        Private columncanteen As Global.System.Data.DataColumn
        
        Private columnvisitor As Global.System.Data.DataColumn
        
        Private columnCreateEmpPunchDwnld As Global.System.Data.DataColumn
        
        Private columnStartRealTime As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblSetup1RowChanging As tblSetup1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblSetup1RowChanged As tblSetup1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblSetup1RowDeleting As tblSetup1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblSetup1RowDeleted As tblSetup1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddtblSetup1Row(ByVal row As tblSetup1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddtblSetup1Row( _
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
                    ByVal TIME_1 As Integer,  _
                    ByVal HALF As Integer,  _
                    ByVal SHORT1 As Integer,  _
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
                    ByVal meals_rate As Double,  _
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
                    ByVal isNepali As String,  _
                    ByVal TimerDur As String,  _
                    ByVal BackDays As String,  _
                    ByVal BioPort As String,  _
                    ByVal ZKPort As String,  _
                    ByVal canteen As String,  _
                    ByVal visitor As String,  _
                    ByVal CreateEmpPunchDwnld As String,  _
                    ByVal StartRealTime As String) As tblSetup1Row
            Dim rowtblSetup1Row As tblSetup1Row = CType(Me.NewRow,tblSetup1Row)
            Dim columnValuesArray() As Object = New Object() {SETUPID, PERMISLATEARR, PERMISEARLYDEP, DUPLICATECHECKMIN, ISOVERSTAY, S_END, S_OUT, ISOTOUTMINUSSHIFTENDTIME, ISOTWRKGHRSMINUSSHIFTHRS, ISOTEARLYCOMEPLUSLATEDEP, ISOTALL, ISOTEARLYCOMING, OTEARLYDUR, OTLATECOMINGDUR, OTRESTRICTENDDUR, OTEARLYDEPARTUREDUR, DEDUCTWOOT, DEDUCTHOLIDAYOT, ISPRESENTONWOPRESENT, ISPRESENTONHLDPRESENT, MAXWRKDURATION, TIME1, CHECKLATE, CHECKEARLY, TIME_1, HALF, SHORT1, ISAUTOABSENT, AUTOSHIFT_LOW, AUTOSHIFT_UP, ISAUTOSHIFT, ISHALFDAY, ISSHORT, TWO, WOINCLUDE, IsOutWork, NightShiftFourPunch, LinesPerPage, SkipAfterDepartment, meals_rate, INOUT, SMART, ISHELP, ATT_ACC, OTROUND, PREWO, ISAWA, ISPREWO, LeaveFinancialYear, Online, AutoDownload, MIS, OwMinus, LateVerification, SMSPassword, SMSUserID, SMSMessage, isNepali, TimerDur, BackDays, BioPort, ZKPort, canteen, visitor, CreateEmpPunchDwnld, StartRealTime}
            rowtblSetup1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSetup1Row)
            Return rowtblSetup1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSetup1DataTable = CType(MyBase.Clone,tblSetup1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSetup1DataTable()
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
            Me.columnTIME_1 = MyBase.Columns("TIME_1")
            Me.columnHALF = MyBase.Columns("HALF")
            Me.columnSHORT1 = MyBase.Columns("SHORT1")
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
            Me.columnisNepali = MyBase.Columns("isNepali")
            Me.columnTimerDur = MyBase.Columns("TimerDur")
            Me.columnBackDays = MyBase.Columns("BackDays")
            Me.columnBioPort = MyBase.Columns("BioPort")
            Me.columnZKPort = MyBase.Columns("ZKPort")
            Me.columncanteen = MyBase.Columns("canteen")
            Me.columnvisitor = MyBase.Columns("visitor")
            Me.columnCreateEmpPunchDwnld = MyBase.Columns("CreateEmpPunchDwnld")
            Me.columnStartRealTime = MyBase.Columns("StartRealTime")
        End Sub
        
    End Class
    
End Class
