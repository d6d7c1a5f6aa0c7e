Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblVisitorTransactionDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblVisitorTransactionRow)

        Private columnVISIT_NO As Global.System.Data.DataColumn

        Private columnVisit_Date As Global.System.Data.DataColumn

        Private columnVisitor_Name As Global.System.Data.DataColumn

        Private columnVCompanyName As Global.System.Data.DataColumn

        Private columnVCompanyaDDRESS As Global.System.Data.DataColumn

        Private columnVEHICLENO As Global.System.Data.DataColumn

        Private columnContactNO As Global.System.Data.DataColumn

        Private columnFV_No As Global.System.Data.DataColumn

        Private columnDEPARTMENTcode As Global.System.Data.DataColumn

        Private columnEMPLOYEECODE As Global.System.Data.DataColumn

        Private columnCO_VISITOR1 As Global.System.Data.DataColumn

        Private columnCO_VISITOR2 As Global.System.Data.DataColumn

        Private columnUSER_R As Global.System.Data.DataColumn

        Private columnINTIME As Global.System.Data.DataColumn

        Private columnOUTTIME As Global.System.Data.DataColumn

        Private columnpurpose As Global.System.Data.DataColumn

        Private columnAPPOINTMENT As Global.System.Data.DataColumn

        Private columnVERIFIED As Global.System.Data.DataColumn

        Private columnAPPTIME As Global.System.Data.DataColumn

        Private columnENTRYTIME As Global.System.Data.DataColumn

        Private columnvisitor_image As Global.System.Data.DataColumn

        Private columnTOOLS As Global.System.Data.DataColumn

        Private columnTIMESPEND As Global.System.Data.DataColumn

        Private columnBlackListed As Global.System.Data.DataColumn

        Private columnvFinger As Global.System.Data.DataColumn

        Private columnvFingerImage As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblVisitorTransaction"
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
            Me.columnVISIT_NO = MyBase.Columns("VISIT_NO")
            Me.columnVisit_Date = MyBase.Columns("Visit_Date")
            Me.columnVisitor_Name = MyBase.Columns("Visitor_Name")
            Me.columnVCompanyName = MyBase.Columns("VCompanyName")
            Me.columnVCompanyaDDRESS = MyBase.Columns("VCompanyaDDRESS")
            Me.columnVEHICLENO = MyBase.Columns("VEHICLENO")
            Me.columnContactNO = MyBase.Columns("ContactNO")
            Me.columnFV_No = MyBase.Columns("FV_No")
            Me.columnDEPARTMENTcode = MyBase.Columns("DEPARTMENTcode")
            Me.columnEMPLOYEECODE = MyBase.Columns("EMPLOYEECODE")
            Me.columnCO_VISITOR1 = MyBase.Columns("CO_VISITOR1")
            Me.columnCO_VISITOR2 = MyBase.Columns("CO_VISITOR2")
            Me.columnUSER_R = MyBase.Columns("USER_R")
            Me.columnINTIME = MyBase.Columns("INTIME")
            Me.columnOUTTIME = MyBase.Columns("OUTTIME")
            Me.columnpurpose = MyBase.Columns("purpose")
            Me.columnAPPOINTMENT = MyBase.Columns("APPOINTMENT")
            Me.columnVERIFIED = MyBase.Columns("VERIFIED")
            Me.columnAPPTIME = MyBase.Columns("APPTIME")
            Me.columnENTRYTIME = MyBase.Columns("ENTRYTIME")
            Me.columnvisitor_image = MyBase.Columns("visitor_image")
            Me.columnTOOLS = MyBase.Columns("TOOLS")
            Me.columnTIMESPEND = MyBase.Columns("TIMESPEND")
            Me.columnBlackListed = MyBase.Columns("BlackListed")
            Me.columnvFinger = MyBase.Columns("vFinger")
            Me.columnvFingerImage = MyBase.Columns("vFingerImage")
        End Sub

        Private Sub InitClass()
            Me.columnVISIT_NO = New Global.System.Data.DataColumn("VISIT_NO", GetType(String))
            MyBase.Columns.Add(Me.columnVISIT_NO)
            Me.columnVisit_Date = New Global.System.Data.DataColumn("Visit_Date", GetType(Date))
            MyBase.Columns.Add(Me.columnVisit_Date)
            Me.columnVisitor_Name = New Global.System.Data.DataColumn("Visitor_Name", GetType(String))
            MyBase.Columns.Add(Me.columnVisitor_Name)
            Me.columnVCompanyName = New Global.System.Data.DataColumn("VCompanyName", GetType(String))
            MyBase.Columns.Add(Me.columnVCompanyName)
            Me.columnVCompanyaDDRESS = New Global.System.Data.DataColumn("VCompanyaDDRESS", GetType(String))
            MyBase.Columns.Add(Me.columnVCompanyaDDRESS)
            Me.columnVEHICLENO = New Global.System.Data.DataColumn("VEHICLENO", GetType(String))
            MyBase.Columns.Add(Me.columnVEHICLENO)
            Me.columnContactNO = New Global.System.Data.DataColumn("ContactNO", GetType(String))
            MyBase.Columns.Add(Me.columnContactNO)
            Me.columnFV_No = New Global.System.Data.DataColumn("FV_No", GetType(String))
            MyBase.Columns.Add(Me.columnFV_No)
            Me.columnDEPARTMENTcode = New Global.System.Data.DataColumn("DEPARTMENTcode", GetType(String))
            MyBase.Columns.Add(Me.columnDEPARTMENTcode)
            Me.columnEMPLOYEECODE = New Global.System.Data.DataColumn("EMPLOYEECODE", GetType(String))
            MyBase.Columns.Add(Me.columnEMPLOYEECODE)
            Me.columnCO_VISITOR1 = New Global.System.Data.DataColumn("CO_VISITOR1", GetType(String))
            MyBase.Columns.Add(Me.columnCO_VISITOR1)
            Me.columnCO_VISITOR2 = New Global.System.Data.DataColumn("CO_VISITOR2", GetType(String))
            MyBase.Columns.Add(Me.columnCO_VISITOR2)
            Me.columnUSER_R = New Global.System.Data.DataColumn("USER_R", GetType(String))
            MyBase.Columns.Add(Me.columnUSER_R)
            Me.columnINTIME = New Global.System.Data.DataColumn("INTIME", GetType(String))
            MyBase.Columns.Add(Me.columnINTIME)
            Me.columnOUTTIME = New Global.System.Data.DataColumn("OUTTIME", GetType(String))
            MyBase.Columns.Add(Me.columnOUTTIME)
            Me.columnpurpose = New Global.System.Data.DataColumn("purpose", GetType(String))
            MyBase.Columns.Add(Me.columnpurpose)
            Me.columnAPPOINTMENT = New Global.System.Data.DataColumn("APPOINTMENT", GetType(String))
            MyBase.Columns.Add(Me.columnAPPOINTMENT)
            Me.columnVERIFIED = New Global.System.Data.DataColumn("VERIFIED", GetType(String))
            MyBase.Columns.Add(Me.columnVERIFIED)
            Me.columnAPPTIME = New Global.System.Data.DataColumn("APPTIME", GetType(String))
            MyBase.Columns.Add(Me.columnAPPTIME)
            Me.columnENTRYTIME = New Global.System.Data.DataColumn("ENTRYTIME", GetType(String))
            MyBase.Columns.Add(Me.columnENTRYTIME)
            Me.columnvisitor_image = New Global.System.Data.DataColumn("visitor_image", GetType(Byte()))
            MyBase.Columns.Add(Me.columnvisitor_image)
            Me.columnTOOLS = New Global.System.Data.DataColumn("TOOLS", GetType(String))
            MyBase.Columns.Add(Me.columnTOOLS)
            Me.columnTIMESPEND = New Global.System.Data.DataColumn("TIMESPEND", GetType(String))
            MyBase.Columns.Add(Me.columnTIMESPEND)
            Me.columnBlackListed = New Global.System.Data.DataColumn("BlackListed", GetType(String))
            MyBase.Columns.Add(Me.columnBlackListed)
            Me.columnvFinger = New Global.System.Data.DataColumn("vFinger", GetType(Byte()))
            MyBase.Columns.Add(Me.columnvFinger)
            Me.columnvFingerImage = New Global.System.Data.DataColumn("vFingerImage", GetType(Byte()))
            MyBase.Columns.Add(Me.columnvFingerImage)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnVISIT_NO}, true))
            Me.columnVISIT_NO.AllowDBNull = false
            Me.columnVISIT_NO.Unique = true
            Me.columnVISIT_NO.MaxLength = 50
            Me.columnVisitor_Name.MaxLength = 50
            Me.columnVCompanyName.MaxLength = 50
            Me.columnVCompanyaDDRESS.MaxLength = 50
            Me.columnVEHICLENO.MaxLength = 50
            Me.columnContactNO.MaxLength = 50
            Me.columnFV_No.MaxLength = 50
            Me.columnDEPARTMENTcode.MaxLength = 3
            Me.columnEMPLOYEECODE.MaxLength = 10
            Me.columnCO_VISITOR1.MaxLength = 50
            Me.columnCO_VISITOR2.MaxLength = 50
            Me.columnUSER_R.MaxLength = 50
            Me.columnINTIME.MaxLength = 8
            Me.columnOUTTIME.MaxLength = 8
            Me.columnpurpose.MaxLength = 1
            Me.columnAPPOINTMENT.MaxLength = 1
            Me.columnVERIFIED.MaxLength = 1
            Me.columnAPPTIME.MaxLength = 8
            Me.columnENTRYTIME.MaxLength = 8
            Me.columnTOOLS.MaxLength = 50
            Me.columnTIMESPEND.MaxLength = 50
            Me.columnBlackListed.MaxLength = 1
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblVisitorTransactionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblVisitorTransactionRow)
        End Function
    End Class

    Partial Public Class tblVisitorTransactionRow
        Inherits Global.System.Data.DataRow

        Private tabletblVisitorTransaction As tblVisitorTransactionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblVisitorTransaction = CType(Me.Table,tblVisitorTransactionDataTable)
        End Sub
    End Class

    Partial Public Class tblVisitorTransaction1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblVisitorTransaction1Row)

        Private columnVISIT_NO As Global.System.Data.DataColumn

        Private columnVisit_Date As Global.System.Data.DataColumn

        Private columnVisitor_Name As Global.System.Data.DataColumn

        Private columnVCompanyName As Global.System.Data.DataColumn

        Private columnVCompanyaDDRESS As Global.System.Data.DataColumn

        Private columnVEHICLENO As Global.System.Data.DataColumn

        Private columnContactNO As Global.System.Data.DataColumn

        Private columnFV_No As Global.System.Data.DataColumn

        Private columnDEPARTMENTcode As Global.System.Data.DataColumn

        Private columnEMPLOYEECODE As Global.System.Data.DataColumn

        Private columnCO_VISITOR1 As Global.System.Data.DataColumn

        Private columnCO_VISITOR2 As Global.System.Data.DataColumn

        Private columnUSER_R As Global.System.Data.DataColumn

        Private columnINTIME As Global.System.Data.DataColumn

        Private columnOUTTIME As Global.System.Data.DataColumn

        Private columnpurpose As Global.System.Data.DataColumn

        Private columnAPPOINTMENT As Global.System.Data.DataColumn

        Private columnVERIFIED As Global.System.Data.DataColumn

        Private columnAPPTIME As Global.System.Data.DataColumn

        Private columnENTRYTIME As Global.System.Data.DataColumn

        Private columnvisitor_image As Global.System.Data.DataColumn

        Private columnTOOLS As Global.System.Data.DataColumn

        Private columnTIMESPEND As Global.System.Data.DataColumn

        Private columnBlackListed As Global.System.Data.DataColumn

        Private columnvFinger As Global.System.Data.DataColumn

        Private columnvFingerImage As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblVisitorTransaction1"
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
            Me.columnVISIT_NO = MyBase.Columns("VISIT_NO")
            Me.columnVisit_Date = MyBase.Columns("Visit_Date")
            Me.columnVisitor_Name = MyBase.Columns("Visitor_Name")
            Me.columnVCompanyName = MyBase.Columns("VCompanyName")
            Me.columnVCompanyaDDRESS = MyBase.Columns("VCompanyaDDRESS")
            Me.columnVEHICLENO = MyBase.Columns("VEHICLENO")
            Me.columnContactNO = MyBase.Columns("ContactNO")
            Me.columnFV_No = MyBase.Columns("FV_No")
            Me.columnDEPARTMENTcode = MyBase.Columns("DEPARTMENTcode")
            Me.columnEMPLOYEECODE = MyBase.Columns("EMPLOYEECODE")
            Me.columnCO_VISITOR1 = MyBase.Columns("CO_VISITOR1")
            Me.columnCO_VISITOR2 = MyBase.Columns("CO_VISITOR2")
            Me.columnUSER_R = MyBase.Columns("USER_R")
            Me.columnINTIME = MyBase.Columns("INTIME")
            Me.columnOUTTIME = MyBase.Columns("OUTTIME")
            Me.columnpurpose = MyBase.Columns("purpose")
            Me.columnAPPOINTMENT = MyBase.Columns("APPOINTMENT")
            Me.columnVERIFIED = MyBase.Columns("VERIFIED")
            Me.columnAPPTIME = MyBase.Columns("APPTIME")
            Me.columnENTRYTIME = MyBase.Columns("ENTRYTIME")
            Me.columnvisitor_image = MyBase.Columns("visitor_image")
            Me.columnTOOLS = MyBase.Columns("TOOLS")
            Me.columnTIMESPEND = MyBase.Columns("TIMESPEND")
            Me.columnBlackListed = MyBase.Columns("BlackListed")
            Me.columnvFinger = MyBase.Columns("vFinger")
            Me.columnvFingerImage = MyBase.Columns("vFingerImage")
        End Sub

        Private Sub InitClass()
            Me.columnVISIT_NO = New Global.System.Data.DataColumn("VISIT_NO", GetType(String))
            MyBase.Columns.Add(Me.columnVISIT_NO)
            Me.columnVisit_Date = New Global.System.Data.DataColumn("Visit_Date", GetType(Date))
            MyBase.Columns.Add(Me.columnVisit_Date)
            Me.columnVisitor_Name = New Global.System.Data.DataColumn("Visitor_Name", GetType(String))
            MyBase.Columns.Add(Me.columnVisitor_Name)
            Me.columnVCompanyName = New Global.System.Data.DataColumn("VCompanyName", GetType(String))
            MyBase.Columns.Add(Me.columnVCompanyName)
            Me.columnVCompanyaDDRESS = New Global.System.Data.DataColumn("VCompanyaDDRESS", GetType(String))
            MyBase.Columns.Add(Me.columnVCompanyaDDRESS)
            Me.columnVEHICLENO = New Global.System.Data.DataColumn("VEHICLENO", GetType(String))
            MyBase.Columns.Add(Me.columnVEHICLENO)
            Me.columnContactNO = New Global.System.Data.DataColumn("ContactNO", GetType(String))
            MyBase.Columns.Add(Me.columnContactNO)
            Me.columnFV_No = New Global.System.Data.DataColumn("FV_No", GetType(String))
            MyBase.Columns.Add(Me.columnFV_No)
            Me.columnDEPARTMENTcode = New Global.System.Data.DataColumn("DEPARTMENTcode", GetType(String))
            MyBase.Columns.Add(Me.columnDEPARTMENTcode)
            Me.columnEMPLOYEECODE = New Global.System.Data.DataColumn("EMPLOYEECODE", GetType(String))
            MyBase.Columns.Add(Me.columnEMPLOYEECODE)
            Me.columnCO_VISITOR1 = New Global.System.Data.DataColumn("CO_VISITOR1", GetType(String))
            MyBase.Columns.Add(Me.columnCO_VISITOR1)
            Me.columnCO_VISITOR2 = New Global.System.Data.DataColumn("CO_VISITOR2", GetType(String))
            MyBase.Columns.Add(Me.columnCO_VISITOR2)
            Me.columnUSER_R = New Global.System.Data.DataColumn("USER_R", GetType(String))
            MyBase.Columns.Add(Me.columnUSER_R)
            Me.columnINTIME = New Global.System.Data.DataColumn("INTIME", GetType(String))
            MyBase.Columns.Add(Me.columnINTIME)
            Me.columnOUTTIME = New Global.System.Data.DataColumn("OUTTIME", GetType(String))
            MyBase.Columns.Add(Me.columnOUTTIME)
            Me.columnpurpose = New Global.System.Data.DataColumn("purpose", GetType(String))
            MyBase.Columns.Add(Me.columnpurpose)
            Me.columnAPPOINTMENT = New Global.System.Data.DataColumn("APPOINTMENT", GetType(String))
            MyBase.Columns.Add(Me.columnAPPOINTMENT)
            Me.columnVERIFIED = New Global.System.Data.DataColumn("VERIFIED", GetType(String))
            MyBase.Columns.Add(Me.columnVERIFIED)
            Me.columnAPPTIME = New Global.System.Data.DataColumn("APPTIME", GetType(String))
            MyBase.Columns.Add(Me.columnAPPTIME)
            Me.columnENTRYTIME = New Global.System.Data.DataColumn("ENTRYTIME", GetType(String))
            MyBase.Columns.Add(Me.columnENTRYTIME)
            Me.columnvisitor_image = New Global.System.Data.DataColumn("visitor_image", GetType(Byte()))
            MyBase.Columns.Add(Me.columnvisitor_image)
            Me.columnTOOLS = New Global.System.Data.DataColumn("TOOLS", GetType(String))
            MyBase.Columns.Add(Me.columnTOOLS)
            Me.columnTIMESPEND = New Global.System.Data.DataColumn("TIMESPEND", GetType(String))
            MyBase.Columns.Add(Me.columnTIMESPEND)
            Me.columnBlackListed = New Global.System.Data.DataColumn("BlackListed", GetType(String))
            MyBase.Columns.Add(Me.columnBlackListed)
            Me.columnvFinger = New Global.System.Data.DataColumn("vFinger", GetType(Byte()))
            MyBase.Columns.Add(Me.columnvFinger)
            Me.columnvFingerImage = New Global.System.Data.DataColumn("vFingerImage", GetType(Byte()))
            MyBase.Columns.Add(Me.columnvFingerImage)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnVISIT_NO}, true))
            Me.columnVISIT_NO.AllowDBNull = false
            Me.columnVISIT_NO.Unique = true
            Me.columnVISIT_NO.MaxLength = 50
            Me.columnVisitor_Name.MaxLength = 50
            Me.columnVCompanyName.MaxLength = 50
            Me.columnVCompanyaDDRESS.MaxLength = 50
            Me.columnVEHICLENO.MaxLength = 50
            Me.columnContactNO.MaxLength = 50
            Me.columnFV_No.MaxLength = 50
            Me.columnDEPARTMENTcode.MaxLength = 3
            Me.columnEMPLOYEECODE.MaxLength = 10
            Me.columnCO_VISITOR1.MaxLength = 50
            Me.columnCO_VISITOR2.MaxLength = 50
            Me.columnUSER_R.MaxLength = 50
            Me.columnINTIME.MaxLength = 8
            Me.columnOUTTIME.MaxLength = 8
            Me.columnpurpose.MaxLength = 1
            Me.columnAPPOINTMENT.MaxLength = 1
            Me.columnVERIFIED.MaxLength = 1
            Me.columnAPPTIME.MaxLength = 8
            Me.columnENTRYTIME.MaxLength = 8
            Me.columnTOOLS.MaxLength = 50
            Me.columnTIMESPEND.MaxLength = 50
            Me.columnBlackListed.MaxLength = 1
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblVisitorTransaction1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblVisitorTransaction1Row)
        End Function
    End Class

    Partial Public Class tblVisitorTransaction1Row
        Inherits Global.System.Data.DataRow

        Private tabletblVisitorTransaction1 As tblVisitorTransaction1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblVisitorTransaction1 = CType(Me.Table,tblVisitorTransaction1DataTable)
        End Sub
    End Class

    Partial Public Class PAY_FORMULADataTable
        Inherits Global.System.Data.TypedTableBase(Of PAY_FORMULARow)

        Private columnCODE As Global.System.Data.DataColumn

        Private columnFORM As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "PAY_FORMULA"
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
            Me.columnCODE = MyBase.Columns("CODE")
            Me.columnFORM = MyBase.Columns("FORM")
        End Sub

        Private Sub InitClass()
            Me.columnCODE = New Global.System.Data.DataColumn("CODE", GetType(String))
            MyBase.Columns.Add(Me.columnCODE)
            Me.columnFORM = New Global.System.Data.DataColumn("FORM", GetType(String))
            MyBase.Columns.Add(Me.columnFORM)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCODE}, true))
            Me.columnCODE.AllowDBNull = false
            Me.columnCODE.Unique = true
            Me.columnCODE.MaxLength = 10
            Me.columnFORM.MaxLength = 2147483647
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PAY_FORMULARow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PAY_FORMULARow)
        End Function
    End Class

    Partial Public Class PAY_FORMULARow
        Inherits Global.System.Data.DataRow

        Private tablePAY_FORMULA As PAY_FORMULADataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePAY_FORMULA = CType(Me.Table,PAY_FORMULADataTable)
        End Sub
    End Class

    Partial Public Class PAY_FORMULA1DataTable
        Inherits Global.System.Data.TypedTableBase(Of PAY_FORMULA1Row)

        Private columnCODE As Global.System.Data.DataColumn

        Private columnFORM As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "PAY_FORMULA1"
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
            Me.columnCODE = MyBase.Columns("CODE")
            Me.columnFORM = MyBase.Columns("FORM")
        End Sub

        Private Sub InitClass()
            Me.columnCODE = New Global.System.Data.DataColumn("CODE", GetType(String))
            MyBase.Columns.Add(Me.columnCODE)
            Me.columnFORM = New Global.System.Data.DataColumn("FORM", GetType(String))
            MyBase.Columns.Add(Me.columnFORM)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCODE}, true))
            Me.columnCODE.AllowDBNull = false
            Me.columnCODE.Unique = true
            Me.columnCODE.MaxLength = 10
            Me.columnFORM.MaxLength = 2147483647
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PAY_FORMULA1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PAY_FORMULA1Row)
        End Function
    End Class

    Partial Public Class PAY_FORMULA1Row
        Inherits Global.System.Data.DataRow

        Private tablePAY_FORMULA1 As PAY_FORMULA1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePAY_FORMULA1 = CType(Me.Table,PAY_FORMULA1DataTable)
        End Sub
    End Class

    Partial Public Class TBLADVANCEDataTable
        Inherits Global.System.Data.TypedTableBase(Of TBLADVANCERow)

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
            Me.TableName = "TBLADVANCE"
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
            Return New TBLADVANCERow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TBLADVANCERow)
        End Function
    End Class

    Partial Public Class TBLADVANCERow
        Inherits Global.System.Data.DataRow

        Private tableTBLADVANCE As TBLADVANCEDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTBLADVANCE = CType(Me.Table,TBLADVANCEDataTable)
        End Sub
    End Class
End Class
