Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class tblLeaveLedgerTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal PAYCODE As String, ByVal L01 As Global.System.Nullable(Of Double), ByVal L02 As Global.System.Nullable(Of Double), ByVal L03 As Global.System.Nullable(Of Double), ByVal L04 As Global.System.Nullable(Of Double), ByVal L05 As Global.System.Nullable(Of Double), ByVal L06 As Global.System.Nullable(Of Double), ByVal L07 As Global.System.Nullable(Of Double), ByVal L08 As Global.System.Nullable(Of Double), ByVal L09 As Global.System.Nullable(Of Double), ByVal L10 As Global.System.Nullable(Of Double), ByVal L11 As Global.System.Nullable(Of Double), ByVal L12 As Global.System.Nullable(Of Double), ByVal L13 As Global.System.Nullable(Of Double), ByVal L14 As Global.System.Nullable(Of Double), ByVal L15 As Global.System.Nullable(Of Double), ByVal L16 As Global.System.Nullable(Of Double), ByVal L17 As Global.System.Nullable(Of Double), ByVal L18 As Global.System.Nullable(Of Double), ByVal L19 As Global.System.Nullable(Of Double), ByVal L20 As Global.System.Nullable(Of Double), ByVal L01_ADD As Global.System.Nullable(Of Double), ByVal L02_ADD As Global.System.Nullable(Of Double), ByVal L03_ADD As Global.System.Nullable(Of Double), ByVal L04_ADD As Global.System.Nullable(Of Double), ByVal L05_ADD As Global.System.Nullable(Of Double), ByVal L06_ADD As Global.System.Nullable(Of Double), ByVal L07_ADD As Global.System.Nullable(Of Double), ByVal L08_ADD As Global.System.Nullable(Of Double), ByVal L09_ADD As Global.System.Nullable(Of Double), ByVal L10_ADD As Global.System.Nullable(Of Double), ByVal L11_ADD As Global.System.Nullable(Of Double), ByVal L12_ADD As Global.System.Nullable(Of Double), ByVal L13_ADD As Global.System.Nullable(Of Double), ByVal L14_ADD As Global.System.Nullable(Of Double), ByVal L15_ADD As Global.System.Nullable(Of Double), ByVal L16_ADD As Global.System.Nullable(Of Double), ByVal L17_ADD As Global.System.Nullable(Of Double), ByVal L18_ADD As Global.System.Nullable(Of Double), ByVal L19_ADD As Global.System.Nullable(Of Double), ByVal L20_ADD As Global.System.Nullable(Of Double), ByVal LYEAR As Decimal, ByVal ACC_FLAG As String, ByVal L01_CASH As Global.System.Nullable(Of Double), ByVal L02_CASH As Global.System.Nullable(Of Double), ByVal L03_CASH As Global.System.Nullable(Of Double), ByVal L04_CASH As Global.System.Nullable(Of Double), ByVal L05_CASH As Global.System.Nullable(Of Double), ByVal L06_CASH As Global.System.Nullable(Of Double), ByVal L07_CASH As Global.System.Nullable(Of Double), ByVal L08_CASH As Global.System.Nullable(Of Double), ByVal L09_CASH As Global.System.Nullable(Of Double), ByVal L10_CASH As Global.System.Nullable(Of Double), ByVal L11_CASH As Global.System.Nullable(Of Double), ByVal L12_CASH As Global.System.Nullable(Of Double), ByVal L13_CASH As Global.System.Nullable(Of Double), ByVal L14_CASH As Global.System.Nullable(Of Double), ByVal L15_CASH As Global.System.Nullable(Of Double), ByVal L16_CASH As Global.System.Nullable(Of Double), ByVal L17_CASH As Global.System.Nullable(Of Double), ByVal L18_CASH As Global.System.Nullable(Of Double), ByVal L19_CASH As Global.System.Nullable(Of Double), ByVal L20_CASH As Global.System.Nullable(Of Double), ByVal Original_PAYCODE As String, ByVal Original_L01 As Global.System.Nullable(Of Double), ByVal Original_L02 As Global.System.Nullable(Of Double), ByVal Original_L03 As Global.System.Nullable(Of Double), ByVal Original_L04 As Global.System.Nullable(Of Double), ByVal Original_L05 As Global.System.Nullable(Of Double), ByVal Original_L06 As Global.System.Nullable(Of Double), ByVal Original_L07 As Global.System.Nullable(Of Double), ByVal Original_L08 As Global.System.Nullable(Of Double), ByVal Original_L09 As Global.System.Nullable(Of Double), ByVal Original_L10 As Global.System.Nullable(Of Double), ByVal Original_L11 As Global.System.Nullable(Of Double), ByVal Original_L12 As Global.System.Nullable(Of Double), ByVal Original_L13 As Global.System.Nullable(Of Double), ByVal Original_L14 As Global.System.Nullable(Of Double), ByVal Original_L15 As Global.System.Nullable(Of Double), ByVal Original_L16 As Global.System.Nullable(Of Double), ByVal Original_L17 As Global.System.Nullable(Of Double), ByVal Original_L18 As Global.System.Nullable(Of Double), ByVal Original_L19 As Global.System.Nullable(Of Double), ByVal Original_L20 As Global.System.Nullable(Of Double), ByVal Original_L01_ADD As Global.System.Nullable(Of Double), ByVal Original_L02_ADD As Global.System.Nullable(Of Double), ByVal Original_L03_ADD As Global.System.Nullable(Of Double), ByVal Original_L04_ADD As Global.System.Nullable(Of Double), ByVal Original_L05_ADD As Global.System.Nullable(Of Double), ByVal Original_L06_ADD As Global.System.Nullable(Of Double), ByVal Original_L07_ADD As Global.System.Nullable(Of Double), ByVal Original_L08_ADD As Global.System.Nullable(Of Double), ByVal Original_L09_ADD As Global.System.Nullable(Of Double), ByVal Original_L10_ADD As Global.System.Nullable(Of Double), ByVal Original_L11_ADD As Global.System.Nullable(Of Double), ByVal Original_L12_ADD As Global.System.Nullable(Of Double), ByVal Original_L13_ADD As Global.System.Nullable(Of Double), ByVal Original_L14_ADD As Global.System.Nullable(Of Double), ByVal Original_L15_ADD As Global.System.Nullable(Of Double), ByVal Original_L16_ADD As Global.System.Nullable(Of Double), ByVal Original_L17_ADD As Global.System.Nullable(Of Double), ByVal Original_L18_ADD As Global.System.Nullable(Of Double), ByVal Original_L19_ADD As Global.System.Nullable(Of Double), ByVal Original_L20_ADD As Global.System.Nullable(Of Double), ByVal Original_LYEAR As Decimal, ByVal Original_ACC_FLAG As String, ByVal Original_L01_CASH As Global.System.Nullable(Of Double), ByVal Original_L02_CASH As Global.System.Nullable(Of Double), ByVal Original_L03_CASH As Global.System.Nullable(Of Double), ByVal Original_L04_CASH As Global.System.Nullable(Of Double), ByVal Original_L05_CASH As Global.System.Nullable(Of Double), ByVal Original_L06_CASH As Global.System.Nullable(Of Double), ByVal Original_L07_CASH As Global.System.Nullable(Of Double), ByVal Original_L08_CASH As Global.System.Nullable(Of Double), ByVal Original_L09_CASH As Global.System.Nullable(Of Double), ByVal Original_L10_CASH As Global.System.Nullable(Of Double), ByVal Original_L11_CASH As Global.System.Nullable(Of Double), ByVal Original_L12_CASH As Global.System.Nullable(Of Double), ByVal Original_L13_CASH As Global.System.Nullable(Of Double), ByVal Original_L14_CASH As Global.System.Nullable(Of Double), ByVal Original_L15_CASH As Global.System.Nullable(Of Double), ByVal Original_L16_CASH As Global.System.Nullable(Of Double), ByVal Original_L17_CASH As Global.System.Nullable(Of Double), ByVal Original_L18_CASH As Global.System.Nullable(Of Double), ByVal Original_L19_CASH As Global.System.Nullable(Of Double), ByVal Original_L20_CASH As Global.System.Nullable(Of Double)) As Integer
            If (PAYCODE Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PAYCODE")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PAYCODE,String)
            End If
            If (L01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(L01.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(L02.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (L03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(L03.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (L04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(L04.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (L05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(L05.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (L06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(L06.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (L07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(L07.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (L08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(L08.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (L09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(L09.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (L10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(L10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (L11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(L11.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (L12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(L12.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (L13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(L13.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (L14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(L14.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (L15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(L15.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (L16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(L16.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (L17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(L17.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (L18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(L18.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (L19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(L19.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (L20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(L20.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (L01_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(L01_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (L02_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(L02_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (L03_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(L03_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (L04_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(L04_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (L05_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(L05_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (L06_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(L06_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (L07_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(L07_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (L08_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(L08_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (L09_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(L09_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (L10_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(L10_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (L11_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(L11_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (L12_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(L12_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (L13_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(L13_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (L14_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(L14_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (L15_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(L15_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (L16_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(L16_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (L17_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(L17_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (L18_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(L18_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (L19_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(L19_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (L20_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(L20_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(LYEAR,Decimal)
            If (ACC_FLAG Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(ACC_FLAG,String)
            End If
            If (L01_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(L01_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (L02_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(L02_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (L03_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(L03_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (L04_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(L04_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (L05_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(L05_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (L06_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(L06_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (L07_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(L07_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (L08_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(L08_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (L09_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(L09_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (L10_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(L10_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (L11_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(L11_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (L12_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(L12_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (L13_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(L13_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (L14_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(L14_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (L15_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(L15_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (L16_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(L16_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (L17_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(L17_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (L18_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(L18_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (L19_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(L19_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (L20_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(L20_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_PAYCODE Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PAYCODE")
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Original_PAYCODE,String)
            End If
            If (Original_L01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Original_L01.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Original_L02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Original_L02.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Original_L03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Original_L03.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (Original_L04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(Original_L04.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (Original_L05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(Original_L05.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Original_L06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Original_L06.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (Original_L07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Original_L07.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Original_L08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(Original_L08.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (Original_L09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Original_L09.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (Original_L10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(Original_L10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Original_L11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Original_L11.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (Original_L12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_L12.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Original_L13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Original_L13.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Original_L14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Original_L14.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Original_L15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Original_L15.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Original_L16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Original_L16.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (Original_L17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(Original_L17.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Original_L18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Original_L18.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (Original_L19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Original_L19.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (Original_L20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Original_L20.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (Original_L01_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(Original_L01_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (Original_L02_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(Original_L02_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (Original_L03_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(Original_L03_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (Original_L04_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(Original_L04_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (Original_L05_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(Original_L05_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (Original_L06_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(Original_L06_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (Original_L07_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(Original_L07_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (Original_L08_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(Original_L08_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (Original_L09_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(Original_L09_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (Original_L10_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(Original_L10_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (Original_L11_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(Original_L11_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (Original_L12_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(Original_L12_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (Original_L13_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(Original_L13_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (Original_L14_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(Original_L14_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (Original_L15_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(Original_L15_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (Original_L16_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(Original_L16_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (Original_L17_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(Original_L17_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            End If
            If (Original_L18_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(Original_L18_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            End If
            If (Original_L19_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(Original_L19_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (Original_L20_ADD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(Original_L20_ADD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_LYEAR,Decimal)
            If (Original_ACC_FLAG Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_ACC_FLAG,String)
            End If
            If (Original_L01_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_L01_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_L02_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_L02_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_L03_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_L03_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_L04_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_L04_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_L05_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_L05_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_L06_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_L06_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_L07_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_L07_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_L08_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_L08_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_L09_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_L09_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_L10_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_L10_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_L11_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_L11_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_L12_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_L12_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_L13_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_L13_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Original_L14_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_L14_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_L15_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_L15_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_L16_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_L16_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_L17_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_L17_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_L18_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_L18_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Original_L19_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_L19_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Original_L20_CASH.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_L20_CASH.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
