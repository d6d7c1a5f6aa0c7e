Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class Pay_MasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal PAYCODE As String, ByVal VBASIC As Global.System.Nullable(Of Decimal), ByVal VPaymentby As String, ByVal VBankAcc As String, ByVal VEmployeeType As String, ByVal VCPF_NO As String, ByVal VPF_NO As Global.System.Nullable(Of Decimal), ByVal VESI_NO As String, ByVal VPAN_NO As String, ByVal VDA_RATE As Global.System.Nullable(Of Decimal), ByVal VDA_F As String, ByVal VHRA_RATE As Global.System.Nullable(Of Decimal), ByVal VHRA_F As String, ByVal VCONV_RATE As Global.System.Nullable(Of Decimal), ByVal VCONV_F As String, ByVal VMED_RATE As Global.System.Nullable(Of Decimal), ByVal VMED_F As String, ByVal VOT_RATE As Global.System.Nullable(Of Decimal), ByVal VOT_FLAG As String, ByVal VI_1 As Global.System.Nullable(Of Decimal), ByVal VIT_1 As String, ByVal VI_2 As Global.System.Nullable(Of Decimal), ByVal VIT_2 As String, ByVal VI_3 As Global.System.Nullable(Of Decimal), ByVal VIT_3 As String, ByVal VI_4 As Global.System.Nullable(Of Decimal), ByVal VIT_4 As String, ByVal VI_5 As Global.System.Nullable(Of Decimal), ByVal VIT_5 As String, ByVal VI_6 As Global.System.Nullable(Of Decimal), ByVal VIT_6 As String, ByVal VI_7 As Global.System.Nullable(Of Decimal), ByVal VIT_7 As String, ByVal VI_8 As Global.System.Nullable(Of Decimal), ByVal VIT_8 As String, ByVal VI_9 As Global.System.Nullable(Of Decimal), ByVal VIT_9 As String, ByVal VI_10 As Global.System.Nullable(Of Decimal), ByVal VIT_10 As String, ByVal PF_ALLOWED As String, ByVal ESI_ALLOWED As String, ByVal VPF_ALLOWED As String, ByVal BONUS_ALLOWED As String, ByVal GRADUTY_ALLOWED As String, ByVal PROF_TAX_ALLOWED As String, ByVal VDT_1 As String, ByVal VD_1 As Global.System.Nullable(Of Decimal), ByVal VDT_2 As String, ByVal VD_2 As Global.System.Nullable(Of Decimal), ByVal VDT_3 As String, ByVal VD_3 As Global.System.Nullable(Of Decimal), ByVal VDT_4 As String, ByVal VD_4 As Global.System.Nullable(Of Decimal), ByVal VDT_5 As String, ByVal VD_5 As Global.System.Nullable(Of Decimal), ByVal VDT_6 As String, ByVal VD_6 As Global.System.Nullable(Of Decimal), ByVal VDT_7 As String, ByVal VD_7 As Global.System.Nullable(Of Decimal), ByVal VDT_8 As String, ByVal VD_8 As Global.System.Nullable(Of Decimal), ByVal VDT_9 As String, ByVal VD_9 As Global.System.Nullable(Of Decimal), ByVal VDT_10 As String, ByVal VD_10 As Global.System.Nullable(Of Decimal), ByVal VTDS_RATE As Global.System.Nullable(Of Decimal), ByVal VTDS_F As String, ByVal bankCODE As String, ByVal EFFECTFROM As Global.System.Nullable(Of Date), ByVal VGross As Global.System.Nullable(Of Decimal), ByVal VIncrement As Global.System.Nullable(Of Decimal), ByVal pfUlimit As String) As Integer
            If (PAYCODE Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PAYCODE")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(PAYCODE,String)
            End If
            If (VBASIC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(VBASIC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (VPaymentby Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(VPaymentby,String)
            End If
            If (VBankAcc Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(VBankAcc,String)
            End If
            If (VEmployeeType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(VEmployeeType,String)
            End If
            If (VCPF_NO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(VCPF_NO,String)
            End If
            If (VPF_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(VPF_NO.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (VESI_NO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(VESI_NO,String)
            End If
            If (VPAN_NO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(VPAN_NO,String)
            End If
            If (VDA_RATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(VDA_RATE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (VDA_F Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(VDA_F,String)
            End If
            If (VHRA_RATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(VHRA_RATE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (VHRA_F Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(VHRA_F,String)
            End If
            If (VCONV_RATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(VCONV_RATE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (VCONV_F Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(VCONV_F,String)
            End If
            If (VMED_RATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(VMED_RATE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (VMED_F Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(VMED_F,String)
            End If
            If (VOT_RATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(VOT_RATE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (VOT_FLAG Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(VOT_FLAG,String)
            End If
            If (VI_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(VI_1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (VIT_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(VIT_1,String)
            End If
            If (VI_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(VI_2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (VIT_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(VIT_2,String)
            End If
            If (VI_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(VI_3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (VIT_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(VIT_3,String)
            End If
            If (VI_4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(VI_4.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (VIT_4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(VIT_4,String)
            End If
            If (VI_5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(VI_5.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (VIT_5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(VIT_5,String)
            End If
            If (VI_6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(VI_6.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (VIT_6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(VIT_6,String)
            End If
            If (VI_7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(VI_7.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (VIT_7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(VIT_7,String)
            End If
            If (VI_8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(VI_8.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (VIT_8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(VIT_8,String)
            End If
            If (VI_9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(VI_9.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (VIT_9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(VIT_9,String)
            End If
            If (VI_10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(VI_10.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (VIT_10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(VIT_10,String)
            End If
            If (PF_ALLOWED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(PF_ALLOWED,String)
            End If
            If (ESI_ALLOWED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(ESI_ALLOWED,String)
            End If
            If (VPF_ALLOWED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(VPF_ALLOWED,String)
            End If
            If (BONUS_ALLOWED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(BONUS_ALLOWED,String)
            End If
            If (GRADUTY_ALLOWED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(GRADUTY_ALLOWED,String)
            End If
            If (PROF_TAX_ALLOWED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(PROF_TAX_ALLOWED,String)
            End If
            If (VDT_1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(VDT_1,String)
            End If
            If (VD_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(VD_1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (VDT_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(VDT_2,String)
            End If
            If (VD_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(VD_2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (VDT_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(VDT_3,String)
            End If
            If (VD_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(VD_3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (VDT_4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(VDT_4,String)
            End If
            If (VD_4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(VD_4.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (VDT_5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(VDT_5,String)
            End If
            If (VD_5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(VD_5.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (VDT_6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(VDT_6,String)
            End If
            If (VD_6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(VD_6.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (VDT_7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(VDT_7,String)
            End If
            If (VD_7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(VD_7.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (VDT_8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(VDT_8,String)
            End If
            If (VD_8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(VD_8.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (VDT_9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(VDT_9,String)
            End If
            If (VD_9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(VD_9.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (VDT_10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(VDT_10,String)
            End If
            If (VD_10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(VD_10.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (VTDS_RATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(VTDS_RATE.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (VTDS_F Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(VTDS_F,String)
            End If
            If (bankCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(bankCODE,String)
            End If
            If (EFFECTFROM.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(EFFECTFROM.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (VGross.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(VGross.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (VIncrement.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(VIncrement.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (pfUlimit Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(pfUlimit,String)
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
