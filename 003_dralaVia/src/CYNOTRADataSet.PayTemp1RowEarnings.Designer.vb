Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PAY_TEMP1Row
        Inherits Global.System.Data.DataRow
        
        Private tablePAY_TEMP1 As PAY_TEMP1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VCONV_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VCONV_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VCONV_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VCONV_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VHRA_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VHRA_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VHRA_RATE' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VHRA_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VHRA_F() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VHRA_FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VHRA_F' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VHRA_FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VHRA_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VHRA_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VHRA_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VHRA_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VOT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VOTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VOTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VOT_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VOT_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOT_RATE' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VOT_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VOT_FLAG() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VOT_FLAGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOT_FLAG' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VOT_FLAGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VOT_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VOT_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VOT_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VOT_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_1' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_1' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_1_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_1_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_1_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_1_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_2' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_2' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_2_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_2_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_2_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_2_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_3' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_3' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_3_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_3_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_3_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_3_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_4' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_4' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_4_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_4_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_4_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_4_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_5' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_5' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_5_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_5_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_5_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_5_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_6() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_6' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_6() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_6' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_6_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_6_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_6_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_6_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_7() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_7' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_7() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_7' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_7_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_7_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_7_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_7_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_8() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_8' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_8() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_8' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_8_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_8_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_8_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_8_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_9() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_9Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_9' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_9() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_9' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_9_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_9_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_9_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_9_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_10() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_10' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIT_10() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VIT_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VIT_10' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VIT_10Column) = value
            End Set
        End Property
        
    End Class
    
End Class
