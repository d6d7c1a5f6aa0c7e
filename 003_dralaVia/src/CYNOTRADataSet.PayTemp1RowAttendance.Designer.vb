Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PAY_TEMP1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_8_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_8_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_8_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_8_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_9() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_9' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_9() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_9Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_9' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_9_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_9_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_9_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_9_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_10() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_10' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_10() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_10' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_10_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_10_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_10_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_10_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VFINE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VFINEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VFINE' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VFINEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VADVANCE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VADVANCEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VADVANCE' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VADVANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VPRE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VPREColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VPRE' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VPREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VABS() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VABSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VABS' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VABSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VHLD() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VHLDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VHLD' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VHLDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VWO() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VWOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VWO' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VWOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VCL() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VCLColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VCL' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VCLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VSL() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VSLColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VSL' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VSLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VPL_EL() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VPL_ELColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VPL_EL' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VPL_ELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VOTHER_LV() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VOTHER_LVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOTHER_LV' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VOTHER_LVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VLEAVE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VLEAVEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VLEAVE' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VLEAVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VTDAYS() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VTDAYSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VTDAYS' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VTDAYSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VTOTAL_DAY() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VTOTAL_DAYColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VTOTAL_DAY' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VTOTAL_DAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VLATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VLATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VLATE' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VLATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VT_LATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VT_LATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VT_LATE' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VT_LATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VEARLY() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VEARLYColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEARLY' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VEARLYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VT_EARLY() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VT_EARLYColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VT_EARLY' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VT_EARLYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MON_YEAR() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.MON_YEARColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MON_YEAR' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.MON_YEARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AMTONPF() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.AMTONPFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AMTONPF' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.AMTONPFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AMTONVPF() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.AMTONVPFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AMTONVPF' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.AMTONVPFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AMTONESI() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.AMTONESIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AMTONESI' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.AMTONESIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ESIONOT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.ESIONOTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESIONOT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.ESIONOTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDES_1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDES_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDES_1' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDES_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDES_2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDES_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDES_2' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDES_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDES_3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDES_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDES_3' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDES_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDES_4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDES_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDES_4' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDES_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDES_5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDES_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDES_5' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDES_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDES_6() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDES_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDES_6' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDES_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDES_7() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDES_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDES_7' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDES_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDES_8() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDES_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDES_8' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDES_8Column) = value
            End Set
        End Property
        
    End Class
    
End Class
