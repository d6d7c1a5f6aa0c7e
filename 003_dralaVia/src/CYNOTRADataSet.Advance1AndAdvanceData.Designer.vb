Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class TBLADVANCE1DataTable
        Inherits Global.System.Data.TypedTableBase(Of TBLADVANCE1Row)

        Private columnPAYCODE As Global.System.Data.DataColumn

        Private columnA_L As Global.System.Data.DataColumn

        Private columnIDNO As Global.System.Data.DataColumn

        Private columnMON_YEAR As Global.System.Data.DataColumn

        Private columnEntry_Date As Global.System.Data.DataColumn

        Private columnTran_Month As Global.System.Data.DataColumn

        Private columnADV_AMT As Global.System.Data.DataColumn

        Private columnINST_AMT As Global.System.Data.DataColumn

        Private columnINSTNO As Global.System.Data.DataColumn

        Private columnINTREST_RATE As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TBLADVANCE1"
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
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
            Me.columnA_L = MyBase.Columns("A_L")
            Me.columnIDNO = MyBase.Columns("IDNO")
            Me.columnMON_YEAR = MyBase.Columns("MON_YEAR")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnTran_Month = MyBase.Columns("Tran_Month")
            Me.columnADV_AMT = MyBase.Columns("ADV_AMT")
            Me.columnINST_AMT = MyBase.Columns("INST_AMT")
            Me.columnINSTNO = MyBase.Columns("INSTNO")
            Me.columnINTREST_RATE = MyBase.Columns("INTREST_RATE")
        End Sub

        Private Sub InitClass()
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnA_L = New Global.System.Data.DataColumn("A_L", GetType(String))
            MyBase.Columns.Add(Me.columnA_L)
            Me.columnIDNO = New Global.System.Data.DataColumn("IDNO", GetType(Decimal))
            MyBase.Columns.Add(Me.columnIDNO)
            Me.columnMON_YEAR = New Global.System.Data.DataColumn("MON_YEAR", GetType(Date))
            MyBase.Columns.Add(Me.columnMON_YEAR)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date))
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnTran_Month = New Global.System.Data.DataColumn("Tran_Month", GetType(Date))
            MyBase.Columns.Add(Me.columnTran_Month)
            Me.columnADV_AMT = New Global.System.Data.DataColumn("ADV_AMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnADV_AMT)
            Me.columnINST_AMT = New Global.System.Data.DataColumn("INST_AMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnINST_AMT)
            Me.columnINSTNO = New Global.System.Data.DataColumn("INSTNO", GetType(Decimal))
            MyBase.Columns.Add(Me.columnINSTNO)
            Me.columnINTREST_RATE = New Global.System.Data.DataColumn("INTREST_RATE", GetType(Decimal))
            MyBase.Columns.Add(Me.columnINTREST_RATE)
            Me.columnPAYCODE.MaxLength = 10
            Me.columnA_L.MaxLength = 1
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TBLADVANCE1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TBLADVANCE1Row)
        End Function
    End Class

    Partial Public Class TBLADVANCE1Row
        Inherits Global.System.Data.DataRow

        Private tableTBLADVANCE1 As TBLADVANCE1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTBLADVANCE1 = CType(Me.Table,TBLADVANCE1DataTable)
        End Sub
    End Class

    Partial Public Class TBLADVANCEDATADataTable
        Inherits Global.System.Data.TypedTableBase(Of TBLADVANCEDATARow)

        Private columnPAYCODE As Global.System.Data.DataColumn

        Private columnA_L As Global.System.Data.DataColumn

        Private columnIDNO As Global.System.Data.DataColumn

        Private columnMON_YEAR As Global.System.Data.DataColumn

        Private columnINST_AMT As Global.System.Data.DataColumn

        Private columnCASH_AMT As Global.System.Data.DataColumn

        Private columnBALANCE_AMT As Global.System.Data.DataColumn

        Private columnPAMT As Global.System.Data.DataColumn

        Private columnIAMT As Global.System.Data.DataColumn

        Private columnINSTNO As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TBLADVANCEDATA"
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
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
            Me.columnA_L = MyBase.Columns("A_L")
            Me.columnIDNO = MyBase.Columns("IDNO")
            Me.columnMON_YEAR = MyBase.Columns("MON_YEAR")
            Me.columnINST_AMT = MyBase.Columns("INST_AMT")
            Me.columnCASH_AMT = MyBase.Columns("CASH_AMT")
            Me.columnBALANCE_AMT = MyBase.Columns("BALANCE_AMT")
            Me.columnPAMT = MyBase.Columns("PAMT")
            Me.columnIAMT = MyBase.Columns("IAMT")
            Me.columnINSTNO = MyBase.Columns("INSTNO")
        End Sub

        Private Sub InitClass()
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnA_L = New Global.System.Data.DataColumn("A_L", GetType(String))
            MyBase.Columns.Add(Me.columnA_L)
            Me.columnIDNO = New Global.System.Data.DataColumn("IDNO", GetType(Decimal))
            MyBase.Columns.Add(Me.columnIDNO)
            Me.columnMON_YEAR = New Global.System.Data.DataColumn("MON_YEAR", GetType(Date))
            MyBase.Columns.Add(Me.columnMON_YEAR)
            Me.columnINST_AMT = New Global.System.Data.DataColumn("INST_AMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnINST_AMT)
            Me.columnCASH_AMT = New Global.System.Data.DataColumn("CASH_AMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnCASH_AMT)
            Me.columnBALANCE_AMT = New Global.System.Data.DataColumn("BALANCE_AMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnBALANCE_AMT)
            Me.columnPAMT = New Global.System.Data.DataColumn("PAMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnPAMT)
            Me.columnIAMT = New Global.System.Data.DataColumn("IAMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnIAMT)
            Me.columnINSTNO = New Global.System.Data.DataColumn("INSTNO", GetType(Decimal))
            MyBase.Columns.Add(Me.columnINSTNO)
            Me.columnPAYCODE.MaxLength = 10
            Me.columnA_L.MaxLength = 1
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TBLADVANCEDATARow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TBLADVANCEDATARow)
        End Function
    End Class

    Partial Public Class TBLADVANCEDATARow
        Inherits Global.System.Data.DataRow

        Private tableTBLADVANCEDATA As TBLADVANCEDATADataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTBLADVANCEDATA = CType(Me.Table,TBLADVANCEDATADataTable)
        End Sub
    End Class

    Partial Public Class TBLADVANCEDATA1DataTable
        Inherits Global.System.Data.TypedTableBase(Of TBLADVANCEDATA1Row)

        Private columnPAYCODE As Global.System.Data.DataColumn

        Private columnA_L As Global.System.Data.DataColumn

        Private columnIDNO As Global.System.Data.DataColumn

        Private columnMON_YEAR As Global.System.Data.DataColumn

        Private columnINST_AMT As Global.System.Data.DataColumn

        Private columnCASH_AMT As Global.System.Data.DataColumn

        Private columnBALANCE_AMT As Global.System.Data.DataColumn

        Private columnPAMT As Global.System.Data.DataColumn

        Private columnIAMT As Global.System.Data.DataColumn

        Private columnINSTNO As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TBLADVANCEDATA1"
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
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
            Me.columnA_L = MyBase.Columns("A_L")
            Me.columnIDNO = MyBase.Columns("IDNO")
            Me.columnMON_YEAR = MyBase.Columns("MON_YEAR")
            Me.columnINST_AMT = MyBase.Columns("INST_AMT")
            Me.columnCASH_AMT = MyBase.Columns("CASH_AMT")
            Me.columnBALANCE_AMT = MyBase.Columns("BALANCE_AMT")
            Me.columnPAMT = MyBase.Columns("PAMT")
            Me.columnIAMT = MyBase.Columns("IAMT")
            Me.columnINSTNO = MyBase.Columns("INSTNO")
        End Sub

        Private Sub InitClass()
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnA_L = New Global.System.Data.DataColumn("A_L", GetType(String))
            MyBase.Columns.Add(Me.columnA_L)
            Me.columnIDNO = New Global.System.Data.DataColumn("IDNO", GetType(Decimal))
            MyBase.Columns.Add(Me.columnIDNO)
            Me.columnMON_YEAR = New Global.System.Data.DataColumn("MON_YEAR", GetType(Date))
            MyBase.Columns.Add(Me.columnMON_YEAR)
            Me.columnINST_AMT = New Global.System.Data.DataColumn("INST_AMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnINST_AMT)
            Me.columnCASH_AMT = New Global.System.Data.DataColumn("CASH_AMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnCASH_AMT)
            Me.columnBALANCE_AMT = New Global.System.Data.DataColumn("BALANCE_AMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnBALANCE_AMT)
            Me.columnPAMT = New Global.System.Data.DataColumn("PAMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnPAMT)
            Me.columnIAMT = New Global.System.Data.DataColumn("IAMT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnIAMT)
            Me.columnINSTNO = New Global.System.Data.DataColumn("INSTNO", GetType(Decimal))
            MyBase.Columns.Add(Me.columnINSTNO)
            Me.columnPAYCODE.MaxLength = 10
            Me.columnA_L.MaxLength = 1
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TBLADVANCEDATA1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TBLADVANCEDATA1Row)
        End Function
    End Class

    Partial Public Class TBLADVANCEDATA1Row
        Inherits Global.System.Data.DataRow

        Private tableTBLADVANCEDATA1 As TBLADVANCEDATA1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTBLADVANCEDATA1 = CType(Me.Table,TBLADVANCEDATA1DataTable)
        End Sub
    End Class
End Class
