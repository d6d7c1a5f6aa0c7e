Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class Pay_Master1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Pay_Master1Row)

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

        Public ReadOnly Property VD_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVD_2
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

        Public ReadOnly Property bankCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbankCODE
            End Get
        End Property

        Public ReadOnly Property EFFECTFROMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEFFECTFROM
            End Get
        End Property
    End Class

    Partial Public Class Pay_Master1Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePay_Master1 = CType(Me.Table,Pay_Master1DataTable)
        End Sub
    End Class

    Partial Public Class tblShiftMasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblShiftMasterRow)

        Friend Sub InitVars()
            Me.columnSHIFT = MyBase.Columns("SHIFT")
            Me.columnSTARTTIME = MyBase.Columns("STARTTIME")
            Me.columnENDTIME = MyBase.Columns("ENDTIME")
            Me.columnLUNCHTIME = MyBase.Columns("LUNCHTIME")
            Me.columnLUNCHDURATION = MyBase.Columns("LUNCHDURATION")
            Me.columnLUNCHENDTIME = MyBase.Columns("LUNCHENDTIME")
            Me.columnORDERINF12 = MyBase.Columns("ORDERINF12")
            Me.columnOTSTARTAFTER = MyBase.Columns("OTSTARTAFTER")
            Me.columnOTDEDUCTHRS = MyBase.Columns("OTDEDUCTHRS")
            Me.columnLUNCHDEDUCTION = MyBase.Columns("LUNCHDEDUCTION")
            Me.columnSHIFTPOSITION = MyBase.Columns("SHIFTPOSITION")
            Me.columnSHIFTDURATION = MyBase.Columns("SHIFTDURATION")
            Me.columnOTDEDUCTAFTER = MyBase.Columns("OTDEDUCTAFTER")
            Me.columnShiftEarly = MyBase.Columns("ShiftEarly")
            Me.columnShiftLate = MyBase.Columns("ShiftLate")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnSHIFT = New Global.System.Data.DataColumn("SHIFT", GetType(String))
            MyBase.Columns.Add(Me.columnSHIFT)
            Me.columnSTARTTIME = New Global.System.Data.DataColumn("STARTTIME", GetType(Date))
            MyBase.Columns.Add(Me.columnSTARTTIME)
            Me.columnENDTIME = New Global.System.Data.DataColumn("ENDTIME", GetType(Date))
            MyBase.Columns.Add(Me.columnENDTIME)
            Me.columnLUNCHTIME = New Global.System.Data.DataColumn("LUNCHTIME", GetType(Date))
            MyBase.Columns.Add(Me.columnLUNCHTIME)
            Me.columnLUNCHDURATION = New Global.System.Data.DataColumn("LUNCHDURATION", GetType(String))
            MyBase.Columns.Add(Me.columnLUNCHDURATION)
            Me.columnLUNCHENDTIME = New Global.System.Data.DataColumn("LUNCHENDTIME", GetType(Date))
            MyBase.Columns.Add(Me.columnLUNCHENDTIME)
            Me.columnORDERINF12 = New Global.System.Data.DataColumn("ORDERINF12", GetType(Integer))
            MyBase.Columns.Add(Me.columnORDERINF12)
            Me.columnOTSTARTAFTER = New Global.System.Data.DataColumn("OTSTARTAFTER", GetType(String))
            MyBase.Columns.Add(Me.columnOTSTARTAFTER)
            Me.columnOTDEDUCTHRS = New Global.System.Data.DataColumn("OTDEDUCTHRS", GetType(String))
            MyBase.Columns.Add(Me.columnOTDEDUCTHRS)
            Me.columnLUNCHDEDUCTION = New Global.System.Data.DataColumn("LUNCHDEDUCTION", GetType(String))
            MyBase.Columns.Add(Me.columnLUNCHDEDUCTION)
            Me.columnSHIFTPOSITION = New Global.System.Data.DataColumn("SHIFTPOSITION", GetType(String))
            MyBase.Columns.Add(Me.columnSHIFTPOSITION)
            Me.columnSHIFTDURATION = New Global.System.Data.DataColumn("SHIFTDURATION", GetType(String))
            MyBase.Columns.Add(Me.columnSHIFTDURATION)
            Me.columnOTDEDUCTAFTER = New Global.System.Data.DataColumn("OTDEDUCTAFTER", GetType(String))
            MyBase.Columns.Add(Me.columnOTDEDUCTAFTER)
            Me.columnShiftEarly = New Global.System.Data.DataColumn("ShiftEarly", GetType(String))
            MyBase.Columns.Add(Me.columnShiftEarly)
            Me.columnShiftLate = New Global.System.Data.DataColumn("ShiftLate", GetType(String))
            MyBase.Columns.Add(Me.columnShiftLate)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSHIFT}, true))
            Me.columnSHIFT.AllowDBNull = false
            Me.columnSHIFT.Unique = true
            Me.columnSHIFT.MaxLength = 3
            Me.columnSHIFTPOSITION.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblShiftMasterRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblShiftMasterRow)
        End Function
    End Class

    Partial Public Class tblShiftMasterRow
        Inherits Global.System.Data.DataRow

        Private tabletblShiftMaster As tblShiftMasterDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblShiftMaster = CType(Me.Table,tblShiftMasterDataTable)
        End Sub
    End Class

    Partial Public Class tblShiftMaster1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblShiftMaster1Row)

        Private columnSHIFT As Global.System.Data.DataColumn

        Private columnSTARTTIME As Global.System.Data.DataColumn

        Private columnENDTIME As Global.System.Data.DataColumn

        Private columnLUNCHTIME As Global.System.Data.DataColumn

        Private columnLUNCHDURATION As Global.System.Data.DataColumn

        Private columnLUNCHENDTIME As Global.System.Data.DataColumn

        Private columnORDERINF12 As Global.System.Data.DataColumn

        Private columnOTSTARTAFTER As Global.System.Data.DataColumn

        Private columnOTDEDUCTHRS As Global.System.Data.DataColumn

        Private columnLUNCHDEDUCTION As Global.System.Data.DataColumn

        Private columnSHIFTPOSITION As Global.System.Data.DataColumn

        Private columnSHIFTDURATION As Global.System.Data.DataColumn

        Private columnOTDEDUCTAFTER As Global.System.Data.DataColumn

        Private columnShiftEarly As Global.System.Data.DataColumn

        Private columnShiftLate As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblShiftMaster1"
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

        Friend Sub InitVars()
            Me.columnSHIFT = MyBase.Columns("SHIFT")
            Me.columnSTARTTIME = MyBase.Columns("STARTTIME")
            Me.columnENDTIME = MyBase.Columns("ENDTIME")
            Me.columnLUNCHTIME = MyBase.Columns("LUNCHTIME")
            Me.columnLUNCHDURATION = MyBase.Columns("LUNCHDURATION")
            Me.columnLUNCHENDTIME = MyBase.Columns("LUNCHENDTIME")
            Me.columnORDERINF12 = MyBase.Columns("ORDERINF12")
            Me.columnOTSTARTAFTER = MyBase.Columns("OTSTARTAFTER")
            Me.columnOTDEDUCTHRS = MyBase.Columns("OTDEDUCTHRS")
            Me.columnLUNCHDEDUCTION = MyBase.Columns("LUNCHDEDUCTION")
            Me.columnSHIFTPOSITION = MyBase.Columns("SHIFTPOSITION")
            Me.columnSHIFTDURATION = MyBase.Columns("SHIFTDURATION")
            Me.columnOTDEDUCTAFTER = MyBase.Columns("OTDEDUCTAFTER")
            Me.columnShiftEarly = MyBase.Columns("ShiftEarly")
            Me.columnShiftLate = MyBase.Columns("ShiftLate")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnSHIFT = New Global.System.Data.DataColumn("SHIFT", GetType(String))
            MyBase.Columns.Add(Me.columnSHIFT)
            Me.columnSTARTTIME = New Global.System.Data.DataColumn("STARTTIME", GetType(Date))
            MyBase.Columns.Add(Me.columnSTARTTIME)
            Me.columnENDTIME = New Global.System.Data.DataColumn("ENDTIME", GetType(Date))
            MyBase.Columns.Add(Me.columnENDTIME)
            Me.columnLUNCHTIME = New Global.System.Data.DataColumn("LUNCHTIME", GetType(Date))
            MyBase.Columns.Add(Me.columnLUNCHTIME)
            Me.columnLUNCHDURATION = New Global.System.Data.DataColumn("LUNCHDURATION", GetType(String))
            MyBase.Columns.Add(Me.columnLUNCHDURATION)
            Me.columnLUNCHENDTIME = New Global.System.Data.DataColumn("LUNCHENDTIME", GetType(Date))
            MyBase.Columns.Add(Me.columnLUNCHENDTIME)
            Me.columnORDERINF12 = New Global.System.Data.DataColumn("ORDERINF12", GetType(Integer))
            MyBase.Columns.Add(Me.columnORDERINF12)
            Me.columnOTSTARTAFTER = New Global.System.Data.DataColumn("OTSTARTAFTER", GetType(String))
            MyBase.Columns.Add(Me.columnOTSTARTAFTER)
            Me.columnOTDEDUCTHRS = New Global.System.Data.DataColumn("OTDEDUCTHRS", GetType(String))
            MyBase.Columns.Add(Me.columnOTDEDUCTHRS)
            Me.columnLUNCHDEDUCTION = New Global.System.Data.DataColumn("LUNCHDEDUCTION", GetType(String))
            MyBase.Columns.Add(Me.columnLUNCHDEDUCTION)
            Me.columnSHIFTPOSITION = New Global.System.Data.DataColumn("SHIFTPOSITION", GetType(String))
            MyBase.Columns.Add(Me.columnSHIFTPOSITION)
            Me.columnSHIFTDURATION = New Global.System.Data.DataColumn("SHIFTDURATION", GetType(String))
            MyBase.Columns.Add(Me.columnSHIFTDURATION)
            Me.columnOTDEDUCTAFTER = New Global.System.Data.DataColumn("OTDEDUCTAFTER", GetType(String))
            MyBase.Columns.Add(Me.columnOTDEDUCTAFTER)
            Me.columnShiftEarly = New Global.System.Data.DataColumn("ShiftEarly", GetType(String))
            MyBase.Columns.Add(Me.columnShiftEarly)
            Me.columnShiftLate = New Global.System.Data.DataColumn("ShiftLate", GetType(String))
            MyBase.Columns.Add(Me.columnShiftLate)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSHIFT}, true))
            Me.columnSHIFT.AllowDBNull = false
            Me.columnSHIFT.Unique = true
            Me.columnSHIFT.MaxLength = 3
            Me.columnSHIFTPOSITION.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblShiftMaster1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblShiftMaster1Row)
        End Function
    End Class

    Partial Public Class tblShiftMaster1Row
        Inherits Global.System.Data.DataRow

        Private tabletblShiftMaster1 As tblShiftMaster1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblShiftMaster1 = CType(Me.Table,tblShiftMaster1DataTable)
        End Sub
    End Class
End Class
