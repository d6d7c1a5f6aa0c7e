Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblbranch1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblbranch1Row)

        Private columnBRANCHCODE As Global.System.Data.DataColumn

        Private columnBRANCHNAME As Global.System.Data.DataColumn

        Private columnEmail As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblbranch1"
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
            Me.columnBRANCHCODE = MyBase.Columns("BRANCHCODE")
            Me.columnBRANCHNAME = MyBase.Columns("BRANCHNAME")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnBRANCHCODE = New Global.System.Data.DataColumn("BRANCHCODE", GetType(String))
            MyBase.Columns.Add(Me.columnBRANCHCODE)
            Me.columnBRANCHNAME = New Global.System.Data.DataColumn("BRANCHNAME", GetType(String))
            MyBase.Columns.Add(Me.columnBRANCHNAME)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String))
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBRANCHCODE}, true))
            Me.columnBRANCHCODE.AllowDBNull = false
            Me.columnBRANCHCODE.Unique = true
            Me.columnBRANCHCODE.MaxLength = 3
            Me.columnBRANCHNAME.MaxLength = 50
            Me.columnEmail.MaxLength = 100
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblbranch1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblbranch1Row)
        End Function
    End Class

    Partial Public Class tblbranch1Row
        Inherits Global.System.Data.DataRow

        Private tabletblbranch1 As tblbranch1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblbranch1 = CType(Me.Table,tblbranch1DataTable)
        End Sub
    End Class

    Partial Public Class tblDepartmentDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDepartmentRow)

        Private columnDEPARTMENTCODE As Global.System.Data.DataColumn

        Private columnDEPARTMENTNAME As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblDepartment"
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
            Me.columnDEPARTMENTCODE = MyBase.Columns("DEPARTMENTCODE")
            Me.columnDEPARTMENTNAME = MyBase.Columns("DEPARTMENTNAME")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnDEPARTMENTCODE = New Global.System.Data.DataColumn("DEPARTMENTCODE", GetType(String))
            MyBase.Columns.Add(Me.columnDEPARTMENTCODE)
            Me.columnDEPARTMENTNAME = New Global.System.Data.DataColumn("DEPARTMENTNAME", GetType(String))
            MyBase.Columns.Add(Me.columnDEPARTMENTNAME)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDEPARTMENTCODE}, true))
            Me.columnDEPARTMENTCODE.AllowDBNull = false
            Me.columnDEPARTMENTCODE.Unique = true
            Me.columnDEPARTMENTCODE.MaxLength = 3
            Me.columnDEPARTMENTNAME.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDepartmentRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDepartmentRow)
        End Function
    End Class

    Partial Public Class tblDepartmentRow
        Inherits Global.System.Data.DataRow

        Private tabletblDepartment As tblDepartmentDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDepartment = CType(Me.Table,tblDepartmentDataTable)
        End Sub
    End Class

    Partial Public Class tblDepartment1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDepartment1Row)

        Private columnDEPARTMENTCODE As Global.System.Data.DataColumn

        Private columnDEPARTMENTNAME As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblDepartment1"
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
            Me.columnDEPARTMENTCODE = MyBase.Columns("DEPARTMENTCODE")
            Me.columnDEPARTMENTNAME = MyBase.Columns("DEPARTMENTNAME")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnDEPARTMENTCODE = New Global.System.Data.DataColumn("DEPARTMENTCODE", GetType(String))
            MyBase.Columns.Add(Me.columnDEPARTMENTCODE)
            Me.columnDEPARTMENTNAME = New Global.System.Data.DataColumn("DEPARTMENTNAME", GetType(String))
            MyBase.Columns.Add(Me.columnDEPARTMENTNAME)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDEPARTMENTCODE}, true))
            Me.columnDEPARTMENTCODE.AllowDBNull = false
            Me.columnDEPARTMENTCODE.Unique = true
            Me.columnDEPARTMENTCODE.MaxLength = 3
            Me.columnDEPARTMENTNAME.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDepartment1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDepartment1Row)
        End Function
    End Class

    Partial Public Class tblDepartment1Row
        Inherits Global.System.Data.DataRow

        Private tabletblDepartment1 As tblDepartment1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDepartment1 = CType(Me.Table,tblDepartment1DataTable)
        End Sub
    End Class

    Partial Public Class tblGradeDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblGradeRow)

        Private columnGradeCode As Global.System.Data.DataColumn

        Private columnGradeName As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblGrade"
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
            Me.columnGradeCode = MyBase.Columns("GradeCode")
            Me.columnGradeName = MyBase.Columns("GradeName")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnGradeCode = New Global.System.Data.DataColumn("GradeCode", GetType(String))
            MyBase.Columns.Add(Me.columnGradeCode)
            Me.columnGradeName = New Global.System.Data.DataColumn("GradeName", GetType(String))
            MyBase.Columns.Add(Me.columnGradeName)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnGradeCode}, true))
            Me.columnGradeCode.AllowDBNull = false
            Me.columnGradeCode.Unique = true
            Me.columnGradeCode.MaxLength = 3
            Me.columnGradeName.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblGradeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblGradeRow)
        End Function
    End Class

    Partial Public Class tblGradeRow
        Inherits Global.System.Data.DataRow

        Private tabletblGrade As tblGradeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblGrade = CType(Me.Table,tblGradeDataTable)
        End Sub
    End Class

    Partial Public Class tblGrade1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblGrade1Row)

        Private columnGradeCode As Global.System.Data.DataColumn

        Private columnGradeName As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblGrade1"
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
            Me.columnGradeCode = MyBase.Columns("GradeCode")
            Me.columnGradeName = MyBase.Columns("GradeName")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnGradeCode = New Global.System.Data.DataColumn("GradeCode", GetType(String))
            MyBase.Columns.Add(Me.columnGradeCode)
            Me.columnGradeName = New Global.System.Data.DataColumn("GradeName", GetType(String))
            MyBase.Columns.Add(Me.columnGradeName)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnGradeCode}, true))
            Me.columnGradeCode.AllowDBNull = false
            Me.columnGradeCode.Unique = true
            Me.columnGradeCode.MaxLength = 3
            Me.columnGradeName.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblGrade1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblGrade1Row)
        End Function
    End Class

    Partial Public Class tblGrade1Row
        Inherits Global.System.Data.DataRow

        Private tabletblGrade1 As tblGrade1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblGrade1 = CType(Me.Table,tblGrade1DataTable)
        End Sub
    End Class

    Partial Public Class tblBankDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblBankRow)

        Private columnBANKCODE As Global.System.Data.DataColumn

        Private columnBANKNAME As Global.System.Data.DataColumn

        Private columnBANKADDRESS As Global.System.Data.DataColumn

        Private columnSHORTNAME As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblBank"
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
            Me.columnBANKCODE = MyBase.Columns("BANKCODE")
            Me.columnBANKNAME = MyBase.Columns("BANKNAME")
            Me.columnBANKADDRESS = MyBase.Columns("BANKADDRESS")
            Me.columnSHORTNAME = MyBase.Columns("SHORTNAME")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnBANKCODE = New Global.System.Data.DataColumn("BANKCODE", GetType(String))
            MyBase.Columns.Add(Me.columnBANKCODE)
            Me.columnBANKNAME = New Global.System.Data.DataColumn("BANKNAME", GetType(String))
            MyBase.Columns.Add(Me.columnBANKNAME)
            Me.columnBANKADDRESS = New Global.System.Data.DataColumn("BANKADDRESS", GetType(String))
            MyBase.Columns.Add(Me.columnBANKADDRESS)
            Me.columnSHORTNAME = New Global.System.Data.DataColumn("SHORTNAME", GetType(String))
            MyBase.Columns.Add(Me.columnSHORTNAME)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBANKCODE}, true))
            Me.columnBANKCODE.AllowDBNull = false
            Me.columnBANKCODE.Unique = true
            Me.columnBANKCODE.MaxLength = 3
            Me.columnBANKNAME.MaxLength = 50
            Me.columnBANKADDRESS.MaxLength = 200
            Me.columnSHORTNAME.MaxLength = 20
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblBankRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblBankRow)
        End Function
    End Class

    Partial Public Class tblBankRow
        Inherits Global.System.Data.DataRow

        Private tabletblBank As tblBankDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblBank = CType(Me.Table,tblBankDataTable)
        End Sub
    End Class

    Partial Public Class tblBank1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblBank1Row)

        Private columnBANKCODE As Global.System.Data.DataColumn

        Private columnBANKNAME As Global.System.Data.DataColumn

        Private columnBANKADDRESS As Global.System.Data.DataColumn

        Private columnSHORTNAME As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblBank1"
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
            Me.columnBANKCODE = MyBase.Columns("BANKCODE")
            Me.columnBANKNAME = MyBase.Columns("BANKNAME")
            Me.columnBANKADDRESS = MyBase.Columns("BANKADDRESS")
            Me.columnSHORTNAME = MyBase.Columns("SHORTNAME")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnBANKCODE = New Global.System.Data.DataColumn("BANKCODE", GetType(String))
            MyBase.Columns.Add(Me.columnBANKCODE)
            Me.columnBANKNAME = New Global.System.Data.DataColumn("BANKNAME", GetType(String))
            MyBase.Columns.Add(Me.columnBANKNAME)
            Me.columnBANKADDRESS = New Global.System.Data.DataColumn("BANKADDRESS", GetType(String))
            MyBase.Columns.Add(Me.columnBANKADDRESS)
            Me.columnSHORTNAME = New Global.System.Data.DataColumn("SHORTNAME", GetType(String))
            MyBase.Columns.Add(Me.columnSHORTNAME)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBANKCODE}, true))
            Me.columnBANKCODE.AllowDBNull = false
            Me.columnBANKCODE.Unique = true
            Me.columnBANKCODE.MaxLength = 3
            Me.columnBANKNAME.MaxLength = 50
            Me.columnBANKADDRESS.MaxLength = 200
            Me.columnSHORTNAME.MaxLength = 20
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblBank1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblBank1Row)
        End Function
    End Class

    Partial Public Class tblBank1Row
        Inherits Global.System.Data.DataRow

        Private tabletblBank1 As tblBank1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblBank1 = CType(Me.Table,tblBank1DataTable)
        End Sub
    End Class

    Partial Public Class tblDESPANSARYDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDESPANSARYRow)

        Private columnDESPANSARYCODE As Global.System.Data.DataColumn

        Private columnDESPANSARYNAME As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblDESPANSARY"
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
            Me.columnDESPANSARYCODE = MyBase.Columns("DESPANSARYCODE")
            Me.columnDESPANSARYNAME = MyBase.Columns("DESPANSARYNAME")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnDESPANSARYCODE = New Global.System.Data.DataColumn("DESPANSARYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnDESPANSARYCODE)
            Me.columnDESPANSARYNAME = New Global.System.Data.DataColumn("DESPANSARYNAME", GetType(String))
            MyBase.Columns.Add(Me.columnDESPANSARYNAME)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDESPANSARYCODE}, true))
            Me.columnDESPANSARYCODE.AllowDBNull = false
            Me.columnDESPANSARYCODE.Unique = true
            Me.columnDESPANSARYCODE.MaxLength = 3
            Me.columnDESPANSARYNAME.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDESPANSARYRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDESPANSARYRow)
        End Function
    End Class

    Partial Public Class tblDESPANSARYRow
        Inherits Global.System.Data.DataRow

        Private tabletblDESPANSARY As tblDESPANSARYDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDESPANSARY = CType(Me.Table,tblDESPANSARYDataTable)
        End Sub
    End Class
End Class
