Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblSetupTableAdapter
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
            Me._commandCollection(0).CommandText = "SELECT SETUPID, PERMISLATEARR, PERMISEARLYDEP, DUPLICATECHECKMIN, ISOVERSTAY, S_"& _ 
                "END, S_OUT, ISOTOUTMINUSSHIFTENDTIME, ISOTWRKGHRSMINUSSHIFTHRS, ISOTEARLYCOMEPLU"& _ 
                "SLATEDEP, ISOTALL, ISOTEARLYCOMING, OTEARLYDUR, OTLATECOMINGDUR, OTRESTRICTENDDU"& _ 
                "R, OTEARLYDEPARTUREDUR, DEDUCTWOOT, DEDUCTHOLIDAYOT, ISPRESENTONWOPRESENT, ISPRE"& _ 
                "SENTONHLDPRESENT, MAXWRKDURATION, TIME1, CHECKLATE, CHECKEARLY, TIME, HALF, SHOR"& _ 
                "T, ISAUTOABSENT, AUTOSHIFT_LOW, AUTOSHIFT_UP, ISAUTOSHIFT, ISHALFDAY, ISSHORT, T"& _ 
                "WO, WOINCLUDE, IsOutWork, NightShiftFourPunch, LinesPerPage, SkipAfterDepartment"& _ 
                ", meals_rate, INOUT, SMART, ISHELP, ATT_ACC, OTROUND, PREWO, ISAWA, ISPREWO, Lea"& _ 
                "veFinancialYear, Online, AutoDownload, MIS, OwMinus, LateVerification, SMSPasswo"& _ 
                "rd, SMSUserID, SMSMessage, TimerDur, BackDays FROM tblSetup"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblSetupDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblSetupDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        Public Overloads Overridable Function Update( _
                    ByVal SETUPID As String, _
                    ByVal PERMISLATEARR As Global.System.Nullable(Of Integer), _
                    ByVal PERMISEARLYDEP As Global.System.Nullable(Of Integer), _
                    ByVal DUPLICATECHECKMIN As Global.System.Nullable(Of Integer), _
                    ByVal ISOVERSTAY As String, _
                    ByVal S_END As Global.System.Nullable(Of Date), _
                    ByVal S_OUT As Global.System.Nullable(Of Date), _
                    ByVal ISOTOUTMINUSSHIFTENDTIME As String, _
                    ByVal ISOTWRKGHRSMINUSSHIFTHRS As String, _
                    ByVal ISOTEARLYCOMEPLUSLATEDEP As String, _
                    ByVal ISOTALL As String, _
                    ByVal ISOTEARLYCOMING As String, _
                    ByVal OTEARLYDUR As Global.System.Nullable(Of Integer), _
                    ByVal OTLATECOMINGDUR As Global.System.Nullable(Of Integer), _
                    ByVal OTRESTRICTENDDUR As Global.System.Nullable(Of Integer), _
                    ByVal OTEARLYDEPARTUREDUR As Global.System.Nullable(Of Integer), _
                    ByVal DEDUCTWOOT As Global.System.Nullable(Of Integer), _
                    ByVal DEDUCTHOLIDAYOT As Global.System.Nullable(Of Integer), _
                    ByVal ISPRESENTONWOPRESENT As String, _
                    ByVal ISPRESENTONHLDPRESENT As String, _
                    ByVal MAXWRKDURATION As Global.System.Nullable(Of Double), _
                    ByVal TIME1 As Global.System.Nullable(Of Double), _
                    ByVal CHECKLATE As Global.System.Nullable(Of Integer), _
                    ByVal CHECKEARLY As Global.System.Nullable(Of Integer), _
                    ByVal TIME As Global.System.Nullable(Of Integer), _
                    ByVal HALF As Global.System.Nullable(Of Integer), _
                    ByVal _SHORT As Global.System.Nullable(Of Integer), _
                    ByVal ISAUTOABSENT As String, _
                    ByVal AUTOSHIFT_LOW As Global.System.Nullable(Of Integer), _
                    ByVal AUTOSHIFT_UP As Global.System.Nullable(Of Integer), _
                    ByVal ISAUTOSHIFT As String, _
                    ByVal ISHALFDAY As String, _
                    ByVal ISSHORT As String, _
                    ByVal TWO As String, _
                    ByVal WOINCLUDE As String, _
                    ByVal IsOutWork As String, _
                    ByVal NightShiftFourPunch As String, _
                    ByVal LinesPerPage As Global.System.Nullable(Of Integer), _
                    ByVal SkipAfterDepartment As String, _
                    ByVal meals_rate As Global.System.Nullable(Of Decimal), _
                    ByVal INOUT As String, _
                    ByVal SMART As String, _
                    ByVal ISHELP As String, _
                    ByVal ATT_ACC As String, _
                    ByVal OTROUND As String, _
                    ByVal PREWO As Global.System.Nullable(Of Integer), _
                    ByVal ISAWA As String, _
                    ByVal ISPREWO As String, _
                    ByVal LeaveFinancialYear As String, _
                    ByVal Online As String, _
                    ByVal AutoDownload As String, _
                    ByVal MIS As String, _
                    ByVal OwMinus As String, _
                    ByVal LateVerification As String, _
                    ByVal SMSPassword As String, _
                    ByVal SMSUserID As String, _
                    ByVal SMSMessage As String, _
                    ByVal TimerDur As String, _
                    ByVal BackDays As String, _
                    ByVal Original_SETUPID As String, _
                    ByVal Original_PERMISLATEARR As Global.System.Nullable(Of Integer), _
                    ByVal Original_PERMISEARLYDEP As Global.System.Nullable(Of Integer), _
                    ByVal Original_DUPLICATECHECKMIN As Global.System.Nullable(Of Integer), _
                    ByVal Original_ISOVERSTAY As String, _
                    ByVal Original_S_END As Global.System.Nullable(Of Date), _
                    ByVal Original_S_OUT As Global.System.Nullable(Of Date), _
                    ByVal Original_ISOTOUTMINUSSHIFTENDTIME As String, _
                    ByVal Original_ISOTWRKGHRSMINUSSHIFTHRS As String, _
                    ByVal Original_ISOTEARLYCOMEPLUSLATEDEP As String, _
                    ByVal Original_ISOTALL As String, _
                    ByVal Original_ISOTEARLYCOMING As String, _
                    ByVal Original_OTEARLYDUR As Global.System.Nullable(Of Integer), _
                    ByVal Original_OTLATECOMINGDUR As Global.System.Nullable(Of Integer), _
                    ByVal Original_OTRESTRICTENDDUR As Global.System.Nullable(Of Integer), _
                    ByVal Original_OTEARLYDEPARTUREDUR As Global.System.Nullable(Of Integer), _
                    ByVal Original_DEDUCTWOOT As Global.System.Nullable(Of Integer), _
                    ByVal Original_DEDUCTHOLIDAYOT As Global.System.Nullable(Of Integer), _
                    ByVal Original_ISPRESENTONWOPRESENT As String, _
                    ByVal Original_ISPRESENTONHLDPRESENT As String, _
                    ByVal Original_MAXWRKDURATION As Global.System.Nullable(Of Double), _
                    ByVal Original_TIME1 As Global.System.Nullable(Of Double), _
                    ByVal Original_CHECKLATE As Global.System.Nullable(Of Integer), _
                    ByVal Original_CHECKEARLY As Global.System.Nullable(Of Integer), _
                    ByVal Original_TIME As Global.System.Nullable(Of Integer), _
                    ByVal Original_HALF As Global.System.Nullable(Of Integer), _
                    ByVal Original_SHORT As Global.System.Nullable(Of Integer), _
                    ByVal Original_ISAUTOABSENT As String, _
                    ByVal Original_AUTOSHIFT_LOW As Global.System.Nullable(Of Integer), _
                    ByVal Original_AUTOSHIFT_UP As Global.System.Nullable(Of Integer), _
                    ByVal Original_ISAUTOSHIFT As String, _
                    ByVal Original_ISHALFDAY As String, _
                    ByVal Original_ISSHORT As String, _
                    ByVal Original_TWO As String, _
                    ByVal Original_WOINCLUDE As String, _
                    ByVal Original_IsOutWork As String, _
                    ByVal Original_NightShiftFourPunch As String, _
                    ByVal Original_LinesPerPage As Global.System.Nullable(Of Integer), _
                    ByVal Original_SkipAfterDepartment As String, _
                    ByVal Original_meals_rate As Global.System.Nullable(Of Decimal), _
                    ByVal Original_INOUT As String, _
                    ByVal Original_SMART As String, _
                    ByVal Original_ISHELP As String, _
                    ByVal Original_ATT_ACC As String, _
                    ByVal Original_OTROUND As String, _
                    ByVal Original_PREWO As Global.System.Nullable(Of Integer), _
                    ByVal Original_ISAWA As String, _
                    ByVal Original_ISPREWO As String, _
                    ByVal Original_LeaveFinancialYear As String, _
                    ByVal Original_Online As String, _
                    ByVal Original_AutoDownload As String, _
                    ByVal Original_MIS As String, _
                    ByVal Original_OwMinus As String, _
                    ByVal Original_LateVerification As String, _
                    ByVal Original_SMSPassword As String, _
                    ByVal Original_SMSUserID As String, _
                    ByVal Original_SMSMessage As String, _
                    ByVal Original_TimerDur As String, _
                    ByVal Original_BackDays As String) As Integer
            Dim values() As Object = New Object() { _
                    SETUPID, _
                    PERMISLATEARR, _
                    PERMISEARLYDEP, _
                    DUPLICATECHECKMIN, _
                    ISOVERSTAY, _
                    S_END, _
                    S_OUT, _
                    ISOTOUTMINUSSHIFTENDTIME, _
                    ISOTWRKGHRSMINUSSHIFTHRS, _
                    ISOTEARLYCOMEPLUSLATEDEP, _
                    ISOTALL, _
                    ISOTEARLYCOMING, _
                    OTEARLYDUR, _
                    OTLATECOMINGDUR, _
                    OTRESTRICTENDDUR, _
                    OTEARLYDEPARTUREDUR, _
                    DEDUCTWOOT, _
                    DEDUCTHOLIDAYOT, _
                    ISPRESENTONWOPRESENT, _
                    ISPRESENTONHLDPRESENT, _
                    MAXWRKDURATION, _
                    TIME1, _
                    CHECKLATE, _
                    CHECKEARLY, _
                    TIME, _
                    HALF, _
                    _SHORT, _
                    ISAUTOABSENT, _
                    AUTOSHIFT_LOW, _
                    AUTOSHIFT_UP, _
                    ISAUTOSHIFT, _
                    ISHALFDAY, _
                    ISSHORT, _
                    TWO, _
                    WOINCLUDE, _
                    IsOutWork, _
                    NightShiftFourPunch, _
                    LinesPerPage, _
                    SkipAfterDepartment, _
                    meals_rate, _
                    INOUT, _
                    SMART, _
                    ISHELP, _
                    ATT_ACC, _
                    OTROUND, _
                    PREWO, _
                    ISAWA, _
                    ISPREWO, _
                    LeaveFinancialYear, _
                    Online, _
                    AutoDownload, _
                    MIS, _
                    OwMinus, _
                    LateVerification, _
                    SMSPassword, _
                    SMSUserID, _
                    SMSMessage, _
                    TimerDur, _
                    BackDays, _
                    Original_SETUPID, _
                    Original_PERMISLATEARR, _
                    Original_PERMISEARLYDEP, _
                    Original_DUPLICATECHECKMIN, _
                    Original_ISOVERSTAY, _
                    Original_S_END, _
                    Original_S_OUT, _
                    Original_ISOTOUTMINUSSHIFTENDTIME, _
                    Original_ISOTWRKGHRSMINUSSHIFTHRS, _
                    Original_ISOTEARLYCOMEPLUSLATEDEP, _
                    Original_ISOTALL, _
                    Original_ISOTEARLYCOMING, _
                    Original_OTEARLYDUR, _
                    Original_OTLATECOMINGDUR, _
                    Original_OTRESTRICTENDDUR, _
                    Original_OTEARLYDEPARTUREDUR, _
                    Original_DEDUCTWOOT, _
                    Original_DEDUCTHOLIDAYOT, _
                    Original_ISPRESENTONWOPRESENT, _
                    Original_ISPRESENTONHLDPRESENT, _
                    Original_MAXWRKDURATION, _
                    Original_TIME1, _
                    Original_CHECKLATE, _
                    Original_CHECKEARLY, _
                    Original_TIME, _
                    Original_HALF, _
                    Original_SHORT, _
                    Original_ISAUTOABSENT, _
                    Original_AUTOSHIFT_LOW, _
                    Original_AUTOSHIFT_UP, _
                    Original_ISAUTOSHIFT, _
                    Original_ISHALFDAY, _
                    Original_ISSHORT, _
                    Original_TWO, _
                    Original_WOINCLUDE, _
                    Original_IsOutWork, _
                    Original_NightShiftFourPunch, _
                    Original_LinesPerPage, _
                    Original_SkipAfterDepartment, _
                    Original_meals_rate, _
                    Original_INOUT, _
                    Original_SMART, _
                    Original_ISHELP, _
                    Original_ATT_ACC, _
                    Original_OTROUND, _
                    Original_PREWO, _
                    Original_ISAWA, _
                    Original_ISPREWO, _
                    Original_LeaveFinancialYear, _
                    Original_Online, _
                    Original_AutoDownload, _
                    Original_MIS, _
                    Original_OwMinus, _
                    Original_LateVerification, _
                    Original_SMSPassword, _
                    Original_SMSUserID, _
                    Original_SMSMessage, _
                    Original_TimerDur, _
                    Original_BackDays}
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
