Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TblEmployee1Row
        Inherits Global.System.Data.DataRow
        
        Private tableTblEmployee1 As TblEmployee1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PAYCODE() As String
            Get
                Return CType(Me(Me.tableTblEmployee1.PAYCODEColumn),String)
            End Get
            Set
                Me(Me.tableTblEmployee1.PAYCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EMPNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.EMPNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMPNAME' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.EMPNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property GUARDIANNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.GUARDIANNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GUARDIANNAME' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.GUARDIANNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DateOFBIRTH() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.DateOFBIRTHColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateOFBIRTH' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.DateOFBIRTHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DateOFJOIN() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.DateOFJOINColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateOFJOIN' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.DateOFJOINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PRESENTCARDNO() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.PRESENTCARDNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRESENTCARDNO' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.PRESENTCARDNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property COMPANYCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.COMPANYCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANYCODE' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.COMPANYCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEPARTMENTCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.DEPARTMENTCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEPARTMENTCODE' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.DEPARTMENTCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CAT() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.CATColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CAT' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.CATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SEX() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.SEXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SEX' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.SEXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISMARRIED() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.ISMARRIEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISMARRIED' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.ISMARRIEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property BUS() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.BUSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUS' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.BUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property QUALIFICATION() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.QUALIFICATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QUALIFICATION' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.QUALIFICATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EXPERIENCE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.EXPERIENCEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXPERIENCE' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.EXPERIENCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESIGNATION() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.DESIGNATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESIGNATION' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.DESIGNATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ADDRESS1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.ADDRESS1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ADDRESS1' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.ADDRESS1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PINCODE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.PINCODE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PINCODE1' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.PINCODE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TELEPHONE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.TELEPHONE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TELEPHONE1' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.TELEPHONE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property E_MAIL1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.E_MAIL1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_MAIL1' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.E_MAIL1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ADDRESS2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.ADDRESS2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ADDRESS2' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.ADDRESS2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PINCODE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.PINCODE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PINCODE2' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.PINCODE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TELEPHONE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.TELEPHONE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TELEPHONE2' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.TELEPHONE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property BLOODGROUP() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.BLOODGROUPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BLOODGROUP' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.BLOODGROUPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EMPPHOTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.EMPPHOTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMPPHOTO' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.EMPPHOTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EMPSIGNATURE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.EMPSIGNATUREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMPSIGNATURE' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.EMPSIGNATUREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DivisionCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.DivisionCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DivisionCode' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.DivisionCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property GradeCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.GradeCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GradeCode' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.GradeCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Leavingdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.LeavingdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Leavingdate' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.LeavingdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LeavingReason() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.LeavingReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeavingReason' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.LeavingReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VehicleNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.VehicleNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VehicleNo' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.VehicleNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PFNO() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.PFNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PFNO' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.PFNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PF_NO() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.PF_NOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PF_NO' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.PF_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ESINO() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.ESINOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESINO' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.ESINOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AUTHORISEDMACHINE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.AUTHORISEDMACHINEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUTHORISEDMACHINE' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.AUTHORISEDMACHINEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EMPTYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.EMPTYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMPTYPE' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.EMPTYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property BankAcc() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.BankAccColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankAcc' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.BankAccColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property bankCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.bankCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankCODE' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.bankCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Reporting1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTblEmployee1.Reporting1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reporting1' in table 'TblEmployee1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTblEmployee1.Reporting1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
