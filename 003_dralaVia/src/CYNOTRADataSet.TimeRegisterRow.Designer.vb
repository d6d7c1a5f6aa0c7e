Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblTimeRegisterRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblTimeRegister As tblTimeRegisterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LUNCHENDTIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.LUNCHENDTIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LUNCHENDTIME' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.LUNCHENDTIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HOURSWORKED() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.HOURSWORKEDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HOURSWORKED' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.HOURSWORKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EXCLUNCHHOURS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.EXCLUNCHHOURSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXCLUNCHHOURS' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.EXCLUNCHHOURSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OTDURATION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.OTDURATIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTDURATION' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.OTDURATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OSDURATION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.OSDURATIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OSDURATION' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.OSDURATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OTAMOUNT() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.OTAMOUNTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OTAMOUNT' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.OTAMOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EARLYARRIVAL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.EARLYARRIVALColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EARLYARRIVAL' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.EARLYARRIVALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EARLYDEPARTURE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.EARLYDEPARTUREColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EARLYDEPARTURE' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.EARLYDEPARTUREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LATEARRIVAL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.LATEARRIVALColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LATEARRIVAL' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.LATEARRIVALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LUNCHEARLYDEPARTURE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.LUNCHEARLYDEPARTUREColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LUNCHEARLYDEPARTURE' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.LUNCHEARLYDEPARTUREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LUNCHLATEARRIVAL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.LUNCHLATEARRIVALColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LUNCHLATEARRIVAL' in table 'tblTimeRegister' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.LUNCHLATEARRIVALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TOTALLOSSHRS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.TOTALLOSSHRSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTALLOSSHRS' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.TOTALLOSSHRSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property [STATUS]() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.STATUSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STATUS' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.STATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEAVETYPE1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.LEAVETYPE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEAVETYPE1' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.LEAVETYPE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEAVETYPE2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.LEAVETYPE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEAVETYPE2' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.LEAVETYPE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FIRSTHALFLEAVECODE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.FIRSTHALFLEAVECODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIRSTHALFLEAVECODE' in table 'tblTimeRegister' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.FIRSTHALFLEAVECODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SECONDHALFLEAVECODE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.SECONDHALFLEAVECODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECONDHALFLEAVECODE' in table 'tblTimeRegister' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.SECONDHALFLEAVECODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property REASON() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.REASONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REASON' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.REASONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SHIFT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.SHIFTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SHIFT' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.SHIFTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SHIFTATTENDED() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.SHIFTATTENDEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SHIFTATTENDED' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.SHIFTATTENDEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IN1() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.IN1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN1' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.IN1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IN2() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.IN2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN2' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.IN2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OUT1() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.OUT1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OUT1' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.OUT1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OUT2() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.OUT2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OUT2' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.OUT2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IN1MANNUAL() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.IN1MANNUALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN1MANNUAL' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.IN1MANNUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IN2MANNUAL() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.IN2MANNUALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN2MANNUAL' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.IN2MANNUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OUT1MANNUAL() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.OUT1MANNUALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OUT1MANNUAL' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.OUT1MANNUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OUT2MANNUAL() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.OUT2MANNUALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OUT2MANNUAL' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.OUT2MANNUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEAVEVALUE() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.LEAVEVALUEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEAVEVALUE' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.LEAVEVALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PRESENTVALUE() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.PRESENTVALUEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRESENTVALUE' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.PRESENTVALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ABSENTVALUE() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.ABSENTVALUEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ABSENTVALUE' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.ABSENTVALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HOLIDAY_VALUE() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.HOLIDAY_VALUEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HOLIDAY_VALUE' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.HOLIDAY_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property WO_VALUE() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.WO_VALUEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WO_VALUE' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.WO_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OUTWORKDURATION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.OUTWORKDURATIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OUTWORKDURATION' in table 'tblTimeRegister' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.OUTWORKDURATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEAVETYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.LEAVETYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEAVETYPE' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.LEAVETYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEAVECODE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTimeRegister.LEAVECODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEAVECODE' in table 'tblTimeRegister' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTimeRegister.LEAVECODEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
