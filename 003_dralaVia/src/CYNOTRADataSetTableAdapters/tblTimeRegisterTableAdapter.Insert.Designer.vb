Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class tblTimeRegisterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal PAYCODE As String,  _
                    ByVal DateOFFICE As Date,  _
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
                    ByVal OTApprove As String) As Integer
            If (PAYCODE Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PAYCODE")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PAYCODE, String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(DateOFFICE, Date)
            If (SHIFTSTARTTIME.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(SHIFTSTARTTIME.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (SHIFTENDTIME.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(SHIFTENDTIME.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (LUNCHSTARTTIME.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(LUNCHSTARTTIME.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (LUNCHENDTIME.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(LUNCHENDTIME.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (HOURSWORKED.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(HOURSWORKED.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (EXCLUNCHHOURS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(EXCLUNCHHOURS.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (OTDURATION.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(OTDURATION.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (OSDURATION.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(OSDURATION.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (OTAMOUNT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(OTAMOUNT.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (EARLYARRIVAL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(EARLYARRIVAL.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (EARLYDEPARTURE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(EARLYDEPARTURE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (LATEARRIVAL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(LATEARRIVAL.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (LUNCHEARLYDEPARTURE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(LUNCHEARLYDEPARTURE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (LUNCHLATEARRIVAL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(LUNCHLATEARRIVAL.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (TOTALLOSSHRS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(TOTALLOSSHRS.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (STATUS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(STATUS, String)
            End If
            If (LEAVETYPE1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(LEAVETYPE1, String)
            End If
            If (LEAVETYPE2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(LEAVETYPE2, String)
            End If
            If (FIRSTHALFLEAVECODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(FIRSTHALFLEAVECODE, String)
            End If
            If (SECONDHALFLEAVECODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(SECONDHALFLEAVECODE, String)
            End If
            If (REASON Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(REASON, String)
            End If
            If (SHIFT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(SHIFT, String)
            End If
            If (SHIFTATTENDED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(SHIFTATTENDED, String)
            End If
            If (IN1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(IN1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (IN2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(IN2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (OUT1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(OUT1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (OUT2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(OUT2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (IN1MANNUAL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(IN1MANNUAL, String)
            End If
            If (IN2MANNUAL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(IN2MANNUAL, String)
            End If
            If (OUT1MANNUAL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(OUT1MANNUAL, String)
            End If
            If (OUT2MANNUAL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(OUT2MANNUAL, String)
            End If
            If (LEAVEVALUE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(LEAVEVALUE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (PRESENTVALUE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(PRESENTVALUE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ABSENTVALUE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ABSENTVALUE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (HOLIDAY_VALUE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(HOLIDAY_VALUE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (WO_VALUE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(WO_VALUE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (OUTWORKDURATION.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(OUTWORKDURATION.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (LEAVETYPE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(LEAVETYPE, String)
            End If
            If (LEAVECODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(LEAVECODE, String)
            End If
            If (LEAVEAMOUNT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(LEAVEAMOUNT.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (LEAVEAMOUNT1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(LEAVEAMOUNT1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (LEAVEAMOUNT2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(LEAVEAMOUNT2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (FLAG Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(FLAG, String)
            End If
            If (LEAVEAPRDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(LEAVEAPRDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (VOUCHER_NO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(VOUCHER_NO, String)
            End If
            If (ReasonCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(ReasonCode, String)
            End If
            If (AbsentSMS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(AbsentSMS, String)
            End If
            If (LateSMS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(LateSMS, String)
            End If
            If (InSMS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(InSMS, String)
            End If
            If (OutSMS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(OutSMS, String)
            End If
            If (ManOTDuration Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(ManOTDuration, String)
            End If
            If (OTApprove Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(OTApprove, String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
