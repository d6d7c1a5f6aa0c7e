Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class PAY_TEMP1DataTable
        Inherits Global.System.Data.TypedTableBase(Of PAY_TEMP1Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "PAY_TEMP1"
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

        Public ReadOnly Property VCONV_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCONV_AMT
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

        Public ReadOnly Property VHRA_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVHRA_AMT
            End Get
        End Property

        Public ReadOnly Property VOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVOT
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

        Public ReadOnly Property VOT_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVOT_AMT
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

        Public ReadOnly Property VI_1_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_1_AMT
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

        Public ReadOnly Property VI_2_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_2_AMT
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

        Public ReadOnly Property VI_3_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_3_AMT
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

        Public ReadOnly Property VI_4_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_4_AMT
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

        Public ReadOnly Property VI_5_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_5_AMT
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

        Public ReadOnly Property VI_6_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_6_AMT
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

        Public ReadOnly Property VI_7_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_7_AMT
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

        Public ReadOnly Property VI_8_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_8_AMT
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

        Public ReadOnly Property VI_9_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_9_AMT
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

        Public ReadOnly Property VI_10_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVI_10_AMT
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

        Public ReadOnly Property PROF_TAX_ALLOWEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROF_TAX_ALLOWED
            End Get
        End Property

        Public ReadOnly Property PROF_TAX_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROF_TAX_AMT
            End Get
        End Property

        Public ReadOnly Property VPF_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPF_AMT
            End Get
        End Property

        Public ReadOnly Property VVPF_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVVPF_AMT
            End Get
        End Property

        Public ReadOnly Property VEPF_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEPF_AMT
            End Get
        End Property

        Public ReadOnly Property VFPF_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVFPF_AMT
            End Get
        End Property

        Public ReadOnly Property VESI_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVESI_AMT
            End Get
        End Property

        Public ReadOnly Property VTDS_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVTDS_RATE
            End Get
        End Property

        Public ReadOnly Property VTDS_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVTDS_F
            End Get
        End Property

        Public ReadOnly Property VTDS_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVTDS_AMT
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

        Public ReadOnly Property VD_1_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_1_AMT
            End Get
        End Property

        Public ReadOnly Property VDT_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_2
            End Get
        End Property

        Public ReadOnly Property VD_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_2
            End Get
        End Property

        Public ReadOnly Property VD_2_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_2_AMT
            End Get
        End Property

        Public ReadOnly Property VDT_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_3
            End Get
        End Property

        Public ReadOnly Property VD_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_3
            End Get
        End Property

        Public ReadOnly Property VD_3_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_3_AMT
            End Get
        End Property

        Public ReadOnly Property VDT_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_4
            End Get
        End Property

        Public ReadOnly Property VD_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_4
            End Get
        End Property

        Public ReadOnly Property VD_4_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_4_AMT
            End Get
        End Property

        Public ReadOnly Property VDT_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_5
            End Get
        End Property

        Public ReadOnly Property VD_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_5
            End Get
        End Property

        Public ReadOnly Property VD_5_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_5_AMT
            End Get
        End Property

        Public ReadOnly Property VDT_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_6
            End Get
        End Property

        Public ReadOnly Property VD_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_6
            End Get
        End Property

        Public ReadOnly Property VD_6_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_6_AMT
            End Get
        End Property

        Public ReadOnly Property VDT_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_7
            End Get
        End Property

        Public ReadOnly Property VD_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_7
            End Get
        End Property

        Public ReadOnly Property VD_7_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_7_AMT
            End Get
        End Property

        Public ReadOnly Property VDT_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_8
            End Get
        End Property

        Public ReadOnly Property VD_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_8
            End Get
        End Property

        Public ReadOnly Property VD_8_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_8_AMT
            End Get
        End Property

        Public ReadOnly Property VDT_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_9
            End Get
        End Property

        Public ReadOnly Property VD_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_9
            End Get
        End Property

        Public ReadOnly Property VD_9_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_9_AMT
            End Get
        End Property

        Public ReadOnly Property VDT_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDT_10
            End Get
        End Property

        Public ReadOnly Property VD_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_10
            End Get
        End Property

        Public ReadOnly Property VD_10_AMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_10_AMT
            End Get
        End Property

        Public ReadOnly Property VFINEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVFINE
            End Get
        End Property

        Public ReadOnly Property VADVANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVADVANCE
            End Get
        End Property

        Public ReadOnly Property VPREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPRE
            End Get
        End Property

        Public ReadOnly Property VABSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVABS
            End Get
        End Property

        Public ReadOnly Property VHLDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVHLD
            End Get
        End Property

        Public ReadOnly Property VWOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVWO
            End Get
        End Property

        Public ReadOnly Property VCLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCL
            End Get
        End Property

        Public ReadOnly Property VSLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVSL
            End Get
        End Property

        Public ReadOnly Property VPL_ELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPL_EL
            End Get
        End Property

        Public ReadOnly Property VOTHER_LVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVOTHER_LV
            End Get
        End Property

        Public ReadOnly Property VLEAVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVLEAVE
            End Get
        End Property

        Public ReadOnly Property VTDAYSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVTDAYS
            End Get
        End Property

        Public ReadOnly Property VTOTAL_DAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVTOTAL_DAY
            End Get
        End Property

        Public ReadOnly Property VLATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVLATE
            End Get
        End Property

        Public ReadOnly Property VT_LATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVT_LATE
            End Get
        End Property

        Public ReadOnly Property VEARLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEARLY
            End Get
        End Property

        Public ReadOnly Property VT_EARLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVT_EARLY
            End Get
        End Property

        Public ReadOnly Property MON_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMON_YEAR
            End Get
        End Property

        Public ReadOnly Property AMTONPFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAMTONPF
            End Get
        End Property

        Public ReadOnly Property AMTONVPFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAMTONVPF
            End Get
        End Property

        Public ReadOnly Property AMTONESIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAMTONESI
            End Get
        End Property

        Public ReadOnly Property ESIONOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESIONOT
            End Get
        End Property

        Public ReadOnly Property VDES_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDES_1
            End Get
        End Property

        Public ReadOnly Property VDES_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDES_2
            End Get
        End Property

        Public ReadOnly Property VDES_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDES_3
            End Get
        End Property

        Public ReadOnly Property VDES_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDES_4
            End Get
        End Property

        Public ReadOnly Property VDES_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDES_5
            End Get
        End Property

        Public ReadOnly Property VDES_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDES_6
            End Get
        End Property

        Public ReadOnly Property VDES_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDES_7
            End Get
        End Property

        Public ReadOnly Property VDES_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDES_8
            End Get
        End Property
    End Class

    Partial Public Class PAY_TEMP1Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePAY_TEMP1 = CType(Me.Table,PAY_TEMP1DataTable)
        End Sub
    End Class
End Class
