Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblTimeRegisterTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _transaction As Global.System.Data.SqlClient.SqlTransaction

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.CYNOTRAConnectionString
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT PAYCODE, DateOFFICE, SHIFTSTARTTIME, SHIFTENDTIME, LUNCHSTARTTIME, LUNCHE"& _ 
                "NDTIME, HOURSWORKED, EXCLUNCHHOURS, OTDURATION, OSDURATION, OTAMOUNT, EARLYARRIV"& _ 
                "AL, EARLYDEPARTURE, LATEARRIVAL, LUNCHEARLYDEPARTURE, LUNCHLATEARRIVAL, TOTALLOS"& _ 
                "SHRS, STATUS, LEAVETYPE1, LEAVETYPE2, FIRSTHALFLEAVECODE, SECONDHALFLEAVECODE, R"& _ 
                "EASON, SHIFT, SHIFTATTENDED, IN1, IN2, OUT1, OUT2, IN1MANNUAL, IN2MANNUAL, OUT1M"& _ 
                "ANNUAL, OUT2MANNUAL, LEAVEVALUE, PRESENTVALUE, ABSENTVALUE, HOLIDAY_VALUE, WO_VA"& _ 
                "LUE, OUTWORKDURATION, LEAVETYPE, LEAVECODE, LEAVEAMOUNT, LEAVEAMOUNT1, LEAVEAMOU"& _ 
                "NT2, FLAG, LEAVEAPRDate, VOUCHER_NO, ReasonCode, AbsentSMS, LateSMS, InSMS, OutS"& _ 
                "MS, ManOTDuration, OTApprove FROM tblTimeRegister"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblTimeRegisterDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblTimeRegisterDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        Public Overloads Overridable Function Update( _
                    ByVal PAYCODE As String, _
                    ByVal DateOFFICE As Date, _
                    ByVal SHIFTSTARTTIME As Global.System.Nullable(Of Date), _
                    ByVal SHIFTENDTIME As Global.System.Nullable(Of Date), _
                    ByVal LUNCHSTARTTIME As Global.System.Nullable(Of Date), _
                    ByVal LUNCHENDTIME As Global.System.Nullable(Of Date), _
                    ByVal HOURSWORKED As Global.System.Nullable(Of Integer), _
                    ByVal EXCLUNCHHOURS As Global.System.Nullable(Of Integer), _
                    ByVal OTDURATION As Global.System.Nullable(Of Integer), _
                    ByVal OSDURATION As Global.System.Nullable(Of Integer), _
                    ByVal OTAMOUNT As Global.System.Nullable(Of Double), _
                    ByVal EARLYARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal EARLYDEPARTURE As Global.System.Nullable(Of Integer), _
                    ByVal LATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal LUNCHEARLYDEPARTURE As Global.System.Nullable(Of Integer), _
                    ByVal LUNCHLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal TOTALLOSSHRS As Global.System.Nullable(Of Integer), _
                    ByVal STATUS As String, _
                    ByVal LEAVETYPE1 As String, _
                    ByVal LEAVETYPE2 As String, _
                    ByVal FIRSTHALFLEAVECODE As String, _
                    ByVal SECONDHALFLEAVECODE As String, _
                    ByVal REASON As String, _
                    ByVal SHIFT As String, _
                    ByVal SHIFTATTENDED As String, _
                    ByVal IN1 As Global.System.Nullable(Of Date), _
                    ByVal IN2 As Global.System.Nullable(Of Date), _
                    ByVal OUT1 As Global.System.Nullable(Of Date), _
                    ByVal OUT2 As Global.System.Nullable(Of Date), _
                    ByVal IN1MANNUAL As String, _
                    ByVal IN2MANNUAL As String, _
                    ByVal OUT1MANNUAL As String, _
                    ByVal OUT2MANNUAL As String, _
                    ByVal LEAVEVALUE As Global.System.Nullable(Of Double), _
                    ByVal PRESENTVALUE As Global.System.Nullable(Of Double), _
                    ByVal ABSENTVALUE As Global.System.Nullable(Of Double), _
                    ByVal HOLIDAY_VALUE As Global.System.Nullable(Of Double), _
                    ByVal WO_VALUE As Global.System.Nullable(Of Double), _
                    ByVal OUTWORKDURATION As Global.System.Nullable(Of Integer), _
                    ByVal LEAVETYPE As String, _
                    ByVal LEAVECODE As String, _
                    ByVal LEAVEAMOUNT As Global.System.Nullable(Of Double), _
                    ByVal LEAVEAMOUNT1 As Global.System.Nullable(Of Double), _
                    ByVal LEAVEAMOUNT2 As Global.System.Nullable(Of Double), _
                    ByVal FLAG As String, _
                    ByVal LEAVEAPRDate As Global.System.Nullable(Of Date), _
                    ByVal VOUCHER_NO As String, _
                    ByVal ReasonCode As String, _
                    ByVal AbsentSMS As String, _
                    ByVal LateSMS As String, _
                    ByVal InSMS As String, _
                    ByVal OutSMS As String, _
                    ByVal ManOTDuration As String, _
                    ByVal OTApprove As String, _
                    ByVal Original_PAYCODE As String, _
                    ByVal Original_DateOFFICE As Date, _
                    ByVal Original_SHIFTSTARTTIME As Global.System.Nullable(Of Date), _
                    ByVal Original_SHIFTENDTIME As Global.System.Nullable(Of Date), _
                    ByVal Original_LUNCHSTARTTIME As Global.System.Nullable(Of Date), _
                    ByVal Original_LUNCHENDTIME As Global.System.Nullable(Of Date), _
                    ByVal Original_HOURSWORKED As Global.System.Nullable(Of Integer), _
                    ByVal Original_EXCLUNCHHOURS As Global.System.Nullable(Of Integer), _
                    ByVal Original_OTDURATION As Global.System.Nullable(Of Integer), _
                    ByVal Original_OSDURATION As Global.System.Nullable(Of Integer), _
                    ByVal Original_OTAMOUNT As Global.System.Nullable(Of Double), _
                    ByVal Original_EARLYARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal Original_EARLYDEPARTURE As Global.System.Nullable(Of Integer), _
                    ByVal Original_LATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal Original_LUNCHEARLYDEPARTURE As Global.System.Nullable(Of Integer), _
                    ByVal Original_LUNCHLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal Original_TOTALLOSSHRS As Global.System.Nullable(Of Integer), _
                    ByVal Original_STATUS As String, _
                    ByVal Original_LEAVETYPE1 As String, _
                    ByVal Original_LEAVETYPE2 As String, _
                    ByVal Original_FIRSTHALFLEAVECODE As String, _
                    ByVal Original_SECONDHALFLEAVECODE As String, _
                    ByVal Original_REASON As String, _
                    ByVal Original_SHIFT As String, _
                    ByVal Original_SHIFTATTENDED As String, _
                    ByVal Original_IN1 As Global.System.Nullable(Of Date), _
                    ByVal Original_IN2 As Global.System.Nullable(Of Date), _
                    ByVal Original_OUT1 As Global.System.Nullable(Of Date), _
                    ByVal Original_OUT2 As Global.System.Nullable(Of Date), _
                    ByVal Original_IN1MANNUAL As String, _
                    ByVal Original_IN2MANNUAL As String, _
                    ByVal Original_OUT1MANNUAL As String, _
                    ByVal Original_OUT2MANNUAL As String, _
                    ByVal Original_LEAVEVALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_PRESENTVALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_ABSENTVALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_HOLIDAY_VALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_WO_VALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_OUTWORKDURATION As Global.System.Nullable(Of Integer), _
                    ByVal Original_LEAVETYPE As String, _
                    ByVal Original_LEAVECODE As String, _
                    ByVal Original_LEAVEAMOUNT As Global.System.Nullable(Of Double), _
                    ByVal Original_LEAVEAMOUNT1 As Global.System.Nullable(Of Double), _
                    ByVal Original_LEAVEAMOUNT2 As Global.System.Nullable(Of Double), _
                    ByVal Original_FLAG As String, _
                    ByVal Original_LEAVEAPRDate As Global.System.Nullable(Of Date), _
                    ByVal Original_VOUCHER_NO As String, _
                    ByVal Original_ReasonCode As String, _
                    ByVal Original_AbsentSMS As String, _
                    ByVal Original_LateSMS As String, _
                    ByVal Original_InSMS As String, _
                    ByVal Original_OutSMS As String) As Integer
            Dim values() As Object = New Object() { _
                    PAYCODE, _
                    DateOFFICE, _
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
                    Original_OutSMS}
            Dim v As Integer = 0
            Dim i As Integer = 0
            Do While (i < Me.Adapter.UpdateCommand.Parameters.Count)
                If Me.Adapter.UpdateCommand.Parameters(i).SourceColumnNullMapping Then
                    Me.Adapter.UpdateCommand.Parameters(i).Value = CType(IIf((values(v) Is Nothing), 1, 0),Object)
                ElseIf (values(v) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Parameters(i).Value = Global.System.DBNull.Value
                    v = (v + 1)
                Else
                    Me.Adapter.UpdateCommand.Parameters(i).Value = values(v)
                    v = (v + 1)
                End If
                i = (i + 1)
            Loop
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
