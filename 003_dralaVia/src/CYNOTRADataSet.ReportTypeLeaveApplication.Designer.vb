Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class ReportTypeDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReportTypeRow)

        Private columnReportType As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ReportType"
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

        Friend Sub InitVars()
            Me.columnReportType = MyBase.Columns("ReportType")
        End Sub

        Private Sub InitClass()
            Me.columnReportType = New Global.System.Data.DataColumn("ReportType", GetType(String))
            MyBase.Columns.Add(Me.columnReportType)
            Me.columnReportType.MaxLength = 100
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportTypeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportTypeRow)
        End Function
    End Class

    Partial Public Class ReportTypeRow
        Inherits Global.System.Data.DataRow

        Private tableReportType As ReportTypeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportType = CType(Me.Table,ReportTypeDataTable)
        End Sub
    End Class

    Partial Public Class ReportType1DataTable
        Inherits Global.System.Data.TypedTableBase(Of ReportType1Row)

        Private columnReportType As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ReportType1"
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

        Friend Sub InitVars()
            Me.columnReportType = MyBase.Columns("ReportType")
        End Sub

        Private Sub InitClass()
            Me.columnReportType = New Global.System.Data.DataColumn("ReportType", GetType(String))
            MyBase.Columns.Add(Me.columnReportType)
            Me.columnReportType.MaxLength = 100
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportType1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportType1Row)
        End Function
    End Class

    Partial Public Class ReportType1Row
        Inherits Global.System.Data.DataRow

        Private tableReportType1 As ReportType1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportType1 = CType(Me.Table,ReportType1DataTable)
        End Sub
    End Class

    Partial Public Class LeaveApplicationDataTable
        Inherits Global.System.Data.TypedTableBase(Of LeaveApplicationRow)

        Private columnPayCode As Global.System.Data.DataColumn

        Private columnLeaveCode As Global.System.Data.DataColumn

        Private columnForDate As Global.System.Data.DataColumn

        Private columnDays As Global.System.Data.DataColumn

        Private columnAppliedFor As Global.System.Data.DataColumn

        Private columnHalfType As Global.System.Data.DataColumn

        Private columnReason As Global.System.Data.DataColumn

        Private columnApprovedDate As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Private columnVOUCHER_NO As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "LeaveApplication"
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

        Public ReadOnly Property LeaveCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveCode
            End Get
        End Property

        Public ReadOnly Property ForDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForDate
            End Get
        End Property

        Public ReadOnly Property DaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDays
            End Get
        End Property

        Public ReadOnly Property AppliedForColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAppliedFor
            End Get
        End Property

        Public ReadOnly Property HalfTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHalfType
            End Get
        End Property

        Public ReadOnly Property ReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReason
            End Get
        End Property

        Public ReadOnly Property ApprovedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApprovedDate
            End Get
        End Property

        Public ReadOnly Property LastModifiedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastModifiedBy
            End Get
        End Property

        Public ReadOnly Property LastModifiedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastModifiedDate
            End Get
        End Property

        Public ReadOnly Property VOUCHER_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVOUCHER_NO
            End Get
        End Property

        Friend Sub InitVars()
            Me.columnPayCode = MyBase.Columns("PayCode")
            Me.columnLeaveCode = MyBase.Columns("LeaveCode")
            Me.columnForDate = MyBase.Columns("ForDate")
            Me.columnDays = MyBase.Columns("Days")
            Me.columnAppliedFor = MyBase.Columns("AppliedFor")
            Me.columnHalfType = MyBase.Columns("HalfType")
            Me.columnReason = MyBase.Columns("Reason")
            Me.columnApprovedDate = MyBase.Columns("ApprovedDate")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
            Me.columnVOUCHER_NO = MyBase.Columns("VOUCHER_NO")
        End Sub

        Private Sub InitClass()
            Me.columnPayCode = New Global.System.Data.DataColumn("PayCode", GetType(String))
            MyBase.Columns.Add(Me.columnPayCode)
            Me.columnLeaveCode = New Global.System.Data.DataColumn("LeaveCode", GetType(String))
            MyBase.Columns.Add(Me.columnLeaveCode)
            Me.columnForDate = New Global.System.Data.DataColumn("ForDate", GetType(Date))
            MyBase.Columns.Add(Me.columnForDate)
            Me.columnDays = New Global.System.Data.DataColumn("Days", GetType(String))
            MyBase.Columns.Add(Me.columnDays)
            Me.columnAppliedFor = New Global.System.Data.DataColumn("AppliedFor", GetType(String))
            MyBase.Columns.Add(Me.columnAppliedFor)
            Me.columnHalfType = New Global.System.Data.DataColumn("HalfType", GetType(String))
            MyBase.Columns.Add(Me.columnHalfType)
            Me.columnReason = New Global.System.Data.DataColumn("Reason", GetType(String))
            MyBase.Columns.Add(Me.columnReason)
            Me.columnApprovedDate = New Global.System.Data.DataColumn("ApprovedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnApprovedDate)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.columnVOUCHER_NO = New Global.System.Data.DataColumn("VOUCHER_NO", GetType(String))
            MyBase.Columns.Add(Me.columnVOUCHER_NO)
            Me.columnPayCode.MaxLength = 10
            Me.columnLeaveCode.MaxLength = 3
            Me.columnDays.MaxLength = 50
            Me.columnAppliedFor.MaxLength = 50
            Me.columnHalfType.MaxLength = 50
            Me.columnReason.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
            Me.columnVOUCHER_NO.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LeaveApplicationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LeaveApplicationRow)
        End Function
    End Class

    Partial Public Class LeaveApplicationRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLeaveApplication = CType(Me.Table,LeaveApplicationDataTable)
        End Sub
    End Class
End Class
