Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class fptableDataTable
        Inherits Global.System.Data.TypedTableBase(Of fptableRow)

        Private columnEMachineNumber As Global.System.Data.DataColumn

        Private columnEnrollNumber As Global.System.Data.DataColumn

        Private columnUserName As Global.System.Data.DataColumn

        Private columnFingerNumber As Global.System.Data.DataColumn

        Private columnPrivilege As Global.System.Data.DataColumn

        Private columnPassword As Global.System.Data.DataColumn

        Private columnTemplate As Global.System.Data.DataColumn

        Private columnCardnumber As Global.System.Data.DataColumn

        Private columncalid As Global.System.Data.DataColumn

        Private columnauthority As Global.System.Data.DataColumn

        Private columncheck_type As Global.System.Data.DataColumn

        Private columnopendoor_type As Global.System.Data.DataColumn

        Private columnface_Data1 As Global.System.Data.DataColumn

        Private columnface_data2 As Global.System.Data.DataColumn

        Private columnface_data3 As Global.System.Data.DataColumn

        Private columnface_data4 As Global.System.Data.DataColumn

        Private columnface_data5 As Global.System.Data.DataColumn

        Private columnface_data6 As Global.System.Data.DataColumn

        Private columnface_data7 As Global.System.Data.DataColumn

        Private columnface_data8 As Global.System.Data.DataColumn

        Private columnface_data9 As Global.System.Data.DataColumn

        Private columnface_data10 As Global.System.Data.DataColumn

        Private columnface_data11 As Global.System.Data.DataColumn

        Private columnface_data12 As Global.System.Data.DataColumn

        Private columnface_data13 As Global.System.Data.DataColumn

        Private columnface_data14 As Global.System.Data.DataColumn

        Private columnface_data15 As Global.System.Data.DataColumn

        Private columnface_data16 As Global.System.Data.DataColumn

        Private columnface_data17 As Global.System.Data.DataColumn

        Private columnface_data18 As Global.System.Data.DataColumn

        Private columnTemplate_Face As Global.System.Data.DataColumn

        Private columnTemplate_Tw As Global.System.Data.DataColumn

        Private columnVerifyMode As Global.System.Data.DataColumn

        Private columnDeviceType As Global.System.Data.DataColumn

        Private columnUltra800FId As Global.System.Data.DataColumn

        Private columnLeftEye As Global.System.Data.DataColumn

        Private columnRightEye As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "fptable"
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
            Me.columnEMachineNumber = MyBase.Columns("EMachineNumber")
            Me.columnEnrollNumber = MyBase.Columns("EnrollNumber")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnFingerNumber = MyBase.Columns("FingerNumber")
            Me.columnPrivilege = MyBase.Columns("Privilege")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnTemplate = MyBase.Columns("Template")
            Me.columnCardnumber = MyBase.Columns("Cardnumber")
            Me.columncalid = MyBase.Columns("calid")
            Me.columnauthority = MyBase.Columns("authority")
            Me.columncheck_type = MyBase.Columns("check_type")
            Me.columnopendoor_type = MyBase.Columns("opendoor_type")
            Me.columnface_Data1 = MyBase.Columns("face_Data1")
            Me.columnface_data2 = MyBase.Columns("face_data2")
            Me.columnface_data3 = MyBase.Columns("face_data3")
            Me.columnface_data4 = MyBase.Columns("face_data4")
            Me.columnface_data5 = MyBase.Columns("face_data5")
            Me.columnface_data6 = MyBase.Columns("face_data6")
            Me.columnface_data7 = MyBase.Columns("face_data7")
            Me.columnface_data8 = MyBase.Columns("face_data8")
            Me.columnface_data9 = MyBase.Columns("face_data9")
            Me.columnface_data10 = MyBase.Columns("face_data10")
            Me.columnface_data11 = MyBase.Columns("face_data11")
            Me.columnface_data12 = MyBase.Columns("face_data12")
            Me.columnface_data13 = MyBase.Columns("face_data13")
            Me.columnface_data14 = MyBase.Columns("face_data14")
            Me.columnface_data15 = MyBase.Columns("face_data15")
            Me.columnface_data16 = MyBase.Columns("face_data16")
            Me.columnface_data17 = MyBase.Columns("face_data17")
            Me.columnface_data18 = MyBase.Columns("face_data18")
            Me.columnTemplate_Face = MyBase.Columns("Template_Face")
            Me.columnTemplate_Tw = MyBase.Columns("Template_Tw")
            Me.columnVerifyMode = MyBase.Columns("VerifyMode")
            Me.columnDeviceType = MyBase.Columns("DeviceType")
            Me.columnUltra800FId = MyBase.Columns("Ultra800FId")
            Me.columnLeftEye = MyBase.Columns("LeftEye")
            Me.columnRightEye = MyBase.Columns("RightEye")
        End Sub

        Private Sub InitClass()
            Me.columnEMachineNumber = New Global.System.Data.DataColumn("EMachineNumber", GetType(Integer))
            MyBase.Columns.Add(Me.columnEMachineNumber)
            Me.columnEnrollNumber = New Global.System.Data.DataColumn("EnrollNumber", GetType(String))
            MyBase.Columns.Add(Me.columnEnrollNumber)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String))
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnFingerNumber = New Global.System.Data.DataColumn("FingerNumber", GetType(Integer))
            MyBase.Columns.Add(Me.columnFingerNumber)
            Me.columnPrivilege = New Global.System.Data.DataColumn("Privilege", GetType(Integer))
            MyBase.Columns.Add(Me.columnPrivilege)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String))
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnTemplate = New Global.System.Data.DataColumn("Template", GetType(String))
            MyBase.Columns.Add(Me.columnTemplate)
            Me.columnCardnumber = New Global.System.Data.DataColumn("Cardnumber", GetType(String))
            MyBase.Columns.Add(Me.columnCardnumber)
            Me.columncalid = New Global.System.Data.DataColumn("calid", GetType(String))
            MyBase.Columns.Add(Me.columncalid)
            Me.columnauthority = New Global.System.Data.DataColumn("authority", GetType(String))
            MyBase.Columns.Add(Me.columnauthority)
            Me.columncheck_type = New Global.System.Data.DataColumn("check_type", GetType(String))
            MyBase.Columns.Add(Me.columncheck_type)
            Me.columnopendoor_type = New Global.System.Data.DataColumn("opendoor_type", GetType(String))
            MyBase.Columns.Add(Me.columnopendoor_type)
            Me.columnface_Data1 = New Global.System.Data.DataColumn("face_Data1", GetType(String))
            MyBase.Columns.Add(Me.columnface_Data1)
            Me.columnface_data2 = New Global.System.Data.DataColumn("face_data2", GetType(String))
            MyBase.Columns.Add(Me.columnface_data2)
            Me.columnface_data3 = New Global.System.Data.DataColumn("face_data3", GetType(String))
            MyBase.Columns.Add(Me.columnface_data3)
            Me.columnface_data4 = New Global.System.Data.DataColumn("face_data4", GetType(String))
            MyBase.Columns.Add(Me.columnface_data4)
            Me.columnface_data5 = New Global.System.Data.DataColumn("face_data5", GetType(String))
            MyBase.Columns.Add(Me.columnface_data5)
            Me.columnface_data6 = New Global.System.Data.DataColumn("face_data6", GetType(String))
            MyBase.Columns.Add(Me.columnface_data6)
            Me.columnface_data7 = New Global.System.Data.DataColumn("face_data7", GetType(String))
            MyBase.Columns.Add(Me.columnface_data7)
            Me.columnface_data8 = New Global.System.Data.DataColumn("face_data8", GetType(String))
            MyBase.Columns.Add(Me.columnface_data8)
            Me.columnface_data9 = New Global.System.Data.DataColumn("face_data9", GetType(String))
            MyBase.Columns.Add(Me.columnface_data9)
            Me.columnface_data10 = New Global.System.Data.DataColumn("face_data10", GetType(String))
            MyBase.Columns.Add(Me.columnface_data10)
            Me.columnface_data11 = New Global.System.Data.DataColumn("face_data11", GetType(String))
            MyBase.Columns.Add(Me.columnface_data11)
            Me.columnface_data12 = New Global.System.Data.DataColumn("face_data12", GetType(String))
            MyBase.Columns.Add(Me.columnface_data12)
            Me.columnface_data13 = New Global.System.Data.DataColumn("face_data13", GetType(String))
            MyBase.Columns.Add(Me.columnface_data13)
            Me.columnface_data14 = New Global.System.Data.DataColumn("face_data14", GetType(String))
            MyBase.Columns.Add(Me.columnface_data14)
            Me.columnface_data15 = New Global.System.Data.DataColumn("face_data15", GetType(String))
            MyBase.Columns.Add(Me.columnface_data15)
            Me.columnface_data16 = New Global.System.Data.DataColumn("face_data16", GetType(String))
            MyBase.Columns.Add(Me.columnface_data16)
            Me.columnface_data17 = New Global.System.Data.DataColumn("face_data17", GetType(String))
            MyBase.Columns.Add(Me.columnface_data17)
            Me.columnface_data18 = New Global.System.Data.DataColumn("face_data18", GetType(String))
            MyBase.Columns.Add(Me.columnface_data18)
            Me.columnTemplate_Face = New Global.System.Data.DataColumn("Template_Face", GetType(Byte()))
            MyBase.Columns.Add(Me.columnTemplate_Face)
            Me.columnTemplate_Tw = New Global.System.Data.DataColumn("Template_Tw", GetType(Byte()))
            MyBase.Columns.Add(Me.columnTemplate_Tw)
            Me.columnVerifyMode = New Global.System.Data.DataColumn("VerifyMode", GetType(String))
            MyBase.Columns.Add(Me.columnVerifyMode)
            Me.columnDeviceType = New Global.System.Data.DataColumn("DeviceType", GetType(String))
            MyBase.Columns.Add(Me.columnDeviceType)
            Me.columnUltra800FId = New Global.System.Data.DataColumn("Ultra800FId", GetType(String))
            MyBase.Columns.Add(Me.columnUltra800FId)
            Me.columnLeftEye = New Global.System.Data.DataColumn("LeftEye", GetType(Byte()))
            MyBase.Columns.Add(Me.columnLeftEye)
            Me.columnRightEye = New Global.System.Data.DataColumn("RightEye", GetType(Byte()))
            MyBase.Columns.Add(Me.columnRightEye)
            Me.columnEnrollNumber.MaxLength = 12
            Me.columnUserName.MaxLength = 50
            Me.columnPassword.MaxLength = 50
            Me.columnTemplate.MaxLength = 2147483647
            Me.columnCardnumber.MaxLength = 50
            Me.columncalid.MaxLength = 10
            Me.columnauthority.MaxLength = 10
            Me.columncheck_type.MaxLength = 10
            Me.columnopendoor_type.MaxLength = 10
            Me.columnface_Data1.MaxLength = 2147483647
            Me.columnface_data2.MaxLength = 2147483647
            Me.columnface_data3.MaxLength = 2147483647
            Me.columnface_data4.MaxLength = 2147483647
            Me.columnface_data5.MaxLength = 2147483647
            Me.columnface_data6.MaxLength = 2147483647
            Me.columnface_data7.MaxLength = 2147483647
            Me.columnface_data8.MaxLength = 2147483647
            Me.columnface_data9.MaxLength = 2147483647
            Me.columnface_data10.MaxLength = 2147483647
            Me.columnface_data11.MaxLength = 2147483647
            Me.columnface_data12.MaxLength = 2147483647
            Me.columnface_data13.MaxLength = 2147483647
            Me.columnface_data14.MaxLength = 2147483647
            Me.columnface_data15.MaxLength = 2147483647
            Me.columnface_data16.MaxLength = 2147483647
            Me.columnface_data17.MaxLength = 2147483647
            Me.columnface_data18.MaxLength = 2147483647
            Me.columnVerifyMode.MaxLength = 1
            Me.columnDeviceType.MaxLength = 50
            Me.columnUltra800FId.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New fptableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(fptableRow)
        End Function
    End Class

    Partial Public Class fptableRow
        Inherits Global.System.Data.DataRow

        Private tablefptable As fptableDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablefptable = CType(Me.Table,fptableDataTable)
        End Sub
    End Class

    Partial Public Class fptable1DataTable
        Inherits Global.System.Data.TypedTableBase(Of fptable1Row)

        Public Sub New()
            MyBase.New
            Me.TableName = "fptable1"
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
    End Class

    Partial Public Class fptable1Row
        Inherits Global.System.Data.DataRow

        Private tablefptable1 As fptable1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablefptable1 = CType(Me.Table,fptable1DataTable)
        End Sub
    End Class

    Partial Public Class tblSetupDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSetupRow)

        Private columnSETUPID As Global.System.Data.DataColumn

        Private columnPERMISLATEARR As Global.System.Data.DataColumn

        Private columnPERMISEARLYDEP As Global.System.Data.DataColumn

        Private columnDUPLICATECHECKMIN As Global.System.Data.DataColumn

        Private columnISOVERSTAY As Global.System.Data.DataColumn

        Private columnS_END As Global.System.Data.DataColumn

        Private columnS_OUT As Global.System.Data.DataColumn

        Private columnISOTOUTMINUSSHIFTENDTIME As Global.System.Data.DataColumn

        Private columnISOTWRKGHRSMINUSSHIFTHRS As Global.System.Data.DataColumn

        Private columnISOTEARLYCOMEPLUSLATEDEP As Global.System.Data.DataColumn

        Private columnISOTALL As Global.System.Data.DataColumn

        Private columnISOTEARLYCOMING As Global.System.Data.DataColumn

        Private columnOTEARLYDUR As Global.System.Data.DataColumn

        Private columnOTLATECOMINGDUR As Global.System.Data.DataColumn

        Private columnOTRESTRICTENDDUR As Global.System.Data.DataColumn

        Private columnOTEARLYDEPARTUREDUR As Global.System.Data.DataColumn

        Private columnDEDUCTWOOT As Global.System.Data.DataColumn

        Private columnDEDUCTHOLIDAYOT As Global.System.Data.DataColumn

        Private columnISPRESENTONWOPRESENT As Global.System.Data.DataColumn

        Private columnISPRESENTONHLDPRESENT As Global.System.Data.DataColumn

        Private columnMAXWRKDURATION As Global.System.Data.DataColumn

        Private columnTIME1 As Global.System.Data.DataColumn

        Private columnCHECKLATE As Global.System.Data.DataColumn

        Private columnCHECKEARLY As Global.System.Data.DataColumn

        Private columnTIME As Global.System.Data.DataColumn

        Private columnHALF As Global.System.Data.DataColumn

        Private columnSHORT As Global.System.Data.DataColumn

        Private columnISAUTOABSENT As Global.System.Data.DataColumn

        Private columnAUTOSHIFT_LOW As Global.System.Data.DataColumn

        Private columnAUTOSHIFT_UP As Global.System.Data.DataColumn

        Private columnISAUTOSHIFT As Global.System.Data.DataColumn

        Private columnISHALFDAY As Global.System.Data.DataColumn

        Private columnISSHORT As Global.System.Data.DataColumn

        Private columnTWO As Global.System.Data.DataColumn

        Private columnWOINCLUDE As Global.System.Data.DataColumn

        Private columnIsOutWork As Global.System.Data.DataColumn

        Private columnNightShiftFourPunch As Global.System.Data.DataColumn

        Private columnLinesPerPage As Global.System.Data.DataColumn

        Private columnSkipAfterDepartment As Global.System.Data.DataColumn

        Private columnmeals_rate As Global.System.Data.DataColumn

        Private columnINOUT As Global.System.Data.DataColumn

        Private columnSMART As Global.System.Data.DataColumn

        Private columnISHELP As Global.System.Data.DataColumn

        Private columnATT_ACC As Global.System.Data.DataColumn

        Private columnOTROUND As Global.System.Data.DataColumn

        Private columnPREWO As Global.System.Data.DataColumn

        Private columnISAWA As Global.System.Data.DataColumn

        Private columnISPREWO As Global.System.Data.DataColumn

        Private columnLeaveFinancialYear As Global.System.Data.DataColumn

        Private columnOnline As Global.System.Data.DataColumn

        Private columnAutoDownload As Global.System.Data.DataColumn

        Private columnMIS As Global.System.Data.DataColumn

        Private columnOwMinus As Global.System.Data.DataColumn

        Private columnLateVerification As Global.System.Data.DataColumn

        Private columnSMSPassword As Global.System.Data.DataColumn

        Private columnSMSUserID As Global.System.Data.DataColumn

        Private columnSMSMessage As Global.System.Data.DataColumn

        Private columnTimerDur As Global.System.Data.DataColumn

        Private columnBackDays As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblSetup"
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

        Public ReadOnly Property DUPLICATECHECKMINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDUPLICATECHECKMIN
            End Get
        End Property

        Public ReadOnly Property ISOVERSTAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISOVERSTAY
            End Get
        End Property

        Public ReadOnly Property S_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_END
            End Get
        End Property

        Public ReadOnly Property S_OUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_OUT
            End Get
        End Property

        Public ReadOnly Property ISOTOUTMINUSSHIFTENDTIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISOTOUTMINUSSHIFTENDTIME
            End Get
        End Property

        Public ReadOnly Property ISOTWRKGHRSMINUSSHIFTHRSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISOTWRKGHRSMINUSSHIFTHRS
            End Get
        End Property

        Public ReadOnly Property ISOTEARLYCOMEPLUSLATEDEPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISOTEARLYCOMEPLUSLATEDEP
            End Get
        End Property

        Public ReadOnly Property ISOTALLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISOTALL
            End Get
        End Property

        Public ReadOnly Property ISOTEARLYCOMINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISOTEARLYCOMING
            End Get
        End Property

        Public ReadOnly Property OTEARLYDURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTEARLYDUR
            End Get
        End Property

        Public ReadOnly Property OTLATECOMINGDURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTLATECOMINGDUR
            End Get
        End Property

        Public ReadOnly Property OTRESTRICTENDDURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTRESTRICTENDDUR
            End Get
        End Property

        Public ReadOnly Property OTEARLYDEPARTUREDURColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTEARLYDEPARTUREDUR
            End Get
        End Property

        Public ReadOnly Property DEDUCTWOOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEDUCTWOOT
            End Get
        End Property

        Public ReadOnly Property DEDUCTHOLIDAYOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEDUCTHOLIDAYOT
            End Get
        End Property

        Public ReadOnly Property ISPRESENTONWOPRESENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISPRESENTONWOPRESENT
            End Get
        End Property

        Public ReadOnly Property ISPRESENTONHLDPRESENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISPRESENTONHLDPRESENT
            End Get
        End Property

        Public ReadOnly Property MAXWRKDURATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAXWRKDURATION
            End Get
        End Property

        Public ReadOnly Property TIME1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIME1
            End Get
        End Property

        Public ReadOnly Property CHECKLATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHECKLATE
            End Get
        End Property

        Public ReadOnly Property CHECKEARLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHECKEARLY
            End Get
        End Property

        Public ReadOnly Property TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIME
            End Get
        End Property

        Public ReadOnly Property HALFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHALF
            End Get
        End Property

        Public ReadOnly Property SHORTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHORT
            End Get
        End Property

        Public ReadOnly Property ISAUTOABSENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISAUTOABSENT
            End Get
        End Property

        Public ReadOnly Property AUTOSHIFT_LOWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTOSHIFT_LOW
            End Get
        End Property

        Public ReadOnly Property AUTOSHIFT_UPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTOSHIFT_UP
            End Get
        End Property

        Public ReadOnly Property ISAUTOSHIFTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISAUTOSHIFT
            End Get
        End Property

        Public ReadOnly Property ISHALFDAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISHALFDAY
            End Get
        End Property

        Public ReadOnly Property ISSHORTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISSHORT
            End Get
        End Property

        Public ReadOnly Property TWOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTWO
            End Get
        End Property

        Public ReadOnly Property WOINCLUDEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOINCLUDE
            End Get
        End Property

        Public ReadOnly Property IsOutWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsOutWork
            End Get
        End Property

        Public ReadOnly Property NightShiftFourPunchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNightShiftFourPunch
            End Get
        End Property

        Public ReadOnly Property LinesPerPageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinesPerPage
            End Get
        End Property

        Public ReadOnly Property SkipAfterDepartmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSkipAfterDepartment
            End Get
        End Property

        Public ReadOnly Property meals_rateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmeals_rate
            End Get
        End Property

        Public Event tblSetupRowChanged As tblSetupRowChangeEventHandler

        Public Event tblSetupRowChanging As tblSetupRowChangeEventHandler

        Public Event tblSetupRowDeleting As tblSetupRowChangeEventHandler
    End Class

    Partial Public Class tblSetupRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSetup = CType(Me.Table,tblSetupDataTable)
        End Sub
    End Class
End Class
