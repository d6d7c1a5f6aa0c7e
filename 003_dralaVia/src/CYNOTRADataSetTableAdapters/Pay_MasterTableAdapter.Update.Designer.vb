Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class Pay_MasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal PAYCODE As String,  _
                    ByVal VBASIC As Global.System.Nullable(Of Decimal),  _
                    ByVal VPaymentby As String,  _
                    ByVal VBankAcc As String,  _
                    ByVal VEmployeeType As String,  _
                    ByVal VCPF_NO As String,  _
                    ByVal VPF_NO As Global.System.Nullable(Of Decimal),  _
                    ByVal VESI_NO As String,  _
                    ByVal VPAN_NO As String,  _
                    ByVal VDA_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal VDA_F As String,  _
                    ByVal VHRA_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal VHRA_F As String,  _
                    ByVal VCONV_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal VCONV_F As String,  _
                    ByVal VMED_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal VMED_F As String,  _
                    ByVal VOT_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal VOT_FLAG As String,  _
                    ByVal VI_1 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_1 As String,  _
                    ByVal VI_2 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_2 As String,  _
                    ByVal VI_3 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_3 As String,  _
                    ByVal VI_4 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_4 As String,  _
                    ByVal VI_5 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_5 As String,  _
                    ByVal VI_6 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_6 As String,  _
                    ByVal VI_7 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_7 As String,  _
                    ByVal VI_8 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_8 As String,  _
                    ByVal VI_9 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_9 As String,  _
                    ByVal VI_10 As Global.System.Nullable(Of Decimal),  _
                    ByVal VIT_10 As String,  _
                    ByVal PF_ALLOWED As String,  _
                    ByVal ESI_ALLOWED As String,  _
                    ByVal VPF_ALLOWED As String,  _
                    ByVal BONUS_ALLOWED As String,  _
                    ByVal GRADUTY_ALLOWED As String,  _
                    ByVal PROF_TAX_ALLOWED As String,  _
                    ByVal VDT_1 As String,  _
                    ByVal VD_1 As Global.System.Nullable(Of Decimal),  _
                    ByVal VDT_2 As String,  _
                    ByVal VD_2 As Global.System.Nullable(Of Decimal),  _
                    ByVal VDT_3 As String,  _
                    ByVal VD_3 As Global.System.Nullable(Of Decimal),  _
                    ByVal VDT_4 As String,  _
                    ByVal VD_4 As Global.System.Nullable(Of Decimal),  _
                    ByVal VDT_5 As String,  _
                    ByVal VD_5 As Global.System.Nullable(Of Decimal),  _
                    ByVal VDT_6 As String,  _
                    ByVal VD_6 As Global.System.Nullable(Of Decimal),  _
                    ByVal VDT_7 As String,  _
                    ByVal VD_7 As Global.System.Nullable(Of Decimal),  _
                    ByVal VDT_8 As String,  _
                    ByVal VD_8 As Global.System.Nullable(Of Decimal),  _
                    ByVal VDT_9 As String,  _
                    ByVal VD_9 As Global.System.Nullable(Of Decimal),  _
                    ByVal VDT_10 As String,  _
                    ByVal VD_10 As Global.System.Nullable(Of Decimal),  _
                    ByVal VTDS_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal VTDS_F As String,  _
                    ByVal bankCODE As String,  _
                    ByVal EFFECTFROM As Global.System.Nullable(Of Date),  _
                    ByVal VGross As Global.System.Nullable(Of Decimal),  _
                    ByVal VIncrement As Global.System.Nullable(Of Decimal),  _
                    ByVal pfUlimit As String,  _
                    ByVal Original_PAYCODE As String,  _
                    ByVal Original_VBASIC As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VPaymentby As String,  _
                    ByVal Original_VBankAcc As String,  _
                    ByVal Original_VEmployeeType As String,  _
                    ByVal Original_VCPF_NO As String,  _
                    ByVal Original_VPF_NO As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VESI_NO As String,  _
                    ByVal Original_VPAN_NO As String,  _
                    ByVal Original_VDA_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDA_F As String,  _
                    ByVal Original_VHRA_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VHRA_F As String,  _
                    ByVal Original_VCONV_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VCONV_F As String,  _
                    ByVal Original_VMED_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VMED_F As String,  _
                    ByVal Original_VOT_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VOT_FLAG As String,  _
                    ByVal Original_VI_1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_1 As String,  _
                    ByVal Original_VI_2 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_2 As String,  _
                    ByVal Original_VI_3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_3 As String,  _
                    ByVal Original_VI_4 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_4 As String,  _
                    ByVal Original_VI_5 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_5 As String,  _
                    ByVal Original_VI_6 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_6 As String,  _
                    ByVal Original_VI_7 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_7 As String,  _
                    ByVal Original_VI_8 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_8 As String,  _
                    ByVal Original_VI_9 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_9 As String,  _
                    ByVal Original_VI_10 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIT_10 As String,  _
                    ByVal Original_PF_ALLOWED As String,  _
                    ByVal Original_ESI_ALLOWED As String,  _
                    ByVal Original_VPF_ALLOWED As String,  _
                    ByVal Original_BONUS_ALLOWED As String,  _
                    ByVal Original_GRADUTY_ALLOWED As String,  _
                    ByVal Original_PROF_TAX_ALLOWED As String,  _
                    ByVal Original_VDT_1 As String,  _
                    ByVal Original_VD_1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDT_2 As String,  _
                    ByVal Original_VD_2 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDT_3 As String,  _
                    ByVal Original_VD_3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDT_4 As String,  _
                    ByVal Original_VD_4 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDT_5 As String,  _
                    ByVal Original_VD_5 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDT_6 As String,  _
                    ByVal Original_VD_6 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDT_7 As String,  _
                    ByVal Original_VD_7 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDT_8 As String,  _
                    ByVal Original_VD_8 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDT_9 As String,  _
                    ByVal Original_VD_9 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VDT_10 As String,  _
                    ByVal Original_VD_10 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VTDS_RATE As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VTDS_F As String,  _
                    ByVal Original_bankCODE As String,  _
                    ByVal Original_EFFECTFROM As Global.System.Nullable(Of Date),  _
                    ByVal Original_VGross As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_VIncrement As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_pfUlimit As String) As Integer
            If (PAYCODE Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PAYCODE")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PAYCODE,String)
            End If
            If (VBASIC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(VBASIC.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (VPaymentby Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(VPaymentby,String)
            End If
            If (VBankAcc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(VBankAcc,String)
            End If
            If (VEmployeeType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(VEmployeeType,String)
            End If
            If (VCPF_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(VCPF_NO,String)
            End If
            If (VPF_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(VPF_NO.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (VESI_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(VESI_NO,String)
            End If
            If (VPAN_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(VPAN_NO,String)
            End If
            If (VDA_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(VDA_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (VDA_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(VDA_F,String)
            End If
            If (VHRA_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(VHRA_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (VHRA_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(VHRA_F,String)
            End If
            If (VCONV_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(VCONV_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (VCONV_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(VCONV_F,String)
            End If
            If (VMED_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(VMED_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (VMED_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(VMED_F,String)
            End If
            If (VOT_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(VOT_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (VOT_FLAG Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(VOT_FLAG,String)
            End If
            If (VI_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(VI_1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (VIT_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(VIT_1,String)
            End If
            If (VI_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(VI_2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (VIT_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(VIT_2,String)
            End If
            If (VI_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(VI_3.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (VIT_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(VIT_3,String)
            End If
            If (VI_4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(VI_4.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (VIT_4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(VIT_4,String)
            End If
            If (VI_5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(VI_5.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (VIT_5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(VIT_5,String)
            End If
            If (VI_6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(VI_6.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (VIT_6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(VIT_6,String)
            End If
            If (VI_7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(VI_7.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (VIT_7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(VIT_7,String)
            End If
            If (VI_8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(VI_8.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (VIT_8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(VIT_8,String)
            End If
            If (VI_9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(VI_9.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (VIT_9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(VIT_9,String)
            End If
            If (VI_10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(VI_10.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (VIT_10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(VIT_10,String)
            End If
            If (PF_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(PF_ALLOWED,String)
            End If
            If (ESI_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(ESI_ALLOWED,String)
            End If
            If (VPF_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(VPF_ALLOWED,String)
            End If
            If (BONUS_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(BONUS_ALLOWED,String)
            End If
            If (GRADUTY_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(GRADUTY_ALLOWED,String)
            End If
            If (PROF_TAX_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(PROF_TAX_ALLOWED,String)
            End If
            If (VDT_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(VDT_1,String)
            End If
            If (VD_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(VD_1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (VDT_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(VDT_2,String)
            End If
            If (VD_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(VD_2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (VDT_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(VDT_3,String)
            End If
            If (VD_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(VD_3.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (VDT_4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(VDT_4,String)
            End If
            If (VD_4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(VD_4.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (VDT_5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(VDT_5,String)
            End If
            If (VD_5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(VD_5.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (VDT_6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(VDT_6,String)
            End If
            If (VD_6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(VD_6.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (VDT_7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(VDT_7,String)
            End If
            If (VD_7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(VD_7.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (VDT_8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(VDT_8,String)
            End If
            If (VD_8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(VD_8.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (VDT_9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(VDT_9,String)
            End If
            If (VD_9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(VD_9.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (VDT_10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(VDT_10,String)
            End If
            If (VD_10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(VD_10.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (VTDS_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(VTDS_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (VTDS_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(VTDS_F,String)
            End If
            If (bankCODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(bankCODE,String)
            End If
            If (EFFECTFROM.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(EFFECTFROM.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (VGross.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(VGross.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (VIncrement.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(VIncrement.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (pfUlimit Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(pfUlimit,String)
            End If
            If (Original_PAYCODE Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PAYCODE")
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_PAYCODE,String)
            End If
            If (Original_VBASIC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_VBASIC.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_VPaymentby Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_VPaymentby,String)
            End If
            If (Original_VBankAcc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_VBankAcc,String)
            End If
            If (Original_VEmployeeType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_VEmployeeType,String)
            End If
            If (Original_VCPF_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_VCPF_NO,String)
            End If
            If (Original_VPF_NO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_VPF_NO.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_VESI_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_VESI_NO,String)
            End If
            If (Original_VPAN_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_VPAN_NO,String)
            End If
            If (Original_VDA_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_VDA_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_VDA_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_VDA_F,String)
            End If
            If (Original_VHRA_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_VHRA_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_VHRA_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_VHRA_F,String)
            End If
            If (Original_VCONV_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_VCONV_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_VCONV_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_VCONV_F,String)
            End If
            If (Original_VMED_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_VMED_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_VMED_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_VMED_F,String)
            End If
            If (Original_VOT_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_VOT_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_VOT_FLAG Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_VOT_FLAG,String)
            End If
            If (Original_VI_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_VI_1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_VIT_1,String)
            End If
            If (Original_VI_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_VI_2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_VIT_2,String)
            End If
            If (Original_VI_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_VI_3.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_VIT_3,String)
            End If
            If (Original_VI_4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_VI_4.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_VIT_4,String)
            End If
            If (Original_VI_5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_VI_5.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_VIT_5,String)
            End If
            If (Original_VI_6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_VI_6.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_VIT_6,String)
            End If
            If (Original_VI_7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_VI_7.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_VIT_7,String)
            End If
            If (Original_VI_8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_VI_8.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_VIT_8,String)
            End If
            If (Original_VI_9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_VI_9.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_VIT_9,String)
            End If
            If (Original_VI_10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_VI_10.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_VIT_10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_VIT_10,String)
            End If
            If (Original_PF_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_PF_ALLOWED,String)
            End If
            If (Original_ESI_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_ESI_ALLOWED,String)
            End If
            If (Original_VPF_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_VPF_ALLOWED,String)
            End If
            If (Original_BONUS_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_BONUS_ALLOWED,String)
            End If
            If (Original_GRADUTY_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_GRADUTY_ALLOWED,String)
            End If
            If (Original_PROF_TAX_ALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_PROF_TAX_ALLOWED,String)
            End If
            If (Original_VDT_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_VDT_1,String)
            End If
            If (Original_VD_1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_VD_1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_VDT_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_VDT_2,String)
            End If
            If (Original_VD_2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_VD_2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_VDT_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_VDT_3,String)
            End If
            If (Original_VD_3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_VD_3.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Original_VDT_4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_VDT_4,String)
            End If
            If (Original_VD_4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_VD_4.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_VDT_5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_VDT_5,String)
            End If
            If (Original_VD_5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_VD_5.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_VDT_6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_VDT_6,String)
            End If
            If (Original_VD_6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_VD_6.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Original_VDT_7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_VDT_7,String)
            End If
            If (Original_VD_7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_VD_7.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Original_VDT_8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_VDT_8,String)
            End If
            If (Original_VD_8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_VD_8.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (Original_VDT_9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_VDT_9,String)
            End If
            If (Original_VD_9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_VD_9.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (Original_VDT_10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_VDT_10,String)
            End If
            If (Original_VD_10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_VD_10.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (Original_VTDS_RATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_VTDS_RATE.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (Original_VTDS_F Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_VTDS_F,String)
            End If
            If (Original_bankCODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_bankCODE,String)
            End If
            If (Original_EFFECTFROM.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_EFFECTFROM.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (Original_VGross.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_VGross.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = Global.System.DBNull.Value
            End If
            If (Original_VIncrement.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_VIncrement.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            End If
            If (Original_pfUlimit Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_pfUlimit,String)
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
