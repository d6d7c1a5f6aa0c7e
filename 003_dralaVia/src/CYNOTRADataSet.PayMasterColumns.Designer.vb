Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class Pay_MasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of Pay_MasterRow)

        Private columnPAYCODE As Global.System.Data.DataColumn

        Private columnVBASIC As Global.System.Data.DataColumn

        Private columnVPaymentby As Global.System.Data.DataColumn

        Private columnVBankAcc As Global.System.Data.DataColumn

        Private columnVEmployeeType As Global.System.Data.DataColumn

        Private columnVCPF_NO As Global.System.Data.DataColumn

        Private columnVPF_NO As Global.System.Data.DataColumn

        Private columnVESI_NO As Global.System.Data.DataColumn

        Private columnVPAN_NO As Global.System.Data.DataColumn

        Private columnVDA_RATE As Global.System.Data.DataColumn

        Private columnVDA_F As Global.System.Data.DataColumn

        Private columnVHRA_RATE As Global.System.Data.DataColumn

        Private columnVHRA_F As Global.System.Data.DataColumn

        Private columnVCONV_RATE As Global.System.Data.DataColumn

        Private columnVCONV_F As Global.System.Data.DataColumn

        Private columnVMED_RATE As Global.System.Data.DataColumn

        Private columnVMED_F As Global.System.Data.DataColumn

        Private columnVOT_RATE As Global.System.Data.DataColumn

        Private columnVOT_FLAG As Global.System.Data.DataColumn

        Private columnVI_1 As Global.System.Data.DataColumn

        Private columnVIT_1 As Global.System.Data.DataColumn

        Private columnVI_2 As Global.System.Data.DataColumn

        Private columnVIT_2 As Global.System.Data.DataColumn

        Private columnVI_3 As Global.System.Data.DataColumn

        Private columnVIT_3 As Global.System.Data.DataColumn

        Private columnVI_4 As Global.System.Data.DataColumn

        Private columnVIT_4 As Global.System.Data.DataColumn

        Private columnVI_5 As Global.System.Data.DataColumn

        Private columnVIT_5 As Global.System.Data.DataColumn

        Private columnVI_6 As Global.System.Data.DataColumn

        Private columnVIT_6 As Global.System.Data.DataColumn

        Private columnVI_7 As Global.System.Data.DataColumn

        Private columnVIT_7 As Global.System.Data.DataColumn

        Private columnVI_8 As Global.System.Data.DataColumn

        Private columnVIT_8 As Global.System.Data.DataColumn

        Private columnVI_9 As Global.System.Data.DataColumn

        Private columnVIT_9 As Global.System.Data.DataColumn

        Private columnVI_10 As Global.System.Data.DataColumn

        Private columnVIT_10 As Global.System.Data.DataColumn

        Private columnPF_ALLOWED As Global.System.Data.DataColumn

        Private columnESI_ALLOWED As Global.System.Data.DataColumn

        Private columnVPF_ALLOWED As Global.System.Data.DataColumn

        Private columnBONUS_ALLOWED As Global.System.Data.DataColumn

        Private columnGRADUTY_ALLOWED As Global.System.Data.DataColumn

        Private columnPROF_TAX_ALLOWED As Global.System.Data.DataColumn

        Private columnVDT_1 As Global.System.Data.DataColumn

        Private columnVD_1 As Global.System.Data.DataColumn

        Private columnVDT_2 As Global.System.Data.DataColumn

        Private columnVD_2 As Global.System.Data.DataColumn

        Private columnVDT_3 As Global.System.Data.DataColumn

        Private columnVD_3 As Global.System.Data.DataColumn

        Private columnVDT_4 As Global.System.Data.DataColumn

        Private columnVD_4 As Global.System.Data.DataColumn

        Private columnVDT_5 As Global.System.Data.DataColumn

        Private columnVD_5 As Global.System.Data.DataColumn

        Private columnVDT_6 As Global.System.Data.DataColumn

        Private columnVD_6 As Global.System.Data.DataColumn

        Private columnVDT_7 As Global.System.Data.DataColumn

        Private columnVD_7 As Global.System.Data.DataColumn

        Private columnVDT_8 As Global.System.Data.DataColumn

        Private columnVD_8 As Global.System.Data.DataColumn

        Private columnVDT_9 As Global.System.Data.DataColumn

        Private columnVD_9 As Global.System.Data.DataColumn

        Private columnVDT_10 As Global.System.Data.DataColumn

        Private columnVD_10 As Global.System.Data.DataColumn

        Private columnVTDS_RATE As Global.System.Data.DataColumn

        Private columnVTDS_F As Global.System.Data.DataColumn

        Private columnbankCODE As Global.System.Data.DataColumn

        Private columnEFFECTFROM As Global.System.Data.DataColumn

        Private columnVGross As Global.System.Data.DataColumn

        Private columnVIncrement As Global.System.Data.DataColumn

        Private columnpfUlimit As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Pay_Master"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property VDA_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDA_F
            End Get
        End Property

        Public ReadOnly Property VHRA_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVHRA_RATE
            End Get
        End Property

        Public ReadOnly Property VHRA_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVHRA_F
            End Get
        End Property

        Public ReadOnly Property VCONV_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCONV_RATE
            End Get
        End Property

        Public ReadOnly Property VCONV_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCONV_F
            End Get
        End Property

        Public ReadOnly Property VMED_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMED_RATE
            End Get
        End Property

        Public ReadOnly Property VMED_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMED_F
            End Get
        End Property

        Public ReadOnly Property VOT_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVOT_RATE
            End Get
        End Property

        Public ReadOnly Property VOT_FLAGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVOT_FLAG
            End Get
        End Property

        Public ReadOnly Property VI_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_1
            End Get
        End Property

        Public ReadOnly Property VIT_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_1
            End Get
        End Property

        Public ReadOnly Property VI_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_2
            End Get
        End Property

        Public ReadOnly Property VIT_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_2
            End Get
        End Property

        Public ReadOnly Property VI_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_3
            End Get
        End Property

        Public ReadOnly Property VIT_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_3
            End Get
        End Property

        Public ReadOnly Property VI_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_4
            End Get
        End Property

        Public ReadOnly Property VIT_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_4
            End Get
        End Property

        Public ReadOnly Property VI_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_5
            End Get
        End Property

        Public ReadOnly Property VIT_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_5
            End Get
        End Property

        Public ReadOnly Property VI_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_6
            End Get
        End Property

        Public ReadOnly Property VIT_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_6
            End Get
        End Property

        Public ReadOnly Property VI_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_7
            End Get
        End Property

        Public ReadOnly Property VIT_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_7
            End Get
        End Property

        Public ReadOnly Property VI_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_8
            End Get
        End Property

        Public ReadOnly Property VIT_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_8
            End Get
        End Property

        Public ReadOnly Property VI_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_9
            End Get
        End Property

        Public ReadOnly Property VIT_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_9
            End Get
        End Property

        Public ReadOnly Property VI_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_10
            End Get
        End Property

        Public ReadOnly Property VIT_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIT_10
            End Get
        End Property

        Public ReadOnly Property PF_ALLOWEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPF_ALLOWED
            End Get
        End Property

        Public ReadOnly Property ESI_ALLOWEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESI_ALLOWED
            End Get
        End Property

        Public ReadOnly Property VPF_ALLOWEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPF_ALLOWED
            End Get
        End Property

        Public ReadOnly Property BONUS_ALLOWEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBONUS_ALLOWED
            End Get
        End Property

        Public ReadOnly Property GRADUTY_ALLOWEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGRADUTY_ALLOWED
            End Get
        End Property

        Public ReadOnly Property PROF_TAX_ALLOWEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROF_TAX_ALLOWED
            End Get
        End Property

        Public ReadOnly Property VDT_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_1
            End Get
        End Property

        Public ReadOnly Property VD_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_1
            End Get
        End Property

        Public ReadOnly Property VDT_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_2
            End Get
        End Property

        Public Event Pay_MasterRowChanged As Pay_MasterRowChangeEventHandler

        Public Event Pay_MasterRowChanging As Pay_MasterRowChangeEventHandler

        Public Event Pay_MasterRowDeleted As Pay_MasterRowChangeEventHandler

        Public Event Pay_MasterRowDeleting As Pay_MasterRowChangeEventHandler

        Friend Sub InitVars()
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
            Me.columnVBASIC = MyBase.Columns("VBASIC")
            Me.columnVPaymentby = MyBase.Columns("VPaymentby")
            Me.columnVBankAcc = MyBase.Columns("VBankAcc")
            Me.columnVEmployeeType = MyBase.Columns("VEmployeeType")
            Me.columnVCPF_NO = MyBase.Columns("VCPF_NO")
            Me.columnVPF_NO = MyBase.Columns("VPF_NO")
            Me.columnVESI_NO = MyBase.Columns("VESI_NO")
            Me.columnVPAN_NO = MyBase.Columns("VPAN_NO")
            Me.columnVDA_RATE = MyBase.Columns("VDA_RATE")
            Me.columnVDA_F = MyBase.Columns("VDA_F")
            Me.columnVHRA_RATE = MyBase.Columns("VHRA_RATE")
            Me.columnVHRA_F = MyBase.Columns("VHRA_F")
            Me.columnVCONV_RATE = MyBase.Columns("VCONV_RATE")
            Me.columnVCONV_F = MyBase.Columns("VCONV_F")
            Me.columnVMED_RATE = MyBase.Columns("VMED_RATE")
            Me.columnVMED_F = MyBase.Columns("VMED_F")
            Me.columnVOT_RATE = MyBase.Columns("VOT_RATE")
            Me.columnVOT_FLAG = MyBase.Columns("VOT_FLAG")
            Me.columnVI_1 = MyBase.Columns("VI_1")
            Me.columnVIT_1 = MyBase.Columns("VIT_1")
            Me.columnVI_2 = MyBase.Columns("VI_2")
            Me.columnVIT_2 = MyBase.Columns("VIT_2")
            Me.columnVI_3 = MyBase.Columns("VI_3")
            Me.columnVIT_3 = MyBase.Columns("VIT_3")
            Me.columnVI_4 = MyBase.Columns("VI_4")
            Me.columnVIT_4 = MyBase.Columns("VIT_4")
            Me.columnVI_5 = MyBase.Columns("VI_5")
            Me.columnVIT_5 = MyBase.Columns("VIT_5")
            Me.columnVI_6 = MyBase.Columns("VI_6")
            Me.columnVIT_6 = MyBase.Columns("VIT_6")
            Me.columnVI_7 = MyBase.Columns("VI_7")
            Me.columnVIT_7 = MyBase.Columns("VIT_7")
            Me.columnVI_8 = MyBase.Columns("VI_8")
            Me.columnVIT_8 = MyBase.Columns("VIT_8")
            Me.columnVI_9 = MyBase.Columns("VI_9")
            Me.columnVIT_9 = MyBase.Columns("VIT_9")
            Me.columnVI_10 = MyBase.Columns("VI_10")
            Me.columnVIT_10 = MyBase.Columns("VIT_10")
            Me.columnPF_ALLOWED = MyBase.Columns("PF_ALLOWED")
            Me.columnESI_ALLOWED = MyBase.Columns("ESI_ALLOWED")
            Me.columnVPF_ALLOWED = MyBase.Columns("VPF_ALLOWED")
            Me.columnBONUS_ALLOWED = MyBase.Columns("BONUS_ALLOWED")
            Me.columnGRADUTY_ALLOWED = MyBase.Columns("GRADUTY_ALLOWED")
            Me.columnPROF_TAX_ALLOWED = MyBase.Columns("PROF_TAX_ALLOWED")
            Me.columnVDT_1 = MyBase.Columns("VDT_1")
            Me.columnVD_1 = MyBase.Columns("VD_1")
            Me.columnVDT_2 = MyBase.Columns("VDT_2")
            Me.columnVD_2 = MyBase.Columns("VD_2")
            Me.columnVDT_3 = MyBase.Columns("VDT_3")
            Me.columnVD_3 = MyBase.Columns("VD_3")
            Me.columnVDT_4 = MyBase.Columns("VDT_4")
            Me.columnVD_4 = MyBase.Columns("VD_4")
            Me.columnVDT_5 = MyBase.Columns("VDT_5")
            Me.columnVD_5 = MyBase.Columns("VD_5")
            Me.columnVDT_6 = MyBase.Columns("VDT_6")
            Me.columnVD_6 = MyBase.Columns("VD_6")
            Me.columnVDT_7 = MyBase.Columns("VDT_7")
            Me.columnVD_7 = MyBase.Columns("VD_7")
            Me.columnVDT_8 = MyBase.Columns("VDT_8")
            Me.columnVD_8 = MyBase.Columns("VD_8")
            Me.columnVDT_9 = MyBase.Columns("VDT_9")
            Me.columnVD_9 = MyBase.Columns("VD_9")
            Me.columnVDT_10 = MyBase.Columns("VDT_10")
            Me.columnVD_10 = MyBase.Columns("VD_10")
            Me.columnVTDS_RATE = MyBase.Columns("VTDS_RATE")
            Me.columnVTDS_F = MyBase.Columns("VTDS_F")
            Me.columnbankCODE = MyBase.Columns("bankCODE")
            Me.columnEFFECTFROM = MyBase.Columns("EFFECTFROM")
            Me.columnVGross = MyBase.Columns("VGross")
            Me.columnVIncrement = MyBase.Columns("VIncrement")
            Me.columnpfUlimit = MyBase.Columns("pfUlimit")
        End Sub
    End Class

    Partial Public Class Pay_MasterRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePay_Master = CType(Me.Table,Pay_MasterDataTable)
        End Sub
    End Class
End Class
