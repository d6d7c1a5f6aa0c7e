Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblLeaveLedgerRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblLeaveLedger As tblLeaveLedgerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L06() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L06Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L06' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L07() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L07Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L07' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L08() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L08Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L08' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L09() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L09Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L09' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L10() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L10Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L10' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L11() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L11Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L11' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L12() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L12Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L12' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L13() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L13Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L13' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L14() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L14Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L14' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L15() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L15Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L15' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L16() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L16Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L16' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L17() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L17Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L17' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L18() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L18Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L18' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L19() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L19Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L19' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L20() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L20Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L20' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L01_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L01_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L01_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L01_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L02_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L02_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L02_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L02_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L03_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L03_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L03_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L03_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L04_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L04_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L04_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L04_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L05_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L05_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L05_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L05_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L06_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L06_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L06_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L06_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L07_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L07_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L07_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L07_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L08_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L08_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L08_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L08_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L09_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L09_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L09_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L09_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L10_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L10_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L10_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L10_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L11_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L11_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L11_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L11_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L12_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L12_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L12_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L12_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L13_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L13_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L13_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L13_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L14_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L14_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L14_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L14_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L15_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L15_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L15_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L15_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L16_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L16_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L16_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L16_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L17_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L17_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L17_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L17_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L18_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L18_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L18_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L18_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L19_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L19_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L19_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L19_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L20_ADD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L20_ADDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L20_ADD' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L20_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LYEAR() As Decimal
            Get
                Return CType(Me(Me.tabletblLeaveLedger.LYEARColumn),Decimal)
            End Get
            Set
                Me(Me.tabletblLeaveLedger.LYEARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ACC_FLAG() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.ACC_FLAGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACC_FLAG' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.ACC_FLAGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property L01_CASH() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblLeaveLedger.L01_CASHColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L01_CASH' in table 'tblLeaveLedger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLeaveLedger.L01_CASHColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
