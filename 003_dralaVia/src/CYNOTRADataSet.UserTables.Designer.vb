Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblUserDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblUserRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnUSER_R = New Global.System.Data.DataColumn("USER_R", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSER_R)
            Me.columnUSERDESCRIPRION = New Global.System.Data.DataColumn("USERDESCRIPRION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSERDESCRIPRION)
            Me.columnPASSWORD = New Global.System.Data.DataColumn("PASSWORD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPASSWORD)
            Me.columnAutoProcess = New Global.System.Data.DataColumn("AutoProcess", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoProcess)
            Me.columnDataProcess = New Global.System.Data.DataColumn("DataProcess", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataProcess)
            Me.columnMain = New Global.System.Data.DataColumn("Main", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMain)
            Me.columnV_Transaction = New Global.System.Data.DataColumn("V_Transaction", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV_Transaction)
            Me.columnAdmin = New Global.System.Data.DataColumn("Admin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdmin)
            Me.columnPayroll = New Global.System.Data.DataColumn("Payroll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayroll)
            Me.columnReports = New Global.System.Data.DataColumn("Reports", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReports)
            Me.columnLeave = New Global.System.Data.DataColumn("Leave", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeave)
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
            Me.columnDepartment = New Global.System.Data.DataColumn("Department", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartment)
            Me.columnSection = New Global.System.Data.DataColumn("Section", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSection)
            Me.columnGrade = New Global.System.Data.DataColumn("Grade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnShift = New Global.System.Data.DataColumn("Shift", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift)
            Me.columnEmployee = New Global.System.Data.DataColumn("Employee", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployee)
            Me.columnVisitor = New Global.System.Data.DataColumn("Visitor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitor)
            Me.columnReason_Card = New Global.System.Data.DataColumn("Reason_Card", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReason_Card)
            Me.columnManual_Attendance = New Global.System.Data.DataColumn("Manual_Attendance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManual_Attendance)
            Me.columnOstoOt = New Global.System.Data.DataColumn("OstoOt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOstoOt)
            Me.columnShiftChange = New Global.System.Data.DataColumn("ShiftChange", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftChange)
            Me.columnHoliDay = New Global.System.Data.DataColumn("HoliDay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoliDay)
            Me.columnLeaveMaster = New Global.System.Data.DataColumn("LeaveMaster", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveMaster)
            Me.columnLeaveApplication = New Global.System.Data.DataColumn("LeaveApplication", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveApplication)
            Me.columnLeaveAccural = New Global.System.Data.DataColumn("LeaveAccural", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveAccural)
            Me.columnLeaveAccuralAuto = New Global.System.Data.DataColumn("LeaveAccuralAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveAccuralAuto)
            Me.columnTimeOfficeSetup = New Global.System.Data.DataColumn("TimeOfficeSetup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeOfficeSetup)
            Me.columnUserPrevilege = New Global.System.Data.DataColumn("UserPrevilege", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserPrevilege)
            Me.columnVerification = New Global.System.Data.DataColumn("Verification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerification)
            Me.columnInstallationSetup = New Global.System.Data.DataColumn("InstallationSetup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInstallationSetup)
            Me.columnEmployeeSetup = New Global.System.Data.DataColumn("EmployeeSetup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeSetup)
            Me.columnArearEntry = New Global.System.Data.DataColumn("ArearEntry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArearEntry)
            Me.columnAdvance_Loan = New Global.System.Data.DataColumn("Advance_Loan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdvance_Loan)
            Me.columnForm16 = New Global.System.Data.DataColumn("Form16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForm16)
            Me.columnForm16Return = New Global.System.Data.DataColumn("Form16Return", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForm16Return)
            Me.columnpayrollFormula = New Global.System.Data.DataColumn("payrollFormula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpayrollFormula)
            Me.columnPayrollSetup = New Global.System.Data.DataColumn("PayrollSetup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayrollSetup)
            Me.columnLoanAdjustment = New Global.System.Data.DataColumn("LoanAdjustment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoanAdjustment)
            Me.columnTimeOfficeReport = New Global.System.Data.DataColumn("TimeOfficeReport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeOfficeReport)
            Me.columnVisitorReport = New Global.System.Data.DataColumn("VisitorReport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisitorReport)
            Me.columnPayrollReport = New Global.System.Data.DataColumn("PayrollReport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayrollReport)
            Me.columnRegisterCreation = New Global.System.Data.DataColumn("RegisterCreation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegisterCreation)
            Me.columnRegisterUpdation = New Global.System.Data.DataColumn("RegisterUpdation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegisterUpdation)
            Me.columnBackDateProcess = New Global.System.Data.DataColumn("BackDateProcess", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackDateProcess)
            Me.columnReProcess = New Global.System.Data.DataColumn("ReProcess", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReProcess)
            Me.columnOTCAL = New Global.System.Data.DataColumn("OTCAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTCAL)
            Me.columnauth_comp = New Global.System.Data.DataColumn("auth_comp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnauth_comp)
            Me.columnAuth_dept = New Global.System.Data.DataColumn("Auth_dept", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuth_dept)
            Me.columnUSERTYPE = New Global.System.Data.DataColumn("USERTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSERTYPE)
            Me.columnpaycode = New Global.System.Data.DataColumn("paycode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaycode)
            Me.columnCompAdd = New Global.System.Data.DataColumn("CompAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompAdd)
            Me.columnCompModi = New Global.System.Data.DataColumn("CompModi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompModi)
            Me.columnCompDel = New Global.System.Data.DataColumn("CompDel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompDel)
            Me.columnDeptAdd = New Global.System.Data.DataColumn("DeptAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeptAdd)
            Me.columnDeptModi = New Global.System.Data.DataColumn("DeptModi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeptModi)
            Me.columnDeptDel = New Global.System.Data.DataColumn("DeptDel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeptDel)
            Me.columnCatAdd = New Global.System.Data.DataColumn("CatAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCatAdd)
            Me.columnCatModi = New Global.System.Data.DataColumn("CatModi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCatModi)
            Me.columnCatDel = New Global.System.Data.DataColumn("CatDel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCatDel)
            Me.columnSecAdd = New Global.System.Data.DataColumn("SecAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecAdd)
            Me.columnSecModi = New Global.System.Data.DataColumn("SecModi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecModi)
            Me.columnSecDel = New Global.System.Data.DataColumn("SecDel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecDel)
            Me.columnGrdAdd = New Global.System.Data.DataColumn("GrdAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrdAdd)
            Me.columnGrdModi = New Global.System.Data.DataColumn("GrdModi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrdModi)
            Me.columnGrdDel = New Global.System.Data.DataColumn("GrdDel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrdDel)
            Me.columnSftAdd = New Global.System.Data.DataColumn("SftAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSftAdd)
            Me.columnSftModi = New Global.System.Data.DataColumn("SftModi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSftModi)
            Me.columnSftDel = New Global.System.Data.DataColumn("SftDel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSftDel)
            Me.columnEmpAdd = New Global.System.Data.DataColumn("EmpAdd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpAdd)
            Me.columnEmpModi = New Global.System.Data.DataColumn("EmpModi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpModi)
            Me.columnEmpDel = New Global.System.Data.DataColumn("EmpDel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpDel)
            Me.columnDataMaintenance = New Global.System.Data.DataColumn("DataMaintenance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataMaintenance)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnUSER_R}, true))
            Me.columnUSER_R.AllowDBNull = false
            Me.columnUSER_R.Unique = true
            Me.columnUSER_R.MaxLength = 20
            Me.columnUSERDESCRIPRION.MaxLength = 50
            Me.columnPASSWORD.MaxLength = 20
            Me.columnAutoProcess.MaxLength = 1
            Me.columnDataProcess.MaxLength = 1
            Me.columnMain.MaxLength = 1
            Me.columnV_Transaction.MaxLength = 1
            Me.columnAdmin.MaxLength = 1
            Me.columnPayroll.MaxLength = 1
            Me.columnReports.MaxLength = 1
            Me.columnLeave.MaxLength = 1
            Me.columnCompany.MaxLength = 1
            Me.columnDepartment.MaxLength = 1
            Me.columnSection.MaxLength = 1
            Me.columnGrade.MaxLength = 1
            Me.columnCategory.MaxLength = 1
            Me.columnShift.MaxLength = 1
            Me.columnEmployee.MaxLength = 1
            Me.columnVisitor.MaxLength = 1
            Me.columnReason_Card.MaxLength = 1
            Me.columnManual_Attendance.MaxLength = 1
            Me.columnOstoOt.MaxLength = 1
            Me.columnShiftChange.MaxLength = 1
            Me.columnHoliDay.MaxLength = 1
            Me.columnLeaveMaster.MaxLength = 1
            Me.columnLeaveApplication.MaxLength = 1
            Me.columnLeaveAccural.MaxLength = 1
            Me.columnLeaveAccuralAuto.MaxLength = 1
            Me.columnTimeOfficeSetup.MaxLength = 1
            Me.columnUserPrevilege.MaxLength = 1
            Me.columnVerification.MaxLength = 1
            Me.columnInstallationSetup.MaxLength = 1
            Me.columnEmployeeSetup.MaxLength = 1
            Me.columnArearEntry.MaxLength = 1
            Me.columnAdvance_Loan.MaxLength = 1
            Me.columnForm16.MaxLength = 1
            Me.columnForm16Return.MaxLength = 1
            Me.columnpayrollFormula.MaxLength = 1
            Me.columnPayrollSetup.MaxLength = 1
            Me.columnLoanAdjustment.MaxLength = 1
            Me.columnTimeOfficeReport.MaxLength = 1
            Me.columnVisitorReport.MaxLength = 1
            Me.columnPayrollReport.MaxLength = 1
            Me.columnRegisterCreation.MaxLength = 1
            Me.columnRegisterUpdation.MaxLength = 1
            Me.columnBackDateProcess.MaxLength = 1
            Me.columnReProcess.MaxLength = 1
            Me.columnOTCAL.MaxLength = 1
            Me.columnauth_comp.MaxLength = 50
            Me.columnAuth_dept.MaxLength = 100
            Me.columnUSERTYPE.MaxLength = 1
            Me.columnpaycode.MaxLength = 10
            Me.columnCompAdd.MaxLength = 1
            Me.columnCompModi.MaxLength = 1
            Me.columnCompDel.MaxLength = 1
            Me.columnDeptAdd.MaxLength = 1
            Me.columnDeptModi.MaxLength = 1
            Me.columnDeptDel.MaxLength = 1
            Me.columnCatAdd.MaxLength = 1
            Me.columnCatModi.MaxLength = 1
            Me.columnCatDel.MaxLength = 1
            Me.columnSecAdd.MaxLength = 1
            Me.columnSecModi.MaxLength = 1
            Me.columnSecDel.MaxLength = 1
            Me.columnGrdAdd.MaxLength = 1
            Me.columnGrdModi.MaxLength = 1
            Me.columnGrdDel.MaxLength = 1
            Me.columnSftAdd.MaxLength = 1
            Me.columnSftModi.MaxLength = 1
            Me.columnSftDel.MaxLength = 1
            Me.columnEmpAdd.MaxLength = 1
            Me.columnEmpModi.MaxLength = 1
            Me.columnEmpDel.MaxLength = 1
            Me.columnDataMaintenance.MaxLength = 1
            Me.columnLastModifiedBy.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewtblUserRow() As tblUserRow
            Return CType(Me.NewRow,tblUserRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblUserRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblUserRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblUserRowChanged(Me, New tblUserRowChangeEvent(CType(e.Row,tblUserRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblUserRowChanging(Me, New tblUserRowChangeEvent(CType(e.Row,tblUserRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblUserRowDeleted(Me, New tblUserRowChangeEvent(CType(e.Row,tblUserRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblUserRowDeleting(Me, New tblUserRowChangeEvent(CType(e.Row,tblUserRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovetblUserRow(ByVal row As tblUserRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CYNOTRADataSet = New CYNOTRADataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblUserDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblUser1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblUser1Row)
        
        Private columnUSER_R As Global.System.Data.DataColumn
        
        Private columnUSERDESCRIPRION As Global.System.Data.DataColumn
        
        Private columnPASSWORD As Global.System.Data.DataColumn
        
        Private columnAutoProcess As Global.System.Data.DataColumn
        
        Private columnDataProcess As Global.System.Data.DataColumn
        
        Private columnMain As Global.System.Data.DataColumn
        
        Private columnV_Transaction As Global.System.Data.DataColumn
        
        Private columnAdmin As Global.System.Data.DataColumn
        
        Private columnPayroll As Global.System.Data.DataColumn
        
        Private columnReports As Global.System.Data.DataColumn
        
        Private columnLeave As Global.System.Data.DataColumn
        
        Private columnCompany As Global.System.Data.DataColumn
        
        Private columnDepartment As Global.System.Data.DataColumn
        
        Private columnSection As Global.System.Data.DataColumn
        
        Private columnGrade As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnShift As Global.System.Data.DataColumn
        
        Private columnEmployee As Global.System.Data.DataColumn
        
        Private columnVisitor As Global.System.Data.DataColumn
        
        Private columnReason_Card As Global.System.Data.DataColumn
        
        Private columnManual_Attendance As Global.System.Data.DataColumn
        
        Private columnOstoOt As Global.System.Data.DataColumn
        
        Private columnShiftChange As Global.System.Data.DataColumn
        
        Private columnHoliDay As Global.System.Data.DataColumn
        
        Private columnLeaveMaster As Global.System.Data.DataColumn
        
        Private columnLeaveApplication As Global.System.Data.DataColumn
        
        Private columnLeaveAccural As Global.System.Data.DataColumn
        
        Private columnLeaveAccuralAuto As Global.System.Data.DataColumn
        
        Private columnTimeOfficeSetup As Global.System.Data.DataColumn
        
        Private columnUserPrevilege As Global.System.Data.DataColumn
        
        Private columnVerification As Global.System.Data.DataColumn
        
        Private columnInstallationSetup As Global.System.Data.DataColumn
        
        Private columnEmployeeSetup As Global.System.Data.DataColumn
        
        Private columnArearEntry As Global.System.Data.DataColumn
        
        Private columnAdvance_Loan As Global.System.Data.DataColumn
        
        Private columnForm16 As Global.System.Data.DataColumn
        
        Private columnForm16Return As Global.System.Data.DataColumn
        
        Private columnpayrollFormula As Global.System.Data.DataColumn
        
        Private columnPayrollSetup As Global.System.Data.DataColumn
        
        Private columnLoanAdjustment As Global.System.Data.DataColumn
        
        Private columnTimeOfficeReport As Global.System.Data.DataColumn
        
        Private columnVisitorReport As Global.System.Data.DataColumn
        
        Private columnPayrollReport As Global.System.Data.DataColumn
        
        Private columnRegisterCreation As Global.System.Data.DataColumn
        
        Private columnRegisterUpdation As Global.System.Data.DataColumn
        
        Private columnBackDateProcess As Global.System.Data.DataColumn
        
        Private columnReProcess As Global.System.Data.DataColumn
        
        Private columnOTCAL As Global.System.Data.DataColumn
        
        Private columnauth_comp As Global.System.Data.DataColumn
        
        Private columnAuth_dept As Global.System.Data.DataColumn
        
        Private columnUSERTYPE As Global.System.Data.DataColumn
        
        Private columnpaycode As Global.System.Data.DataColumn
        
        Private columnCompAdd As Global.System.Data.DataColumn
        
        Private columnCompModi As Global.System.Data.DataColumn
        
        Private columnCompDel As Global.System.Data.DataColumn
        
        Private columnDeptAdd As Global.System.Data.DataColumn
        
        Private columnDeptModi As Global.System.Data.DataColumn
        
        Private columnDeptDel As Global.System.Data.DataColumn
        
        Private columnCatAdd As Global.System.Data.DataColumn
        
        Private columnCatModi As Global.System.Data.DataColumn
        
        Private columnCatDel As Global.System.Data.DataColumn
        
        Private columnSecAdd As Global.System.Data.DataColumn
        
        Private columnSecModi As Global.System.Data.DataColumn
        
        Private columnSecDel As Global.System.Data.DataColumn
        
        Private columnGrdAdd As Global.System.Data.DataColumn
        
        Private columnGrdModi As Global.System.Data.DataColumn
        
        Private columnGrdDel As Global.System.Data.DataColumn
        
        Private columnSftAdd As Global.System.Data.DataColumn
        
        Private columnSftModi As Global.System.Data.DataColumn
        
        Private columnSftDel As Global.System.Data.DataColumn
        
        Private columnEmpAdd As Global.System.Data.DataColumn
        
        Private columnEmpModi As Global.System.Data.DataColumn
        
        Private columnEmpDel As Global.System.Data.DataColumn
        
        Private columnDataMaintenance As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblUser1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblUser1RowChanging As tblUser1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblUser1RowChanged As tblUser1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblUser1RowDeleting As tblUser1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tblUser1RowDeleted As tblUser1RowChangeEventHandler
        
    End Class
    
End Class
