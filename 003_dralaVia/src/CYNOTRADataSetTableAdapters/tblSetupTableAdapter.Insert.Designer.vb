Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class tblSetupTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal SETUPID As String, ByVal PERMISLATEARR As Global.System.Nullable(Of Integer), ByVal PERMISEARLYDEP As Global.System.Nullable(Of Integer), ByVal DUPLICATECHECKMIN As Global.System.Nullable(Of Integer), ByVal ISOVERSTAY As String, ByVal S_END As Global.System.Nullable(Of Date), ByVal S_OUT As Global.System.Nullable(Of Date), ByVal ISOTOUTMINUSSHIFTENDTIME As String, ByVal ISOTWRKGHRSMINUSSHIFTHRS As String, ByVal ISOTEARLYCOMEPLUSLATEDEP As String, ByVal ISOTALL As String, ByVal ISOTEARLYCOMING As String, ByVal OTEARLYDUR As Global.System.Nullable(Of Integer), ByVal OTLATECOMINGDUR As Global.System.Nullable(Of Integer), ByVal OTRESTRICTENDDUR As Global.System.Nullable(Of Integer), ByVal OTEARLYDEPARTUREDUR As Global.System.Nullable(Of Integer), ByVal DEDUCTWOOT As Global.System.Nullable(Of Integer), ByVal DEDUCTHOLIDAYOT As Global.System.Nullable(Of Integer), ByVal ISPRESENTONWOPRESENT As String, ByVal ISPRESENTONHLDPRESENT As String, ByVal MAXWRKDURATION As Global.System.Nullable(Of Double), ByVal TIME1 As Global.System.Nullable(Of Double), ByVal CHECKLATE As Global.System.Nullable(Of Integer), ByVal CHECKEARLY As Global.System.Nullable(Of Integer), ByVal TIME As Global.System.Nullable(Of Integer), ByVal HALF As Global.System.Nullable(Of Integer), ByVal _SHORT As Global.System.Nullable(Of Integer), ByVal ISAUTOABSENT As String, ByVal AUTOSHIFT_LOW As Global.System.Nullable(Of Integer), ByVal AUTOSHIFT_UP As Global.System.Nullable(Of Integer), ByVal ISAUTOSHIFT As String, ByVal ISHALFDAY As String, ByVal ISSHORT As String, ByVal TWO As String, ByVal WOINCLUDE As String, ByVal IsOutWork As String, ByVal NightShiftFourPunch As String, ByVal LinesPerPage As Global.System.Nullable(Of Integer), ByVal SkipAfterDepartment As String, ByVal meals_rate As Global.System.Nullable(Of Decimal), ByVal INOUT As String, ByVal SMART As String, ByVal ISHELP As String, ByVal ATT_ACC As String, ByVal OTROUND As String, ByVal PREWO As Global.System.Nullable(Of Integer), ByVal ISAWA As String, ByVal ISPREWO As String, ByVal LeaveFinancialYear As String, ByVal Online As String, ByVal AutoDownload As String, ByVal MIS As String, ByVal OwMinus As String, ByVal LateVerification As String, ByVal SMSPassword As String, ByVal SMSUserID As String, ByVal SMSMessage As String, ByVal TimerDur As String, ByVal BackDays As String) As Integer
            If (SETUPID Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SETUPID")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(SETUPID,String)
            End If
            If (PERMISLATEARR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(PERMISLATEARR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (PERMISEARLYDEP.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(PERMISEARLYDEP.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (DUPLICATECHECKMIN.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(DUPLICATECHECKMIN.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ISOVERSTAY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ISOVERSTAY,String)
            End If
            If (S_END.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(S_END.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (S_OUT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(S_OUT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ISOTOUTMINUSSHIFTENDTIME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ISOTOUTMINUSSHIFTENDTIME,String)
            End If
            If (ISOTWRKGHRSMINUSSHIFTHRS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ISOTWRKGHRSMINUSSHIFTHRS,String)
            End If
            If (ISOTEARLYCOMEPLUSLATEDEP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ISOTEARLYCOMEPLUSLATEDEP,String)
            End If
            If (ISOTALL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ISOTALL,String)
            End If
            If (ISOTEARLYCOMING Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ISOTEARLYCOMING,String)
            End If
            If (OTEARLYDUR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(OTEARLYDUR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (OTLATECOMINGDUR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(OTLATECOMINGDUR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (OTRESTRICTENDDUR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(OTRESTRICTENDDUR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (OTEARLYDEPARTUREDUR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(OTEARLYDEPARTUREDUR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (DEDUCTWOOT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(DEDUCTWOOT.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (DEDUCTHOLIDAYOT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(DEDUCTHOLIDAYOT.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ISPRESENTONWOPRESENT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ISPRESENTONWOPRESENT,String)
            End If
            If (ISPRESENTONHLDPRESENT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ISPRESENTONHLDPRESENT,String)
            End If
            If (MAXWRKDURATION.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(MAXWRKDURATION.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (TIME1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(TIME1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (CHECKLATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(CHECKLATE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (CHECKEARLY.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(CHECKEARLY.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (TIME.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(TIME.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (HALF.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(HALF.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (_SHORT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(_SHORT.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ISAUTOABSENT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ISAUTOABSENT,String)
            End If
            If (AUTOSHIFT_LOW.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(AUTOSHIFT_LOW.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (AUTOSHIFT_UP.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(AUTOSHIFT_UP.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ISAUTOSHIFT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ISAUTOSHIFT,String)
            End If
            If (ISHALFDAY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ISHALFDAY,String)
            End If
            If (ISSHORT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ISSHORT,String)
            End If
            If (TWO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(TWO,String)
            End If
            If (WOINCLUDE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(WOINCLUDE,String)
            End If
            If (IsOutWork Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(IsOutWork,String)
            End If
            If (NightShiftFourPunch Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(NightShiftFourPunch,String)
            End If
            If (LinesPerPage.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(LinesPerPage.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (SkipAfterDepartment Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(SkipAfterDepartment,String)
            End If
            If (meals_rate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(meals_rate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (INOUT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(INOUT,String)
            End If
            If (SMART Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(SMART,String)
            End If
            If (ISHELP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(ISHELP,String)
            End If
            If (ATT_ACC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(ATT_ACC,String)
            End If
            If (OTROUND Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(OTROUND,String)
            End If
            If (PREWO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(PREWO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (ISAWA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(ISAWA,String)
            End If
            If (ISPREWO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(ISPREWO,String)
            End If
            If (LeaveFinancialYear Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(LeaveFinancialYear,String)
            End If
            If (Online Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Online,String)
            End If
            If (AutoDownload Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(AutoDownload,String)
            End If
            If (MIS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(MIS,String)
            End If
            If (OwMinus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(OwMinus,String)
            End If
            If (LateVerification Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(LateVerification,String)
            End If
            If (SMSPassword Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(SMSPassword,String)
            End If
            If (SMSUserID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(SMSUserID,String)
            End If
            If (SMSMessage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(SMSMessage,String)
            End If
            If (TimerDur Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(TimerDur,String)
            End If
            If (BackDays Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(BackDays,String)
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
