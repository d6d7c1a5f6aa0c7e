Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblMachineDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblMachineRow)

        Private columnA_R As Global.System.Data.DataColumn

        Private columnIN_OUT As Global.System.Data.DataColumn

        Private columnLOCATION As Global.System.Data.DataColumn

        Private columnbranch As Global.System.Data.DataColumn

        Private columncommkey As Global.System.Data.DataColumn

        Private columnMAC_ADDRESS As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Private columnDeviceType As Global.System.Data.DataColumn

        Private columnPurpose As Global.System.Data.DataColumn

        Private columnUserCount As Global.System.Data.DataColumn

        Private columnFPCount As Global.System.Data.DataColumn

        Private columnFaceCount As Global.System.Data.DataColumn

        Private columnAttLogCount As Global.System.Data.DataColumn

        Private columnAdminCount As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnLastDownloaded As Global.System.Data.DataColumn

        Private columnID_NO As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblMachine"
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
            Me.columnA_R = MyBase.Columns("A_R")
            Me.columnIN_OUT = MyBase.Columns("IN_OUT")
            Me.columnLOCATION = MyBase.Columns("LOCATION")
            Me.columnbranch = MyBase.Columns("branch")
            Me.columncommkey = MyBase.Columns("commkey")
            Me.columnMAC_ADDRESS = MyBase.Columns("MAC_ADDRESS")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
            Me.columnDeviceType = MyBase.Columns("DeviceType")
            Me.columnPurpose = MyBase.Columns("Purpose")
            Me.columnUserCount = MyBase.Columns("UserCount")
            Me.columnFPCount = MyBase.Columns("FPCount")
            Me.columnFaceCount = MyBase.Columns("FaceCount")
            Me.columnAttLogCount = MyBase.Columns("AttLogCount")
            Me.columnAdminCount = MyBase.Columns("AdminCount")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnLastDownloaded = MyBase.Columns("LastDownloaded")
            Me.columnID_NO = MyBase.Columns("ID_NO")
        End Sub

        Private Sub InitClass()
            Me.columnA_R = New Global.System.Data.DataColumn("A_R", GetType(String))
            MyBase.Columns.Add(Me.columnA_R)
            Me.columnIN_OUT = New Global.System.Data.DataColumn("IN_OUT", GetType(String))
            MyBase.Columns.Add(Me.columnIN_OUT)
            Me.columnLOCATION = New Global.System.Data.DataColumn("LOCATION", GetType(String))
            MyBase.Columns.Add(Me.columnLOCATION)
            Me.columnbranch = New Global.System.Data.DataColumn("branch", GetType(String))
            MyBase.Columns.Add(Me.columnbranch)
            Me.columncommkey = New Global.System.Data.DataColumn("commkey", GetType(Decimal))
            MyBase.Columns.Add(Me.columncommkey)
            Me.columnMAC_ADDRESS = New Global.System.Data.DataColumn("MAC_ADDRESS", GetType(String))
            MyBase.Columns.Add(Me.columnMAC_ADDRESS)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.columnDeviceType = New Global.System.Data.DataColumn("DeviceType", GetType(String))
            MyBase.Columns.Add(Me.columnDeviceType)
            Me.columnPurpose = New Global.System.Data.DataColumn("Purpose", GetType(String))
            MyBase.Columns.Add(Me.columnPurpose)
            Me.columnUserCount = New Global.System.Data.DataColumn("UserCount", GetType(String))
            MyBase.Columns.Add(Me.columnUserCount)
            Me.columnFPCount = New Global.System.Data.DataColumn("FPCount", GetType(String))
            MyBase.Columns.Add(Me.columnFPCount)
            Me.columnFaceCount = New Global.System.Data.DataColumn("FaceCount", GetType(String))
            MyBase.Columns.Add(Me.columnFaceCount)
            Me.columnAttLogCount = New Global.System.Data.DataColumn("AttLogCount", GetType(String))
            MyBase.Columns.Add(Me.columnAttLogCount)
            Me.columnAdminCount = New Global.System.Data.DataColumn("AdminCount", GetType(String))
            MyBase.Columns.Add(Me.columnAdminCount)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String))
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnLastDownloaded = New Global.System.Data.DataColumn("LastDownloaded", GetType(Date))
            MyBase.Columns.Add(Me.columnLastDownloaded)
            Me.columnID_NO = New Global.System.Data.DataColumn("ID_NO", GetType(String))
            MyBase.Columns.Add(Me.columnID_NO)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_NO}, true))
            Me.columnA_R.MaxLength = 1
            Me.columnIN_OUT.MaxLength = 1
            Me.columnLOCATION.MaxLength = 50
            Me.columnbranch.MaxLength = 50
            Me.columnMAC_ADDRESS.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
            Me.columnDeviceType.MaxLength = 50
            Me.columnPurpose.MaxLength = 1
            Me.columnUserCount.MaxLength = 50
            Me.columnFPCount.MaxLength = 50
            Me.columnFaceCount.MaxLength = 50
            Me.columnAttLogCount.MaxLength = 50
            Me.columnAdminCount.MaxLength = 50
            Me.columnStatus.MaxLength = 2147483647
            Me.columnID_NO.AllowDBNull = false
            Me.columnID_NO.Unique = true
            Me.columnID_NO.MaxLength = 3
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblMachineRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblMachineRow)
        End Function
    End Class

    Partial Public Class tblMachineRow
        Inherits Global.System.Data.DataRow

        Private tabletblMachine As tblMachineDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblMachine = CType(Me.Table,tblMachineDataTable)
        End Sub
    End Class

    Partial Public Class tblMachine1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblMachine1Row)

        Private columnA_R As Global.System.Data.DataColumn

        Private columnIN_OUT As Global.System.Data.DataColumn

        Private columnLOCATION As Global.System.Data.DataColumn

        Private columnbranch As Global.System.Data.DataColumn

        Private columncommkey As Global.System.Data.DataColumn

        Private columnMAC_ADDRESS As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Private columnDeviceType As Global.System.Data.DataColumn

        Private columnPurpose As Global.System.Data.DataColumn

        Private columnUserCount As Global.System.Data.DataColumn

        Private columnFPCount As Global.System.Data.DataColumn

        Private columnFaceCount As Global.System.Data.DataColumn

        Private columnAttLogCount As Global.System.Data.DataColumn

        Private columnAdminCount As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnLastDownloaded As Global.System.Data.DataColumn

        Private columnID_NO As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblMachine1"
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
            Me.columnA_R = MyBase.Columns("A_R")
            Me.columnIN_OUT = MyBase.Columns("IN_OUT")
            Me.columnLOCATION = MyBase.Columns("LOCATION")
            Me.columnbranch = MyBase.Columns("branch")
            Me.columncommkey = MyBase.Columns("commkey")
            Me.columnMAC_ADDRESS = MyBase.Columns("MAC_ADDRESS")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
            Me.columnDeviceType = MyBase.Columns("DeviceType")
            Me.columnPurpose = MyBase.Columns("Purpose")
            Me.columnUserCount = MyBase.Columns("UserCount")
            Me.columnFPCount = MyBase.Columns("FPCount")
            Me.columnFaceCount = MyBase.Columns("FaceCount")
            Me.columnAttLogCount = MyBase.Columns("AttLogCount")
            Me.columnAdminCount = MyBase.Columns("AdminCount")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnLastDownloaded = MyBase.Columns("LastDownloaded")
            Me.columnID_NO = MyBase.Columns("ID_NO")
        End Sub

        Private Sub InitClass()
            Me.columnA_R = New Global.System.Data.DataColumn("A_R", GetType(String))
            MyBase.Columns.Add(Me.columnA_R)
            Me.columnIN_OUT = New Global.System.Data.DataColumn("IN_OUT", GetType(String))
            MyBase.Columns.Add(Me.columnIN_OUT)
            Me.columnLOCATION = New Global.System.Data.DataColumn("LOCATION", GetType(String))
            MyBase.Columns.Add(Me.columnLOCATION)
            Me.columnbranch = New Global.System.Data.DataColumn("branch", GetType(String))
            MyBase.Columns.Add(Me.columnbranch)
            Me.columncommkey = New Global.System.Data.DataColumn("commkey", GetType(Decimal))
            MyBase.Columns.Add(Me.columncommkey)
            Me.columnMAC_ADDRESS = New Global.System.Data.DataColumn("MAC_ADDRESS", GetType(String))
            MyBase.Columns.Add(Me.columnMAC_ADDRESS)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.columnDeviceType = New Global.System.Data.DataColumn("DeviceType", GetType(String))
            MyBase.Columns.Add(Me.columnDeviceType)
            Me.columnPurpose = New Global.System.Data.DataColumn("Purpose", GetType(String))
            MyBase.Columns.Add(Me.columnPurpose)
            Me.columnUserCount = New Global.System.Data.DataColumn("UserCount", GetType(String))
            MyBase.Columns.Add(Me.columnUserCount)
            Me.columnFPCount = New Global.System.Data.DataColumn("FPCount", GetType(String))
            MyBase.Columns.Add(Me.columnFPCount)
            Me.columnFaceCount = New Global.System.Data.DataColumn("FaceCount", GetType(String))
            MyBase.Columns.Add(Me.columnFaceCount)
            Me.columnAttLogCount = New Global.System.Data.DataColumn("AttLogCount", GetType(String))
            MyBase.Columns.Add(Me.columnAttLogCount)
            Me.columnAdminCount = New Global.System.Data.DataColumn("AdminCount", GetType(String))
            MyBase.Columns.Add(Me.columnAdminCount)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String))
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnLastDownloaded = New Global.System.Data.DataColumn("LastDownloaded", GetType(Date))
            MyBase.Columns.Add(Me.columnLastDownloaded)
            Me.columnID_NO = New Global.System.Data.DataColumn("ID_NO", GetType(String))
            MyBase.Columns.Add(Me.columnID_NO)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_NO}, true))
            Me.columnA_R.MaxLength = 1
            Me.columnIN_OUT.MaxLength = 1
            Me.columnLOCATION.MaxLength = 50
            Me.columnbranch.MaxLength = 50
            Me.columnMAC_ADDRESS.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
            Me.columnDeviceType.MaxLength = 50
            Me.columnPurpose.MaxLength = 1
            Me.columnUserCount.MaxLength = 50
            Me.columnFPCount.MaxLength = 50
            Me.columnFaceCount.MaxLength = 50
            Me.columnAttLogCount.MaxLength = 50
            Me.columnAdminCount.MaxLength = 50
            Me.columnStatus.MaxLength = 2147483647
            Me.columnID_NO.AllowDBNull = false
            Me.columnID_NO.Unique = true
            Me.columnID_NO.MaxLength = 3
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblMachine1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblMachine1Row)
        End Function
    End Class

    Partial Public Class tblMachine1Row
        Inherits Global.System.Data.DataRow

        Private tabletblMachine1 As tblMachine1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblMachine1 = CType(Me.Table,tblMachine1DataTable)
        End Sub
    End Class

    Partial Public Class tblCompanyDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblCompanyRow)

        Private columnCOMPANYCODE As Global.System.Data.DataColumn

        Private columnCOMPANYNAME As Global.System.Data.DataColumn

        Private columnCOMPANYADDRESS As Global.System.Data.DataColumn

        Private columnSHORTNAME As Global.System.Data.DataColumn

        Private columnPANNUM As Global.System.Data.DataColumn

        Private columnTANNUMBER As Global.System.Data.DataColumn

        Private columnLCNO As Global.System.Data.DataColumn

        Private columnPFNO As Global.System.Data.DataColumn

        Private columnGSTIN As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblCompany"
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
            Me.columnCOMPANYCODE = MyBase.Columns("COMPANYCODE")
            Me.columnCOMPANYNAME = MyBase.Columns("COMPANYNAME")
            Me.columnCOMPANYADDRESS = MyBase.Columns("COMPANYADDRESS")
            Me.columnSHORTNAME = MyBase.Columns("SHORTNAME")
            Me.columnPANNUM = MyBase.Columns("PANNUM")
            Me.columnTANNUMBER = MyBase.Columns("TANNUMBER")
            Me.columnLCNO = MyBase.Columns("LCNO")
            Me.columnPFNO = MyBase.Columns("PFNO")
            Me.columnGSTIN = MyBase.Columns("GSTIN")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnCOMPANYCODE = New Global.System.Data.DataColumn("COMPANYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnCOMPANYCODE)
            Me.columnCOMPANYNAME = New Global.System.Data.DataColumn("COMPANYNAME", GetType(String))
            MyBase.Columns.Add(Me.columnCOMPANYNAME)
            Me.columnCOMPANYADDRESS = New Global.System.Data.DataColumn("COMPANYADDRESS", GetType(String))
            MyBase.Columns.Add(Me.columnCOMPANYADDRESS)
            Me.columnSHORTNAME = New Global.System.Data.DataColumn("SHORTNAME", GetType(String))
            MyBase.Columns.Add(Me.columnSHORTNAME)
            Me.columnPANNUM = New Global.System.Data.DataColumn("PANNUM", GetType(String))
            MyBase.Columns.Add(Me.columnPANNUM)
            Me.columnTANNUMBER = New Global.System.Data.DataColumn("TANNUMBER", GetType(String))
            MyBase.Columns.Add(Me.columnTANNUMBER)
            Me.columnLCNO = New Global.System.Data.DataColumn("LCNO", GetType(String))
            MyBase.Columns.Add(Me.columnLCNO)
            Me.columnPFNO = New Global.System.Data.DataColumn("PFNO", GetType(String))
            MyBase.Columns.Add(Me.columnPFNO)
            Me.columnGSTIN = New Global.System.Data.DataColumn("GSTIN", GetType(String))
            MyBase.Columns.Add(Me.columnGSTIN)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCOMPANYCODE}, true))
            Me.columnCOMPANYCODE.AllowDBNull = false
            Me.columnCOMPANYCODE.Unique = true
            Me.columnCOMPANYCODE.MaxLength = 5
            Me.columnCOMPANYNAME.MaxLength = 100
            Me.columnCOMPANYADDRESS.MaxLength = 200
            Me.columnSHORTNAME.MaxLength = 50
            Me.columnPANNUM.MaxLength = 50
            Me.columnTANNUMBER.MaxLength = 50
            Me.columnLCNO.MaxLength = 50
            Me.columnPFNO.MaxLength = 50
            Me.columnGSTIN.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblCompanyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblCompanyRow)
        End Function
    End Class

    Partial Public Class tblCompanyRow
        Inherits Global.System.Data.DataRow

        Private tabletblCompany As tblCompanyDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblCompany = CType(Me.Table,tblCompanyDataTable)
        End Sub
    End Class

    Partial Public Class tblCompany1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblCompany1Row)

        Private columnCOMPANYCODE As Global.System.Data.DataColumn

        Private columnCOMPANYNAME As Global.System.Data.DataColumn

        Private columnCOMPANYADDRESS As Global.System.Data.DataColumn

        Private columnSHORTNAME As Global.System.Data.DataColumn

        Private columnPANNUM As Global.System.Data.DataColumn

        Private columnTANNUMBER As Global.System.Data.DataColumn

        Private columnLCNO As Global.System.Data.DataColumn

        Private columnPFNO As Global.System.Data.DataColumn

        Private columnGSTIN As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblCompany1"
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
            Me.columnCOMPANYCODE = MyBase.Columns("COMPANYCODE")
            Me.columnCOMPANYNAME = MyBase.Columns("COMPANYNAME")
            Me.columnCOMPANYADDRESS = MyBase.Columns("COMPANYADDRESS")
            Me.columnSHORTNAME = MyBase.Columns("SHORTNAME")
            Me.columnPANNUM = MyBase.Columns("PANNUM")
            Me.columnTANNUMBER = MyBase.Columns("TANNUMBER")
            Me.columnLCNO = MyBase.Columns("LCNO")
            Me.columnPFNO = MyBase.Columns("PFNO")
            Me.columnGSTIN = MyBase.Columns("GSTIN")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnCOMPANYCODE = New Global.System.Data.DataColumn("COMPANYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnCOMPANYCODE)
            Me.columnCOMPANYNAME = New Global.System.Data.DataColumn("COMPANYNAME", GetType(String))
            MyBase.Columns.Add(Me.columnCOMPANYNAME)
            Me.columnCOMPANYADDRESS = New Global.System.Data.DataColumn("COMPANYADDRESS", GetType(String))
            MyBase.Columns.Add(Me.columnCOMPANYADDRESS)
            Me.columnSHORTNAME = New Global.System.Data.DataColumn("SHORTNAME", GetType(String))
            MyBase.Columns.Add(Me.columnSHORTNAME)
            Me.columnPANNUM = New Global.System.Data.DataColumn("PANNUM", GetType(String))
            MyBase.Columns.Add(Me.columnPANNUM)
            Me.columnTANNUMBER = New Global.System.Data.DataColumn("TANNUMBER", GetType(String))
            MyBase.Columns.Add(Me.columnTANNUMBER)
            Me.columnLCNO = New Global.System.Data.DataColumn("LCNO", GetType(String))
            MyBase.Columns.Add(Me.columnLCNO)
            Me.columnPFNO = New Global.System.Data.DataColumn("PFNO", GetType(String))
            MyBase.Columns.Add(Me.columnPFNO)
            Me.columnGSTIN = New Global.System.Data.DataColumn("GSTIN", GetType(String))
            MyBase.Columns.Add(Me.columnGSTIN)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCOMPANYCODE}, true))
            Me.columnCOMPANYCODE.AllowDBNull = false
            Me.columnCOMPANYCODE.Unique = true
            Me.columnCOMPANYCODE.MaxLength = 5
            Me.columnCOMPANYNAME.MaxLength = 100
            Me.columnCOMPANYADDRESS.MaxLength = 200
            Me.columnSHORTNAME.MaxLength = 50
            Me.columnPANNUM.MaxLength = 50
            Me.columnTANNUMBER.MaxLength = 50
            Me.columnLCNO.MaxLength = 50
            Me.columnPFNO.MaxLength = 50
            Me.columnGSTIN.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblCompany1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblCompany1Row)
        End Function
    End Class

    Partial Public Class tblCompany1Row
        Inherits Global.System.Data.DataRow

        Private tabletblCompany1 As tblCompany1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblCompany1 = CType(Me.Table,tblCompany1DataTable)
        End Sub
    End Class

    Partial Public Class tblbranchDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblbranchRow)

        Private columnBRANCHCODE As Global.System.Data.DataColumn

        Private columnBRANCHNAME As Global.System.Data.DataColumn

        Private columnEmail As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblbranch"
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
            Return New tblbranchRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblbranchRow)
        End Function
    End Class

    Partial Public Class tblbranchRow
        Inherits Global.System.Data.DataRow

        Private tabletblbranch As tblbranchDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblbranch = CType(Me.Table,tblbranchDataTable)
        End Sub
    End Class
End Class
