Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Pay_MasterRow
        Inherits Global.System.Data.DataRow
        
        Private tablePay_Master As Pay_MasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDA_F() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VDA_FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDA_F' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VDA_FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VHRA_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VHRA_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VHRA_RATE' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VHRA_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VHRA_F() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VHRA_FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VHRA_F' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VHRA_FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VCONV_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VCONV_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VCONV_RATE' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VCONV_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VCONV_F() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VCONV_FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VCONV_F' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VCONV_FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VMED_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VMED_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VMED_RATE' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VMED_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VMED_F() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VMED_FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VMED_F' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VMED_FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VOT_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VOT_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOT_RATE' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VOT_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VOT_FLAG() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VOT_FLAGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOT_FLAG' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VOT_FLAGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_1' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_1' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_2' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_2' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_3' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_3' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_4' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_4' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_5' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_5' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_6' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_6() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_6' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_7' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_7() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_7' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_8' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_8() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_8' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_9' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_9() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_9' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VI_10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_10' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VI_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_10() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VIT_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_10' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VIT_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PF_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.PF_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PF_ALLOWED' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.PF_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ESI_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.ESI_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESI_ALLOWED' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.ESI_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VPF_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VPF_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VPF_ALLOWED' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VPF_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property BONUS_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.BONUS_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BONUS_ALLOWED' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.BONUS_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property GRADUTY_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.GRADUTY_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GRADUTY_ALLOWED' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.GRADUTY_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PROF_TAX_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.PROF_TAX_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROF_TAX_ALLOWED' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.PROF_TAX_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VDT_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_1' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VDT_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VD_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_1' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VD_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePay_Master.VDT_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_2' in table 'Pay_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePay_Master.VDT_2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
