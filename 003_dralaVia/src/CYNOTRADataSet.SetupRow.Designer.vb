Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSetupRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSetup As tblSetupDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DUPLICATECHECKMIN() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.DUPLICATECHECKMINColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DUPLICATECHECKMIN' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.DUPLICATECHECKMINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISOVERSTAY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISOVERSTAYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISOVERSTAY' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISOVERSTAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property S_END() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.S_ENDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S_END' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.S_ENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property S_OUT() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.S_OUTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S_OUT' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.S_OUTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISOTOUTMINUSSHIFTENDTIME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISOTOUTMINUSSHIFTENDTIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISOTOUTMINUSSHIFTENDTIME' in table 'tblSetup' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISOTOUTMINUSSHIFTENDTIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISOTWRKGHRSMINUSSHIFTHRS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISOTWRKGHRSMINUSSHIFTHRSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISOTWRKGHRSMINUSSHIFTHRS' in table 'tblSetup' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISOTWRKGHRSMINUSSHIFTHRSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISOTEARLYCOMEPLUSLATEDEP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISOTEARLYCOMEPLUSLATEDEPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISOTEARLYCOMEPLUSLATEDEP' in table 'tblSetup' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISOTEARLYCOMEPLUSLATEDEPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISOTALL() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISOTALLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISOTALL' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISOTALLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISOTEARLYCOMING() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISOTEARLYCOMINGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISOTEARLYCOMING' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISOTEARLYCOMINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OTEARLYDUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.OTEARLYDURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTEARLYDUR' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.OTEARLYDURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OTLATECOMINGDUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.OTLATECOMINGDURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTLATECOMINGDUR' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.OTLATECOMINGDURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OTRESTRICTENDDUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.OTRESTRICTENDDURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTRESTRICTENDDUR' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.OTRESTRICTENDDURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OTEARLYDEPARTUREDUR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.OTEARLYDEPARTUREDURColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTEARLYDEPARTUREDUR' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.OTEARLYDEPARTUREDURColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEDUCTWOOT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.DEDUCTWOOTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEDUCTWOOT' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.DEDUCTWOOTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEDUCTHOLIDAYOT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.DEDUCTHOLIDAYOTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEDUCTHOLIDAYOT' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.DEDUCTHOLIDAYOTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISPRESENTONWOPRESENT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISPRESENTONWOPRESENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISPRESENTONWOPRESENT' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISPRESENTONWOPRESENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISPRESENTONHLDPRESENT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISPRESENTONHLDPRESENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISPRESENTONHLDPRESENT' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISPRESENTONHLDPRESENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MAXWRKDURATION() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.MAXWRKDURATIONColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAXWRKDURATION' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.MAXWRKDURATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIME1() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.TIME1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIME1' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.TIME1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CHECKLATE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.CHECKLATEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHECKLATE' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.CHECKLATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CHECKEARLY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.CHECKEARLYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHECKEARLY' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.CHECKEARLYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIME() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.TIMEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIME' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HALF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.HALFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HALF' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.HALFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _SHORT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.SHORTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SHORT' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.SHORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISAUTOABSENT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISAUTOABSENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISAUTOABSENT' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISAUTOABSENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AUTOSHIFT_LOW() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.AUTOSHIFT_LOWColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUTOSHIFT_LOW' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.AUTOSHIFT_LOWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AUTOSHIFT_UP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.AUTOSHIFT_UPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUTOSHIFT_UP' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.AUTOSHIFT_UPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISAUTOSHIFT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISAUTOSHIFTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISAUTOSHIFT' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISAUTOSHIFTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISHALFDAY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISHALFDAYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISHALFDAY' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISHALFDAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ISSHORT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.ISSHORTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISSHORT' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.ISSHORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TWO() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.TWOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TWO' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.TWOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property WOINCLUDE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.WOINCLUDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOINCLUDE' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.WOINCLUDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IsOutWork() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.IsOutWorkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsOutWork' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.IsOutWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NightShiftFourPunch() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.NightShiftFourPunchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NightShiftFourPunch' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.NightShiftFourPunchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LinesPerPage() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.LinesPerPageColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LinesPerPage' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.LinesPerPageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SkipAfterDepartment() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.SkipAfterDepartmentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SkipAfterDepartment' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.SkipAfterDepartmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property meals_rate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblSetup.meals_rateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'meals_rate' in table 'tblSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSetup.meals_rateColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
