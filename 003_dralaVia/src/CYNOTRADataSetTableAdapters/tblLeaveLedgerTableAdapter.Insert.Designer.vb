Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class tblLeaveLedgerTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal PAYCODE As String, ByVal L01 As Global.System.Nullable(Of Double), ByVal L02 As Global.System.Nullable(Of Double), ByVal L03 As Global.System.Nullable(Of Double), ByVal L04 As Global.System.Nullable(Of Double), ByVal L05 As Global.System.Nullable(Of Double), ByVal L06 As Global.System.Nullable(Of Double), ByVal L07 As Global.System.Nullable(Of Double), ByVal L08 As Global.System.Nullable(Of Double), ByVal L09 As Global.System.Nullable(Of Double), ByVal L10 As Global.System.Nullable(Of Double), ByVal L11 As Global.System.Nullable(Of Double), ByVal L12 As Global.System.Nullable(Of Double), ByVal L13 As Global.System.Nullable(Of Double), ByVal L14 As Global.System.Nullable(Of Double), ByVal L15 As Global.System.Nullable(Of Double), ByVal L16 As Global.System.Nullable(Of Double), ByVal L17 As Global.System.Nullable(Of Double), ByVal L18 As Global.System.Nullable(Of Double), ByVal L19 As Global.System.Nullable(Of Double), ByVal L20 As Global.System.Nullable(Of Double), ByVal L01_ADD As Global.System.Nullable(Of Double), ByVal L02_ADD As Global.System.Nullable(Of Double), ByVal L03_ADD As Global.System.Nullable(Of Double), ByVal L04_ADD As Global.System.Nullable(Of Double), ByVal L05_ADD As Global.System.Nullable(Of Double), ByVal L06_ADD As Global.System.Nullable(Of Double), ByVal L07_ADD As Global.System.Nullable(Of Double), ByVal L08_ADD As Global.System.Nullable(Of Double), ByVal L09_ADD As Global.System.Nullable(Of Double), ByVal L10_ADD As Global.System.Nullable(Of Double), ByVal L11_ADD As Global.System.Nullable(Of Double), ByVal L12_ADD As Global.System.Nullable(Of Double), ByVal L13_ADD As Global.System.Nullable(Of Double), ByVal L14_ADD As Global.System.Nullable(Of Double), ByVal L15_ADD As Global.System.Nullable(Of Double), ByVal L16_ADD As Global.System.Nullable(Of Double), ByVal L17_ADD As Global.System.Nullable(Of Double), ByVal L18_ADD As Global.System.Nullable(Of Double), ByVal L19_ADD As Global.System.Nullable(Of Double), ByVal L20_ADD As Global.System.Nullable(Of Double), ByVal LYEAR As Decimal, ByVal ACC_FLAG As String, ByVal L01_CASH As Global.System.Nullable(Of Double), ByVal L02_CASH As Global.System.Nullable(Of Double), ByVal L03_CASH As Global.System.Nullable(Of Double), ByVal L04_CASH As Global.System.Nullable(Of Double), ByVal L05_CASH As Global.System.Nullable(Of Double), ByVal L06_CASH As Global.System.Nullable(Of Double), ByVal L07_CASH As Global.System.Nullable(Of Double), ByVal L08_CASH As Global.System.Nullable(Of Double), ByVal L09_CASH As Global.System.Nullable(Of Double), ByVal L10_CASH As Global.System.Nullable(Of Double), ByVal L11_CASH As Global.System.Nullable(Of Double), ByVal L12_CASH As Global.System.Nullable(Of Double), ByVal L13_CASH As Global.System.Nullable(Of Double), ByVal L14_CASH As Global.System.Nullable(Of Double), ByVal L15_CASH As Global.System.Nullable(Of Double), ByVal L16_CASH As Global.System.Nullable(Of Double), ByVal L17_CASH As Global.System.Nullable(Of Double), ByVal L18_CASH As Global.System.Nullable(Of Double), ByVal L19_CASH As Global.System.Nullable(Of Double), ByVal L20_CASH As Global.System.Nullable(Of Double)) As Integer
            If (PAYCODE Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PAYCODE")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PAYCODE,String)
            End If
            If (L01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(L01.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(L02.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (L03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(L03.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (L04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(L04.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (L05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(L05.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (L06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(L06.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (L07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(L07.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (L08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(L08.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (L09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(L09.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (L10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(L10.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (L11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(L11.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (L12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(L12.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (L13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(L13.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (L14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(L14.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (L15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(L15.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (L16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(L16.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (L17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(L17.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (L18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(L18.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (L19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(L19.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (L20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(L20.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (L01_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(L01_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (L02_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(L02_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (L03_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(L03_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (L04_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(L04_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (L05_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(L05_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (L06_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(L06_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (L07_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(L07_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (L08_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(L08_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (L09_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(L09_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (L10_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(L10_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (L11_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(L11_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (L12_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(L12_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (L13_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(L13_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (L14_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(L14_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (L15_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(L15_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (L16_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(L16_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (L17_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(L17_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (L18_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(L18_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (L19_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(L19_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (L20_ADD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(L20_ADD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(41).Value = CType(LYEAR,Decimal)
            If (ACC_FLAG Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(ACC_FLAG,String)
            End If
            If (L01_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(L01_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (L02_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(L02_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (L03_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(L03_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (L04_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(L04_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (L05_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(L05_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (L06_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(L06_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (L07_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(L07_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (L08_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(L08_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (L09_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(L09_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (L10_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(L10_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (L11_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(L11_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (L12_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(L12_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (L13_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(L13_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (L14_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(L14_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (L15_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(L15_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (L16_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(L16_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (L17_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(L17_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (L18_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(L18_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (L19_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(L19_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (L20_CASH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(L20_CASH.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
End Namespace
