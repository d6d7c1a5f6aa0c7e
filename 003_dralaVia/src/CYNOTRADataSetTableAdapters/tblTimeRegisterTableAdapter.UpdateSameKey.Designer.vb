Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class tblTimeRegisterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal SHIFTSTARTTIME As Global.System.Nullable(Of Date),  _
                    ByVal SHIFTENDTIME As Global.System.Nullable(Of Date),  _
                    ByVal LUNCHSTARTTIME As Global.System.Nullable(Of Date),  _
                    ByVal LUNCHENDTIME As Global.System.Nullable(Of Date),  _
                    ByVal HOURSWORKED As Global.System.Nullable(Of Integer),  _
                    ByVal EXCLUNCHHOURS As Global.System.Nullable(Of Integer),  _
                    ByVal OTDURATION As Global.System.Nullable(Of Integer),  _
                    ByVal OSDURATION As Global.System.Nullable(Of Integer),  _
                    ByVal OTAMOUNT As Global.System.Nullable(Of Double),  _
                    ByVal EARLYARRIVAL As Global.System.Nullable(Of Integer),  _
                    ByVal EARLYDEPARTURE As Global.System.Nullable(Of Integer),  _
                    ByVal LATEARRIVAL As Global.System.Nullable(Of Integer),  _
                    ByVal LUNCHEARLYDEPARTURE As Global.System.Nullable(Of Integer),  _
                    ByVal LUNCHLATEARRIVAL As Global.System.Nullable(Of Integer),  _
                    ByVal TOTALLOSSHRS As Global.System.Nullable(Of Integer),  _
                    ByVal STATUS As String,  _
                    ByVal LEAVETYPE1 As String,  _
                    ByVal LEAVETYPE2 As String,  _
                    ByVal FIRSTHALFLEAVECODE As String,  _
                    ByVal SECONDHALFLEAVECODE As String,  _
                    ByVal REASON As String,  _
                    ByVal SHIFT As String,  _
                    ByVal SHIFTATTENDED As String,  _
                    ByVal IN1 As Global.System.Nullable(Of Date),  _
                    ByVal IN2 As Global.System.Nullable(Of Date),  _
                    ByVal OUT1 As Global.System.Nullable(Of Date),  _
                    ByVal OUT2 As Global.System.Nullable(Of Date),  _
                    ByVal IN1MANNUAL As String,  _
                    ByVal IN2MANNUAL As String,  _
                    ByVal OUT1MANNUAL As String,  _
                    ByVal OUT2MANNUAL As String,  _
                    ByVal LEAVEVALUE As Global.System.Nullable(Of Double),  _
                    ByVal PRESENTVALUE As Global.System.Nullable(Of Double),  _
                    ByVal ABSENTVALUE As Global.System.Nullable(Of Double),  _
                    ByVal HOLIDAY_VALUE As Global.System.Nullable(Of Double),  _
                    ByVal WO_VALUE As Global.System.Nullable(Of Double),  _
                    ByVal OUTWORKDURATION As Global.System.Nullable(Of Integer),  _
                    ByVal LEAVETYPE As String,  _
                    ByVal LEAVECODE As String,  _
                    ByVal LEAVEAMOUNT As Global.System.Nullable(Of Double),  _
                    ByVal LEAVEAMOUNT1 As Global.System.Nullable(Of Double),  _
                    ByVal LEAVEAMOUNT2 As Global.System.Nullable(Of Double),  _
                    ByVal FLAG As String,  _
                    ByVal LEAVEAPRDate As Global.System.Nullable(Of Date),  _
                    ByVal VOUCHER_NO As String,  _
                    ByVal ReasonCode As String,  _
                    ByVal AbsentSMS As String,  _
                    ByVal LateSMS As String,  _
                    ByVal InSMS As String,  _
                    ByVal OutSMS As String,  _
                    ByVal ManOTDuration As String,  _
                    ByVal OTApprove As String,  _
                    ByVal Original_PAYCODE As String,  _
                    ByVal Original_DateOFFICE As Date,  _
                    ByVal Original_SHIFTSTARTTIME As Global.System.Nullable(Of Date),  _
                    ByVal Original_SHIFTENDTIME As Global.System.Nullable(Of Date),  _
                    ByVal Original_LUNCHSTARTTIME As Global.System.Nullable(Of Date),  _
                    ByVal Original_LUNCHENDTIME As Global.System.Nullable(Of Date),  _
                    ByVal Original_HOURSWORKED As Global.System.Nullable(Of Integer),  _
                    ByVal Original_EXCLUNCHHOURS As Global.System.Nullable(Of Integer),  _
                    ByVal Original_OTDURATION As Global.System.Nullable(Of Integer),  _
                    ByVal Original_OSDURATION As Global.System.Nullable(Of Integer),  _
                    ByVal Original_OTAMOUNT As Global.System.Nullable(Of Double),  _
                    ByVal Original_EARLYARRIVAL As Global.System.Nullable(Of Integer),  _
                    ByVal Original_EARLYDEPARTURE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_LATEARRIVAL As Global.System.Nullable(Of Integer),  _
                    ByVal Original_LUNCHEARLYDEPARTURE As Global.System.Nullable(Of Integer),  _
                    ByVal Original_LUNCHLATEARRIVAL As Global.System.Nullable(Of Integer),  _
                    ByVal Original_TOTALLOSSHRS As Global.System.Nullable(Of Integer),  _
                    ByVal Original_STATUS As String,  _
                    ByVal Original_LEAVETYPE1 As String,  _
                    ByVal Original_LEAVETYPE2 As String,  _
                    ByVal Original_FIRSTHALFLEAVECODE As String,  _
                    ByVal Original_SECONDHALFLEAVECODE As String,  _
                    ByVal Original_REASON As String,  _
                    ByVal Original_SHIFT As String,  _
                    ByVal Original_SHIFTATTENDED As String,  _
                    ByVal Original_IN1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_IN2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_OUT1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_OUT2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_IN1MANNUAL As String,  _
                    ByVal Original_IN2MANNUAL As String,  _
                    ByVal Original_OUT1MANNUAL As String,  _
                    ByVal Original_OUT2MANNUAL As String,  _
                    ByVal Original_LEAVEVALUE As Global.System.Nullable(Of Double),  _
                    ByVal Original_PRESENTVALUE As Global.System.Nullable(Of Double),  _
                    ByVal Original_ABSENTVALUE As Global.System.Nullable(Of Double),  _
                    ByVal Original_HOLIDAY_VALUE As Global.System.Nullable(Of Double),  _
                    ByVal Original_WO_VALUE As Global.System.Nullable(Of Double),  _
                    ByVal Original_OUTWORKDURATION As Global.System.Nullable(Of Integer),  _
                    ByVal Original_LEAVETYPE As String,  _
                    ByVal Original_LEAVECODE As String,  _
                    ByVal Original_LEAVEAMOUNT As Global.System.Nullable(Of Double),  _
                    ByVal Original_LEAVEAMOUNT1 As Global.System.Nullable(Of Double),  _
                    ByVal Original_LEAVEAMOUNT2 As Global.System.Nullable(Of Double),  _
                    ByVal Original_FLAG As String,  _
                    ByVal Original_LEAVEAPRDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_VOUCHER_NO As String,  _
                    ByVal Original_ReasonCode As String,  _
                    ByVal Original_AbsentSMS As String,  _
                    ByVal Original_LateSMS As String,  _
                    ByVal Original_InSMS As String,  _
                    ByVal Original_OutSMS As String) As Integer
            Return Me.Update( _
                    Original_PAYCODE, _
                    Original_DateOFFICE, _
                    SHIFTSTARTTIME, _
                    SHIFTENDTIME, _
                    LUNCHSTARTTIME, _
                    LUNCHENDTIME, _
                    HOURSWORKED, _
                    EXCLUNCHHOURS, _
                    OTDURATION, _
                    OSDURATION, _
                    OTAMOUNT, _
                    EARLYARRIVAL, _
                    EARLYDEPARTURE, _
                    LATEARRIVAL, _
                    LUNCHEARLYDEPARTURE, _
                    LUNCHLATEARRIVAL, _
                    TOTALLOSSHRS, _
                    STATUS, _
                    LEAVETYPE1, _
                    LEAVETYPE2, _
                    FIRSTHALFLEAVECODE, _
                    SECONDHALFLEAVECODE, _
                    REASON, _
                    SHIFT, _
                    SHIFTATTENDED, _
                    IN1, _
                    IN2, _
                    OUT1, _
                    OUT2, _
                    IN1MANNUAL, _
                    IN2MANNUAL, _
                    OUT1MANNUAL, _
                    OUT2MANNUAL, _
                    LEAVEVALUE, _
                    PRESENTVALUE, _
                    ABSENTVALUE, _
                    HOLIDAY_VALUE, _
                    WO_VALUE, _
                    OUTWORKDURATION, _
                    LEAVETYPE, _
                    LEAVECODE, _
                    LEAVEAMOUNT, _
                    LEAVEAMOUNT1, _
                    LEAVEAMOUNT2, _
                    FLAG, _
                    LEAVEAPRDate, _
                    VOUCHER_NO, _
                    ReasonCode, _
                    AbsentSMS, _
                    LateSMS, _
                    InSMS, _
                    OutSMS, _
                    ManOTDuration, _
                    OTApprove, _
                    Original_PAYCODE, _
                    Original_DateOFFICE, _
                    Original_SHIFTSTARTTIME, _
                    Original_SHIFTENDTIME, _
                    Original_LUNCHSTARTTIME, _
                    Original_LUNCHENDTIME, _
                    Original_HOURSWORKED, _
                    Original_EXCLUNCHHOURS, _
                    Original_OTDURATION, _
                    Original_OSDURATION, _
                    Original_OTAMOUNT, _
                    Original_EARLYARRIVAL, _
                    Original_EARLYDEPARTURE, _
                    Original_LATEARRIVAL, _
                    Original_LUNCHEARLYDEPARTURE, _
                    Original_LUNCHLATEARRIVAL, _
                    Original_TOTALLOSSHRS, _
                    Original_STATUS, _
                    Original_LEAVETYPE1, _
                    Original_LEAVETYPE2, _
                    Original_FIRSTHALFLEAVECODE, _
                    Original_SECONDHALFLEAVECODE, _
                    Original_REASON, _
                    Original_SHIFT, _
                    Original_SHIFTATTENDED, _
                    Original_IN1, _
                    Original_IN2, _
                    Original_OUT1, _
                    Original_OUT2, _
                    Original_IN1MANNUAL, _
                    Original_IN2MANNUAL, _
                    Original_OUT1MANNUAL, _
                    Original_OUT2MANNUAL, _
                    Original_LEAVEVALUE, _
                    Original_PRESENTVALUE, _
                    Original_ABSENTVALUE, _
                    Original_HOLIDAY_VALUE, _
                    Original_WO_VALUE, _
                    Original_OUTWORKDURATION, _
                    Original_LEAVETYPE, _
                    Original_LEAVECODE, _
                    Original_LEAVEAMOUNT, _
                    Original_LEAVEAMOUNT1, _
                    Original_LEAVEAMOUNT2, _
                    Original_FLAG, _
                    Original_LEAVEAPRDate, _
                    Original_VOUCHER_NO, _
                    Original_ReasonCode, _
                    Original_AbsentSMS, _
                    Original_LateSMS, _
                    Original_InSMS, _
                    Original_OutSMS)
        End Function
    End Class
    
End Namespace
