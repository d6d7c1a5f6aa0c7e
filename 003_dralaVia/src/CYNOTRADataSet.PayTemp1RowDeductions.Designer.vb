Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PAY_TEMP1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VI_10_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VI_10_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VI_10_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VI_10_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PF_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.PF_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PF_ALLOWED' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.PF_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ESI_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.ESI_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESI_ALLOWED' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.ESI_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VPF_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VPF_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VPF_ALLOWED' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VPF_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PROF_TAX_ALLOWED() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.PROF_TAX_ALLOWEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROF_TAX_ALLOWED' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.PROF_TAX_ALLOWEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PROF_TAX_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.PROF_TAX_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROF_TAX_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.PROF_TAX_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VPF_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VPF_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VPF_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VPF_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VVPF_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VVPF_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VVPF_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VVPF_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VEPF_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VEPF_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEPF_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VEPF_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VFPF_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VFPF_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VFPF_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VFPF_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VESI_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VESI_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VESI_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VESI_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VTDS_RATE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VTDS_RATEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VTDS_RATE' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VTDS_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VTDS_F() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VTDS_FColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VTDS_F' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VTDS_FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VTDS_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VTDS_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VTDS_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VTDS_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_1' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_1' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_1_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_1_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_1_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_1_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_2' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_2' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_2_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_2_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_2_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_2_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_3' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_3' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_3_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_3_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_3_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_3_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_4' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_4' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_4_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_4_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_4_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_4_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_5' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_5' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_5_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_5_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_5_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_5_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_6() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_6' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_6() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_6' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_6_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_6_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_6_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_6_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_7() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_7' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_7() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_7' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_7_AMT() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_7_AMTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_7_AMT' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_7_AMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VDT_8() As String
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VDT_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDT_8' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VDT_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VD_8() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePAY_TEMP1.VD_8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VD_8' in table 'PAY_TEMP1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePAY_TEMP1.VD_8Column) = value
            End Set
        End Property
        
    End Class
    
End Class
