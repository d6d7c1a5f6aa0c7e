Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblUserRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblUser As tblUserDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OstoOt() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.OstoOtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OstoOt' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.OstoOtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ShiftChange() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.ShiftChangeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShiftChange' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.ShiftChangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HoliDay() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.HoliDayColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HoliDay' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.HoliDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LeaveMaster() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.LeaveMasterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeaveMaster' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.LeaveMasterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LeaveApplication() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.LeaveApplicationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeaveApplication' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.LeaveApplicationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LeaveAccural() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.LeaveAccuralColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeaveAccural' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.LeaveAccuralColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LeaveAccuralAuto() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.LeaveAccuralAutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeaveAccuralAuto' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.LeaveAccuralAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TimeOfficeSetup() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.TimeOfficeSetupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeOfficeSetup' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.TimeOfficeSetupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UserPrevilege() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.UserPrevilegeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserPrevilege' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.UserPrevilegeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Verification() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.VerificationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Verification' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.VerificationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property InstallationSetup() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.InstallationSetupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InstallationSetup' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.InstallationSetupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EmployeeSetup() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.EmployeeSetupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeSetup' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.EmployeeSetupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ArearEntry() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.ArearEntryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArearEntry' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.ArearEntryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Advance_Loan() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.Advance_LoanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Advance_Loan' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.Advance_LoanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Form16() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.Form16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Form16' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.Form16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Form16Return() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.Form16ReturnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Form16Return' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.Form16ReturnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property payrollFormula() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.payrollFormulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'payrollFormula' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.payrollFormulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PayrollSetup() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.PayrollSetupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayrollSetup' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.PayrollSetupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LoanAdjustment() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.LoanAdjustmentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LoanAdjustment' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.LoanAdjustmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TimeOfficeReport() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.TimeOfficeReportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeOfficeReport' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.TimeOfficeReportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VisitorReport() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.VisitorReportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VisitorReport' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.VisitorReportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PayrollReport() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.PayrollReportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayrollReport' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.PayrollReportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RegisterCreation() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.RegisterCreationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegisterCreation' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.RegisterCreationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RegisterUpdation() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.RegisterUpdationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegisterUpdation' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.RegisterUpdationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property BackDateProcess() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.BackDateProcessColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BackDateProcess' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.BackDateProcessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ReProcess() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.ReProcessColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReProcess' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.ReProcessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OTCAL() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.OTCALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTCAL' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.OTCALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property auth_comp() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.auth_compColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'auth_comp' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.auth_compColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Auth_dept() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.Auth_deptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Auth_dept' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.Auth_deptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property USERTYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.USERTYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'USERTYPE' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.USERTYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property paycode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.paycodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'paycode' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.paycodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CompAdd() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.CompAddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompAdd' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.CompAddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CompModi() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.CompModiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompModi' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.CompModiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CompDel() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.CompDelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompDel' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.CompDelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DeptAdd() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.DeptAddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeptAdd' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.DeptAddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DeptModi() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.DeptModiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeptModi' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.DeptModiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DeptDel() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.DeptDelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeptDel' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.DeptDelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CatAdd() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.CatAddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CatAdd' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.CatAddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CatModi() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblUser.CatModiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CatModi' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblUser.CatModiColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
