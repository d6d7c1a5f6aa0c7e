Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblSetup1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSetup1Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "tblSetup1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property TIME1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIME1
            End Get
        End Property

        Public ReadOnly Property CHECKLATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHECKLATE
            End Get
        End Property

        Public ReadOnly Property CHECKEARLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHECKEARLY
            End Get
        End Property

        Public ReadOnly Property TIME_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIME_1
            End Get
        End Property

        Public ReadOnly Property HALFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHALF
            End Get
        End Property

        Public ReadOnly Property SHORT1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHORT1
            End Get
        End Property

        Public ReadOnly Property ISAUTOABSENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISAUTOABSENT
            End Get
        End Property

        Public ReadOnly Property AUTOSHIFT_LOWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTOSHIFT_LOW
            End Get
        End Property

        Public ReadOnly Property AUTOSHIFT_UPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTOSHIFT_UP
            End Get
        End Property

        Public ReadOnly Property ISAUTOSHIFTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISAUTOSHIFT
            End Get
        End Property

        Public ReadOnly Property ISHALFDAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISHALFDAY
            End Get
        End Property

        Public ReadOnly Property ISSHORTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISSHORT
            End Get
        End Property

        Public ReadOnly Property TWOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTWO
            End Get
        End Property

        Public ReadOnly Property WOINCLUDEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOINCLUDE
            End Get
        End Property

        Public ReadOnly Property IsOutWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsOutWork
            End Get
        End Property

        Public ReadOnly Property NightShiftFourPunchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNightShiftFourPunch
            End Get
        End Property

        Public ReadOnly Property LinesPerPageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinesPerPage
            End Get
        End Property

        Public ReadOnly Property SkipAfterDepartmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSkipAfterDepartment
            End Get
        End Property

        Public ReadOnly Property meals_rateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmeals_rate
            End Get
        End Property

        Public ReadOnly Property INOUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINOUT
            End Get
        End Property

        Public ReadOnly Property SMARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMART
            End Get
        End Property

        Public ReadOnly Property ISHELPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISHELP
            End Get
        End Property

        Public ReadOnly Property ATT_ACCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnATT_ACC
            End Get
        End Property

        Public ReadOnly Property OTROUNDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTROUND
            End Get
        End Property

        Public ReadOnly Property PREWOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREWO
            End Get
        End Property

        Public ReadOnly Property ISAWAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISAWA
            End Get
        End Property

        Public ReadOnly Property ISPREWOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISPREWO
            End Get
        End Property

        Public ReadOnly Property LeaveFinancialYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveFinancialYear
            End Get
        End Property

        Public ReadOnly Property OnlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOnline
            End Get
        End Property

        Public ReadOnly Property AutoDownloadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoDownload
            End Get
        End Property

        Public ReadOnly Property MISColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMIS
            End Get
        End Property

        Public ReadOnly Property OwMinusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwMinus
            End Get
        End Property

        Public ReadOnly Property LateVerificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLateVerification
            End Get
        End Property

        Public ReadOnly Property SMSPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMSPassword
            End Get
        End Property

        Public ReadOnly Property SMSUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMSUserID
            End Get
        End Property

        Public ReadOnly Property SMSMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMSMessage
            End Get
        End Property

        Public ReadOnly Property isNepaliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnisNepali
            End Get
        End Property

        Public ReadOnly Property TimerDurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimerDur
            End Get
        End Property
    End Class

    Partial Public Class tblSetup1Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSetup1 = CType(Me.Table,tblSetup1DataTable)
        End Sub
    End Class
End Class
