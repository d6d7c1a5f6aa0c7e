Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Pay_Master1Row
        Inherits Global.System.Data.DataRow
        
        Private tablePay_Master1 As Pay_Master1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_7() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VI_7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_7' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VI_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_7() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VIT_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_7' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VIT_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_8() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VI_8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_8' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VI_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_8() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VIT_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_8' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VIT_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_9() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VI_9Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_9' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VI_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_9() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VIT_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_9' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VIT_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_10() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VI_10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_10' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VI_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_10() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VIT_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_10' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VIT_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PF_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.PF_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PF_ALLOWED' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.PF_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ESI_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.ESI_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESI_ALLOWED' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.ESI_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VPF_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VPF_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VPF_ALLOWED' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VPF_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property BONUS_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.BONUS_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BONUS_ALLOWED' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.BONUS_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property GRADUTY_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.GRADUTY_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GRADUTY_ALLOWED' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.GRADUTY_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PROF_TAX_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.PROF_TAX_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROF_TAX_ALLOWED' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.PROF_TAX_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_1' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_1' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_2' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_2' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_3' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_3' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_4' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_4' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_5' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_5' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_6() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_6' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_6() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_6' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_7() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_7' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_7() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_7' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_8() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_8' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_8() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_8' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_9() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_9' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_9() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_9Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_9' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_10() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VDT_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_10' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VDT_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_10() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VD_10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_10' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VD_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VTDS_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VTDS_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VTDS_RATE' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VTDS_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VTDS_F() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.VTDS_FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VTDS_F' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.VTDS_FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property bankCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.bankCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankCODE' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.bankCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EFFECTFROM() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master1.EFFECTFROMColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EFFECTFROM' in table 'Pay_Master1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master1.EFFECTFROMColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
