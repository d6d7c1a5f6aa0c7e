Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSetup1Row
        Inherits Global.System.Data.DataRow
        
        Private tabletblSetup1 As tblSetup1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIME1() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.TIME1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIME1' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.TIME1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CHECKLATE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.CHECKLATEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHECKLATE' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.CHECKLATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CHECKEARLY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.CHECKEARLYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHECKEARLY' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.CHECKEARLYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIME_1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.TIME_1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIME_1' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.TIME_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HALF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.HALFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HALF' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.HALFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SHORT1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.SHORT1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SHORT1' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.SHORT1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISAUTOABSENT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.ISAUTOABSENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISAUTOABSENT' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.ISAUTOABSENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AUTOSHIFT_LOW() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.AUTOSHIFT_LOWColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUTOSHIFT_LOW' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.AUTOSHIFT_LOWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AUTOSHIFT_UP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.AUTOSHIFT_UPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUTOSHIFT_UP' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.AUTOSHIFT_UPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISAUTOSHIFT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.ISAUTOSHIFTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISAUTOSHIFT' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.ISAUTOSHIFTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISHALFDAY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.ISHALFDAYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISHALFDAY' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.ISHALFDAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISSHORT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.ISSHORTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISSHORT' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.ISSHORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TWO() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.TWOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TWO' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.TWOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property WOINCLUDE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.WOINCLUDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOINCLUDE' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.WOINCLUDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IsOutWork() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.IsOutWorkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsOutWork' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.IsOutWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NightShiftFourPunch() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.NightShiftFourPunchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NightShiftFourPunch' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.NightShiftFourPunchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LinesPerPage() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.LinesPerPageColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LinesPerPage' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.LinesPerPageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SkipAfterDepartment() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.SkipAfterDepartmentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SkipAfterDepartment' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.SkipAfterDepartmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property meals_rate() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.meals_rateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'meals_rate' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.meals_rateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property INOUT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.INOUTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INOUT' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.INOUTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SMART() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.SMARTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMART' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.SMARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISHELP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.ISHELPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISHELP' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.ISHELPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ATT_ACC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.ATT_ACCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ATT_ACC' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.ATT_ACCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OTROUND() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.OTROUNDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTROUND' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.OTROUNDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PREWO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.PREWOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PREWO' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.PREWOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISAWA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.ISAWAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISAWA' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.ISAWAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISPREWO() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.ISPREWOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISPREWO' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.ISPREWOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LeaveFinancialYear() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.LeaveFinancialYearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeaveFinancialYear' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.LeaveFinancialYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Online() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.OnlineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Online' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.OnlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AutoDownload() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.AutoDownloadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoDownload' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.AutoDownloadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MIS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.MISColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MIS' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.MISColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OwMinus() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.OwMinusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OwMinus' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.OwMinusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LateVerification() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.LateVerificationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LateVerification' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.LateVerificationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SMSPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.SMSPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMSPassword' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.SMSPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SMSUserID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.SMSUserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMSUserID' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.SMSUserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SMSMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.SMSMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMSMessage' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.SMSMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property isNepali() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.isNepaliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'isNepali' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.isNepaliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TimerDur() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup1.TimerDurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimerDur' in table 'tblSetup1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup1.TimerDurColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
