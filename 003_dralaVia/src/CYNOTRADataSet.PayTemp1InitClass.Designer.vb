Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PAY_TEMP1DataTable
        Inherits Global.System.Data.TypedTableBase(Of PAY_TEMP1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnVBASIC = New Global.System.Data.DataColumn("VBASIC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVBASIC)
            Me.columnVSALARY = New Global.System.Data.DataColumn("VSALARY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVSALARY)
            Me.columnVDA_RATE = New Global.System.Data.DataColumn("VDA_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDA_RATE)
            Me.columnVDA_F = New Global.System.Data.DataColumn("VDA_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDA_F)
            Me.columnVDA_AMT = New Global.System.Data.DataColumn("VDA_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDA_AMT)
            Me.columnVMED_RATE = New Global.System.Data.DataColumn("VMED_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMED_RATE)
            Me.columnVMED_F = New Global.System.Data.DataColumn("VMED_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMED_F)
            Me.columnVMED_AMT = New Global.System.Data.DataColumn("VMED_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMED_AMT)
            Me.columnVCONV_RATE = New Global.System.Data.DataColumn("VCONV_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCONV_RATE)
            Me.columnVCONV_F = New Global.System.Data.DataColumn("VCONV_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCONV_F)
            Me.columnVCONV_AMT = New Global.System.Data.DataColumn("VCONV_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCONV_AMT)
            Me.columnVHRA_RATE = New Global.System.Data.DataColumn("VHRA_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVHRA_RATE)
            Me.columnVHRA_F = New Global.System.Data.DataColumn("VHRA_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVHRA_F)
            Me.columnVHRA_AMT = New Global.System.Data.DataColumn("VHRA_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVHRA_AMT)
            Me.columnVOT = New Global.System.Data.DataColumn("VOT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOT)
            Me.columnVOT_RATE = New Global.System.Data.DataColumn("VOT_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOT_RATE)
            Me.columnVOT_FLAG = New Global.System.Data.DataColumn("VOT_FLAG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOT_FLAG)
            Me.columnVOT_AMT = New Global.System.Data.DataColumn("VOT_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOT_AMT)
            Me.columnVI_1 = New Global.System.Data.DataColumn("VI_1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_1)
            Me.columnVIT_1 = New Global.System.Data.DataColumn("VIT_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_1)
            Me.columnVI_1_AMT = New Global.System.Data.DataColumn("VI_1_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_1_AMT)
            Me.columnVI_2 = New Global.System.Data.DataColumn("VI_2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_2)
            Me.columnVIT_2 = New Global.System.Data.DataColumn("VIT_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_2)
            Me.columnVI_2_AMT = New Global.System.Data.DataColumn("VI_2_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_2_AMT)
            Me.columnVI_3 = New Global.System.Data.DataColumn("VI_3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_3)
            Me.columnVIT_3 = New Global.System.Data.DataColumn("VIT_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_3)
            Me.columnVI_3_AMT = New Global.System.Data.DataColumn("VI_3_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_3_AMT)
            Me.columnVI_4 = New Global.System.Data.DataColumn("VI_4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_4)
            Me.columnVIT_4 = New Global.System.Data.DataColumn("VIT_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_4)
            Me.columnVI_4_AMT = New Global.System.Data.DataColumn("VI_4_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_4_AMT)
            Me.columnVI_5 = New Global.System.Data.DataColumn("VI_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_5)
            Me.columnVIT_5 = New Global.System.Data.DataColumn("VIT_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_5)
            Me.columnVI_5_AMT = New Global.System.Data.DataColumn("VI_5_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_5_AMT)
            Me.columnVI_6 = New Global.System.Data.DataColumn("VI_6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_6)
            Me.columnVIT_6 = New Global.System.Data.DataColumn("VIT_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_6)
            Me.columnVI_6_AMT = New Global.System.Data.DataColumn("VI_6_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_6_AMT)
            Me.columnVI_7 = New Global.System.Data.DataColumn("VI_7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_7)
            Me.columnVIT_7 = New Global.System.Data.DataColumn("VIT_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_7)
            Me.columnVI_7_AMT = New Global.System.Data.DataColumn("VI_7_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_7_AMT)
            Me.columnVI_8 = New Global.System.Data.DataColumn("VI_8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_8)
            Me.columnVIT_8 = New Global.System.Data.DataColumn("VIT_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_8)
            Me.columnVI_8_AMT = New Global.System.Data.DataColumn("VI_8_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_8_AMT)
            Me.columnVI_9 = New Global.System.Data.DataColumn("VI_9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_9)
            Me.columnVIT_9 = New Global.System.Data.DataColumn("VIT_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_9)
            Me.columnVI_9_AMT = New Global.System.Data.DataColumn("VI_9_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_9_AMT)
            Me.columnVI_10 = New Global.System.Data.DataColumn("VI_10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_10)
            Me.columnVIT_10 = New Global.System.Data.DataColumn("VIT_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIT_10)
            Me.columnVI_10_AMT = New Global.System.Data.DataColumn("VI_10_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVI_10_AMT)
            Me.columnPF_ALLOWED = New Global.System.Data.DataColumn("PF_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPF_ALLOWED)
            Me.columnESI_ALLOWED = New Global.System.Data.DataColumn("ESI_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESI_ALLOWED)
            Me.columnVPF_ALLOWED = New Global.System.Data.DataColumn("VPF_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPF_ALLOWED)
            Me.columnPROF_TAX_ALLOWED = New Global.System.Data.DataColumn("PROF_TAX_ALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROF_TAX_ALLOWED)
            Me.columnPROF_TAX_AMT = New Global.System.Data.DataColumn("PROF_TAX_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROF_TAX_AMT)
            Me.columnVPF_AMT = New Global.System.Data.DataColumn("VPF_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPF_AMT)
            Me.columnVVPF_AMT = New Global.System.Data.DataColumn("VVPF_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVVPF_AMT)
            Me.columnVEPF_AMT = New Global.System.Data.DataColumn("VEPF_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEPF_AMT)
            Me.columnVFPF_AMT = New Global.System.Data.DataColumn("VFPF_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVFPF_AMT)
            Me.columnVESI_AMT = New Global.System.Data.DataColumn("VESI_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVESI_AMT)
            Me.columnVTDS_RATE = New Global.System.Data.DataColumn("VTDS_RATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTDS_RATE)
            Me.columnVTDS_F = New Global.System.Data.DataColumn("VTDS_F", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTDS_F)
            Me.columnVTDS_AMT = New Global.System.Data.DataColumn("VTDS_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTDS_AMT)
            Me.columnVDT_1 = New Global.System.Data.DataColumn("VDT_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_1)
            Me.columnVD_1 = New Global.System.Data.DataColumn("VD_1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_1)
            Me.columnVD_1_AMT = New Global.System.Data.DataColumn("VD_1_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_1_AMT)
            Me.columnVDT_2 = New Global.System.Data.DataColumn("VDT_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_2)
            Me.columnVD_2 = New Global.System.Data.DataColumn("VD_2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_2)
            Me.columnVD_2_AMT = New Global.System.Data.DataColumn("VD_2_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_2_AMT)
            Me.columnVDT_3 = New Global.System.Data.DataColumn("VDT_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_3)
            Me.columnVD_3 = New Global.System.Data.DataColumn("VD_3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_3)
            Me.columnVD_3_AMT = New Global.System.Data.DataColumn("VD_3_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_3_AMT)
            Me.columnVDT_4 = New Global.System.Data.DataColumn("VDT_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_4)
            Me.columnVD_4 = New Global.System.Data.DataColumn("VD_4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_4)
            Me.columnVD_4_AMT = New Global.System.Data.DataColumn("VD_4_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_4_AMT)
            Me.columnVDT_5 = New Global.System.Data.DataColumn("VDT_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_5)
            Me.columnVD_5 = New Global.System.Data.DataColumn("VD_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_5)
            Me.columnVD_5_AMT = New Global.System.Data.DataColumn("VD_5_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_5_AMT)
            Me.columnVDT_6 = New Global.System.Data.DataColumn("VDT_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_6)
            Me.columnVD_6 = New Global.System.Data.DataColumn("VD_6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_6)
            Me.columnVD_6_AMT = New Global.System.Data.DataColumn("VD_6_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_6_AMT)
            Me.columnVDT_7 = New Global.System.Data.DataColumn("VDT_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_7)
            Me.columnVD_7 = New Global.System.Data.DataColumn("VD_7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_7)
            Me.columnVD_7_AMT = New Global.System.Data.DataColumn("VD_7_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_7_AMT)
            Me.columnVDT_8 = New Global.System.Data.DataColumn("VDT_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_8)
            Me.columnVD_8 = New Global.System.Data.DataColumn("VD_8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_8)
            Me.columnVD_8_AMT = New Global.System.Data.DataColumn("VD_8_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_8_AMT)
            Me.columnVDT_9 = New Global.System.Data.DataColumn("VDT_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_9)
            Me.columnVD_9 = New Global.System.Data.DataColumn("VD_9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_9)
            Me.columnVD_9_AMT = New Global.System.Data.DataColumn("VD_9_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_9_AMT)
            Me.columnVDT_10 = New Global.System.Data.DataColumn("VDT_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDT_10)
            Me.columnVD_10 = New Global.System.Data.DataColumn("VD_10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_10)
            Me.columnVD_10_AMT = New Global.System.Data.DataColumn("VD_10_AMT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVD_10_AMT)
            Me.columnVFINE = New Global.System.Data.DataColumn("VFINE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVFINE)
            Me.columnVADVANCE = New Global.System.Data.DataColumn("VADVANCE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVADVANCE)
            Me.columnVPRE = New Global.System.Data.DataColumn("VPRE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPRE)
            Me.columnVABS = New Global.System.Data.DataColumn("VABS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVABS)
            Me.columnVHLD = New Global.System.Data.DataColumn("VHLD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVHLD)
            Me.columnVWO = New Global.System.Data.DataColumn("VWO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVWO)
            Me.columnVCL = New Global.System.Data.DataColumn("VCL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCL)
            Me.columnVSL = New Global.System.Data.DataColumn("VSL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVSL)
            Me.columnVPL_EL = New Global.System.Data.DataColumn("VPL_EL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPL_EL)
            Me.columnVOTHER_LV = New Global.System.Data.DataColumn("VOTHER_LV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOTHER_LV)
            Me.columnVLEAVE = New Global.System.Data.DataColumn("VLEAVE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVLEAVE)
            Me.columnVTDAYS = New Global.System.Data.DataColumn("VTDAYS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTDAYS)
            Me.columnVTOTAL_DAY = New Global.System.Data.DataColumn("VTOTAL_DAY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTOTAL_DAY)
            Me.columnVLATE = New Global.System.Data.DataColumn("VLATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVLATE)
            Me.columnVT_LATE = New Global.System.Data.DataColumn("VT_LATE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVT_LATE)
            Me.columnVEARLY = New Global.System.Data.DataColumn("VEARLY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEARLY)
            Me.columnVT_EARLY = New Global.System.Data.DataColumn("VT_EARLY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVT_EARLY)
            Me.columnMON_YEAR = New Global.System.Data.DataColumn("MON_YEAR", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMON_YEAR)
            Me.columnAMTONPF = New Global.System.Data.DataColumn("AMTONPF", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAMTONPF)
            Me.columnAMTONVPF = New Global.System.Data.DataColumn("AMTONVPF", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAMTONVPF)
            Me.columnAMTONESI = New Global.System.Data.DataColumn("AMTONESI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAMTONESI)
            Me.columnESIONOT = New Global.System.Data.DataColumn("ESIONOT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESIONOT)
            Me.columnVDES_1 = New Global.System.Data.DataColumn("VDES_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_1)
            Me.columnVDES_2 = New Global.System.Data.DataColumn("VDES_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_2)
            Me.columnVDES_3 = New Global.System.Data.DataColumn("VDES_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_3)
            Me.columnVDES_4 = New Global.System.Data.DataColumn("VDES_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_4)
            Me.columnVDES_5 = New Global.System.Data.DataColumn("VDES_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_5)
            Me.columnVDES_6 = New Global.System.Data.DataColumn("VDES_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_6)
            Me.columnVDES_7 = New Global.System.Data.DataColumn("VDES_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_7)
            Me.columnVDES_8 = New Global.System.Data.DataColumn("VDES_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_8)
            Me.columnVDES_9 = New Global.System.Data.DataColumn("VDES_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_9)
            Me.columnVDES_10 = New Global.System.Data.DataColumn("VDES_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDES_10)
            Me.columnVIES_1 = New Global.System.Data.DataColumn("VIES_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_1)
            Me.columnVIES_2 = New Global.System.Data.DataColumn("VIES_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_2)
            Me.columnVIES_3 = New Global.System.Data.DataColumn("VIES_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_3)
            Me.columnVIES_4 = New Global.System.Data.DataColumn("VIES_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_4)
            Me.columnVIES_5 = New Global.System.Data.DataColumn("VIES_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_5)
            Me.columnVIES_6 = New Global.System.Data.DataColumn("VIES_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_6)
            Me.columnVIES_7 = New Global.System.Data.DataColumn("VIES_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_7)
            Me.columnVIES_8 = New Global.System.Data.DataColumn("VIES_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_8)
            Me.columnVIES_9 = New Global.System.Data.DataColumn("VIES_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_9)
            Me.columnVIES_10 = New Global.System.Data.DataColumn("VIES_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIES_10)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPAYCODE}, true))
            Me.columnPAYCODE.AllowDBNull = false
            Me.columnPAYCODE.Unique = true
            Me.columnPAYCODE.MaxLength = 10
            Me.columnVDA_F.MaxLength = 1
            Me.columnVMED_F.MaxLength = 1
            Me.columnVCONV_F.MaxLength = 1
            Me.columnVHRA_F.MaxLength = 1
            Me.columnVOT_FLAG.MaxLength = 1
            Me.columnVIT_1.MaxLength = 1
            Me.columnVIT_2.MaxLength = 1
            Me.columnVIT_3.MaxLength = 1
            Me.columnVIT_4.MaxLength = 1
            Me.columnVIT_5.MaxLength = 1
            Me.columnVIT_6.MaxLength = 1
            Me.columnVIT_7.MaxLength = 1
            Me.columnVIT_8.MaxLength = 1
            Me.columnVIT_9.MaxLength = 1
            Me.columnVIT_10.MaxLength = 1
            Me.columnPF_ALLOWED.MaxLength = 1
            Me.columnESI_ALLOWED.MaxLength = 1
            Me.columnVPF_ALLOWED.MaxLength = 1
            Me.columnPROF_TAX_ALLOWED.MaxLength = 1
            Me.columnVTDS_F.MaxLength = 1
            Me.columnVDT_1.MaxLength = 1
            Me.columnVDT_2.MaxLength = 1
            Me.columnVDT_3.MaxLength = 1
            Me.columnVDT_4.MaxLength = 1
            Me.columnVDT_5.MaxLength = 1
            Me.columnVDT_6.MaxLength = 1
            Me.columnVDT_7.MaxLength = 1
            Me.columnVDT_8.MaxLength = 1
            Me.columnVDT_9.MaxLength = 1
            Me.columnVDT_10.MaxLength = 1
            Me.columnVDES_1.MaxLength = 12
            Me.columnVDES_2.MaxLength = 12
            Me.columnVDES_3.MaxLength = 12
            Me.columnVDES_4.MaxLength = 12
            Me.columnVDES_5.MaxLength = 12
            Me.columnVDES_6.MaxLength = 12
            Me.columnVDES_7.MaxLength = 12
            Me.columnVDES_8.MaxLength = 12
            Me.columnVDES_9.MaxLength = 12
            Me.columnVDES_10.MaxLength = 12
            Me.columnVIES_1.MaxLength = 12
            Me.columnVIES_2.MaxLength = 12
            Me.columnVIES_3.MaxLength = 12
            Me.columnVIES_4.MaxLength = 12
            Me.columnVIES_5.MaxLength = 12
            Me.columnVIES_6.MaxLength = 12
            Me.columnVIES_7.MaxLength = 12
            Me.columnVIES_8.MaxLength = 12
            Me.columnVIES_9.MaxLength = 12
            Me.columnVIES_10.MaxLength = 12
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewPAY_TEMP1Row() As PAY_TEMP1Row
            Return CType(Me.NewRow,PAY_TEMP1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PAY_TEMP1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PAY_TEMP1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PAY_TEMP1RowChangedEvent) Is Nothing) Then
                RaiseEvent PAY_TEMP1RowChanged(Me, New PAY_TEMP1RowChangeEvent(CType(e.Row,PAY_TEMP1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PAY_TEMP1RowChangingEvent) Is Nothing) Then
                RaiseEvent PAY_TEMP1RowChanging(Me, New PAY_TEMP1RowChangeEvent(CType(e.Row,PAY_TEMP1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PAY_TEMP1RowDeletedEvent) Is Nothing) Then
                RaiseEvent PAY_TEMP1RowDeleted(Me, New PAY_TEMP1RowChangeEvent(CType(e.Row,PAY_TEMP1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PAY_TEMP1RowDeletingEvent) Is Nothing) Then
                RaiseEvent PAY_TEMP1RowDeleting(Me, New PAY_TEMP1RowChangeEvent(CType(e.Row,PAY_TEMP1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovePAY_TEMP1Row(ByVal row As PAY_TEMP1Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
