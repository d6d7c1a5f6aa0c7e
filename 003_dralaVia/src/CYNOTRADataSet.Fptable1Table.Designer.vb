Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class fptable1DataTable
        Inherits Global.System.Data.TypedTableBase(Of fptable1Row)
        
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
        
        Private columnTemplate_Tw As Global.System.Data.DataColumn
        
        Private columnVerifyMode As Global.System.Data.DataColumn
        
        Private columnTemplate_Face As Global.System.Data.DataColumn
        
        Private columnUltra800FId As Global.System.Data.DataColumn
        
        Private columnDeviceType As Global.System.Data.DataColumn
        
        Private columnLeftEye As Global.System.Data.DataColumn
        
        Private columnRightEye As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Template_FaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplate_Face
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Ultra800FIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUltra800FId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DeviceTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeviceType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LeftEyeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeftEye
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RightEyeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRightEye
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As fptable1Row
            Get
                Return CType(Me.Rows(index),fptable1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event fptable1RowChanging As fptable1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event fptable1RowChanged As fptable1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event fptable1RowDeleting As fptable1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event fptable1RowDeleted As fptable1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub Addfptable1Row(ByVal row As fptable1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function Addfptable1Row(ByVal EMachineNumber As Integer, ByVal EnrollNumber As String, ByVal UserName As String, ByVal FingerNumber As Integer, ByVal Privilege As Integer, ByVal Password As String, ByVal Template As String, ByVal Cardnumber As String, ByVal calid As String, ByVal authority As String, ByVal check_type As String, ByVal opendoor_type As String, ByVal face_Data1 As String, ByVal face_data2 As String, ByVal face_data3 As String, ByVal face_data4 As String, ByVal face_data5 As String, ByVal face_data6 As String, ByVal face_data7 As String, ByVal face_data8 As String, ByVal face_data9 As String, ByVal face_data10 As String, ByVal face_data11 As String, ByVal face_data12 As String, ByVal face_data13 As String, ByVal face_data14 As String, ByVal face_data15 As String, ByVal face_data16 As String, ByVal face_data17 As String, ByVal face_data18 As String, ByVal Template_Tw() As Byte, ByVal VerifyMode As String, ByVal Template_Face() As Byte, ByVal Ultra800FId As String, ByVal DeviceType As String, ByVal LeftEye() As Byte, ByVal RightEye() As Byte) As fptable1Row
            Dim rowfptable1Row As fptable1Row = CType(Me.NewRow,fptable1Row)
            Dim columnValuesArray() As Object = New Object() {EMachineNumber, EnrollNumber, UserName, FingerNumber, Privilege, Password, Template, Cardnumber, calid, authority, check_type, opendoor_type, face_Data1, face_data2, face_data3, face_data4, face_data5, face_data6, face_data7, face_data8, face_data9, face_data10, face_data11, face_data12, face_data13, face_data14, face_data15, face_data16, face_data17, face_data18, Template_Tw, VerifyMode, Template_Face, Ultra800FId, DeviceType, LeftEye, RightEye}
            rowfptable1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowfptable1Row)
            Return rowfptable1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As fptable1DataTable = CType(MyBase.Clone,fptable1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New fptable1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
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
            Me.columnTemplate_Tw = MyBase.Columns("Template_Tw")
            Me.columnVerifyMode = MyBase.Columns("VerifyMode")
            Me.columnTemplate_Face = MyBase.Columns("Template_Face")
            Me.columnUltra800FId = MyBase.Columns("Ultra800FId")
            Me.columnDeviceType = MyBase.Columns("DeviceType")
            Me.columnLeftEye = MyBase.Columns("LeftEye")
            Me.columnRightEye = MyBase.Columns("RightEye")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEMachineNumber = New Global.System.Data.DataColumn("EMachineNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMachineNumber)
            Me.columnEnrollNumber = New Global.System.Data.DataColumn("EnrollNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrollNumber)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnFingerNumber = New Global.System.Data.DataColumn("FingerNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFingerNumber)
            Me.columnPrivilege = New Global.System.Data.DataColumn("Privilege", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrivilege)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnTemplate = New Global.System.Data.DataColumn("Template", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplate)
            Me.columnCardnumber = New Global.System.Data.DataColumn("Cardnumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCardnumber)
            Me.columncalid = New Global.System.Data.DataColumn("calid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncalid)
            Me.columnauthority = New Global.System.Data.DataColumn("authority", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnauthority)
            Me.columncheck_type = New Global.System.Data.DataColumn("check_type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncheck_type)
            Me.columnopendoor_type = New Global.System.Data.DataColumn("opendoor_type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnopendoor_type)
            Me.columnface_Data1 = New Global.System.Data.DataColumn("face_Data1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_Data1)
            Me.columnface_data2 = New Global.System.Data.DataColumn("face_data2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data2)
            Me.columnface_data3 = New Global.System.Data.DataColumn("face_data3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data3)
            Me.columnface_data4 = New Global.System.Data.DataColumn("face_data4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data4)
            Me.columnface_data5 = New Global.System.Data.DataColumn("face_data5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data5)
            Me.columnface_data6 = New Global.System.Data.DataColumn("face_data6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data6)
            Me.columnface_data7 = New Global.System.Data.DataColumn("face_data7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data7)
            Me.columnface_data8 = New Global.System.Data.DataColumn("face_data8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data8)
            Me.columnface_data9 = New Global.System.Data.DataColumn("face_data9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data9)
            Me.columnface_data10 = New Global.System.Data.DataColumn("face_data10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data10)
            Me.columnface_data11 = New Global.System.Data.DataColumn("face_data11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data11)
            Me.columnface_data12 = New Global.System.Data.DataColumn("face_data12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data12)
            Me.columnface_data13 = New Global.System.Data.DataColumn("face_data13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data13)
            Me.columnface_data14 = New Global.System.Data.DataColumn("face_data14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data14)
            Me.columnface_data15 = New Global.System.Data.DataColumn("face_data15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data15)
            Me.columnface_data16 = New Global.System.Data.DataColumn("face_data16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data16)
            Me.columnface_data17 = New Global.System.Data.DataColumn("face_data17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data17)
            Me.columnface_data18 = New Global.System.Data.DataColumn("face_data18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnface_data18)
            Me.columnTemplate_Tw = New Global.System.Data.DataColumn("Template_Tw", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplate_Tw)
            Me.columnVerifyMode = New Global.System.Data.DataColumn("VerifyMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerifyMode)
            Me.columnTemplate_Face = New Global.System.Data.DataColumn("Template_Face", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplate_Face)
            Me.columnUltra800FId = New Global.System.Data.DataColumn("Ultra800FId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUltra800FId)
            Me.columnDeviceType = New Global.System.Data.DataColumn("DeviceType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeviceType)
            Me.columnLeftEye = New Global.System.Data.DataColumn("LeftEye", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeftEye)
            Me.columnRightEye = New Global.System.Data.DataColumn("RightEye", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRightEye)
            Me.columnEnrollNumber.MaxLength = 12
            Me.columnUserName.MaxLength = 50
            Me.columnPassword.MaxLength = 50
            Me.columnTemplate.MaxLength = 536870910
            Me.columnCardnumber.MaxLength = 50
            Me.columncalid.MaxLength = 10
            Me.columnauthority.MaxLength = 10
            Me.columncheck_type.MaxLength = 10
            Me.columnopendoor_type.MaxLength = 10
            Me.columnface_Data1.MaxLength = 536870910
            Me.columnface_data2.MaxLength = 536870910
            Me.columnface_data3.MaxLength = 536870910
            Me.columnface_data4.MaxLength = 536870910
            Me.columnface_data5.MaxLength = 536870910
            Me.columnface_data6.MaxLength = 536870910
            Me.columnface_data7.MaxLength = 536870910
            Me.columnface_data8.MaxLength = 536870910
            Me.columnface_data9.MaxLength = 536870910
            Me.columnface_data10.MaxLength = 536870910
            Me.columnface_data11.MaxLength = 536870910
            Me.columnface_data12.MaxLength = 536870910
            Me.columnface_data13.MaxLength = 536870910
            Me.columnface_data14.MaxLength = 536870910
            Me.columnface_data15.MaxLength = 536870910
            Me.columnface_data16.MaxLength = 536870910
            Me.columnface_data17.MaxLength = 536870910
            Me.columnface_data18.MaxLength = 536870910
            Me.columnVerifyMode.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function Newfptable1Row() As fptable1Row
            Return CType(Me.NewRow,fptable1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New fptable1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(fptable1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.fptable1RowChangedEvent) Is Nothing) Then
                RaiseEvent fptable1RowChanged(Me, New fptable1RowChangeEvent(CType(e.Row,fptable1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.fptable1RowChangingEvent) Is Nothing) Then
                RaiseEvent fptable1RowChanging(Me, New fptable1RowChangeEvent(CType(e.Row,fptable1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.fptable1RowDeletedEvent) Is Nothing) Then
                RaiseEvent fptable1RowDeleted(Me, New fptable1RowChangeEvent(CType(e.Row,fptable1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.fptable1RowDeletingEvent) Is Nothing) Then
                RaiseEvent fptable1RowDeleting(Me, New fptable1RowChangeEvent(CType(e.Row,fptable1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub Removefptable1Row(ByVal row As fptable1Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CYNOTRADataSet = New CYNOTRADataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "fptable1DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
