' Holds the typed table classes of a DataSet subclass: EmployeeGroupDataTable stores one row per
' GroupId across 45 typed columns, and EmployeeGroup1DataTable exposes its GroupId column and
' typed row-change events. In the first table, InitClass creates the columns in a fixed order and
' makes GroupId the primary key. AddEmployeeGroupRow fills a new row in that same column order,
' and FindByGroupId looks rows up through the key. InitVars rebinds the column fields by name when
' a table's columns come from Clone or deserialization, and the four row event overrides forward
' each base event as a typed one. GetTypedTableSchema gives XML serialization a schema type for
' the table and adds the dataset schema to the caller's schema set unless an identical copy is
' already there.
Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EmployeeGroupDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeGroupRow)

        ''' <summary>
        ''' Creates a row from one argument per column, loads all values in a single ItemArray
        ''' assignment, appends the row to the table and returns it. The Integer, Double and Date
        ''' parameters cannot be Nothing, so those columns get a value here: 0, 0.0 or the default
        ''' Date when a caller passes Nothing. Only the String columns can end up as DBNull. The
        ''' _SHORT parameter feeds the column named SHORT.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function AddEmployeeGroupRow(ByVal GroupId As String, ByVal GroupName As String, ByVal Branch As String, ByVal SHIFT As String, ByVal SHIFTTYPE As String, ByVal SHIFTPATTERN As String, ByVal SHIFTREMAINDAYS As Integer, ByVal LASTSHIFTPERFORMED As String, ByVal ISAUTOSHIFT As String, ByVal AUTH_SHIFTS As String, ByVal FIRSTOFFDAY As String, ByVal SECONDOFFTYPE As String, ByVal HALFDAYSHIFT As String, ByVal SECONDOFFDAY As String, ByVal ALTERNATE_OFF_DAYS As String, ByVal INONLY As String, ByVal ISPUNCHALL As String, ByVal ISTIMELOSSALLOWED As String, ByVal CDAYS As Double, ByVal ISROUNDTHECLOCKWORK As String, ByVal ISOT As String, ByVal OTRATE As String, ByVal PERMISLATEARRIVAL As Integer, ByVal PERMISEARLYDEPRT As Integer, ByVal MAXDAYMIN As Double, ByVal ISOS As String, ByVal TIME As Integer, ByVal _SHORT As Integer, ByVal HALF As Integer, ByVal ISHALFDAY As String, ByVal ISSHORT As String, ByVal TWO As String, ByVal LateVerification As String, ByVal EveryInterval As String, ByVal DeductFrom As String, ByVal FromLeave As String, ByVal FromLeave1 As String, ByVal LateDays As Double, ByVal DeductDay As Double, ByVal MaxLateDur As Double, ByVal LastModifiedBy As String, ByVal LastModifiedDate As Date, ByVal ISOUTWORK As String, ByVal PunchRequiredInDay As Integer, ByVal SinglePunchOnly As Integer) As EmployeeGroupRow
            Dim rowEmployeeGroupRow As EmployeeGroupRow = CType(Me.NewRow, EmployeeGroupRow)
            ' The array is positional: element i goes to the column at ordinal i, which is the
            ' order in which InitClass adds the columns. Reordering one list without the other
            ' shifts values into the wrong columns or breaks type conversion. For example, moving
            ' SHIFTPATTERN after SHIFTREMAINDAYS would try to store a pattern string in an Integer
            ' column and throw.
            Dim columnValuesArray() As Object = New Object() {GroupId, GroupName, Branch, SHIFT, SHIFTTYPE, SHIFTPATTERN, SHIFTREMAINDAYS, LASTSHIFTPERFORMED, ISAUTOSHIFT, AUTH_SHIFTS, FIRSTOFFDAY, SECONDOFFTYPE, HALFDAYSHIFT, SECONDOFFDAY, ALTERNATE_OFF_DAYS, INONLY, ISPUNCHALL, ISTIMELOSSALLOWED, CDAYS, ISROUNDTHECLOCKWORK, ISOT, OTRATE, PERMISLATEARRIVAL, PERMISEARLYDEPRT, MAXDAYMIN, ISOS, TIME, _SHORT, HALF, ISHALFDAY, ISSHORT, TWO, LateVerification, EveryInterval, DeductFrom, FromLeave, FromLeave1, LateDays, DeductDay, MaxLateDur, LastModifiedBy, LastModifiedDate, ISOUTWORK, PunchRequiredInDay, SinglePunchOnly}
            ' Assigning ItemArray converts each value to its column's type, so a value that cannot
            ' be converted throws before the row is in the table.
            rowEmployeeGroupRow.ItemArray = columnValuesArray
            ' Rows.Add is where the table constraints are enforced. A GroupId already present
            ' raises a ConstraintException, and a missing GroupId or GroupName raises a
            ' NoNullAllowedException; in either case the row is not added. Adding also triggers
            ' the row-changing and row-changed overrides below with the action Add.
            Me.Rows.Add(rowEmployeeGroupRow)
            Return rowEmployeeGroupRow
        End Function

        ''' <summary>
        ''' Looks up a row by primary key, which InitClass sets to GroupId alone, and returns
        ''' Nothing when no row matches. Rows.Find throws MissingPrimaryKeyException if the table
        ''' has no primary key, so this depends on the key set up in InitClass, or on a restored
        ''' schema that carries it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function FindByGroupId(ByVal GroupId As String) As EmployeeGroupRow
            Return CType(Me.Rows.Find(New Object() {GroupId}), EmployeeGroupRow)
        End Function

        ''' <summary>
        ''' Copies the table structure through the base Clone, which obtains the new instance from
        ''' CreateInstance. It then calls InitVars so the copy's column fields are looked up by name
        ''' among the copy's own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmployeeGroupDataTable = CType(MyBase.Clone, EmployeeGroupDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Base operations such as Clone call this to get an empty instance of this exact type,
        ''' which is why the cast in Clone succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmployeeGroupDataTable()
        End Function

        ''' <summary>
        ''' Points each column field at the column of the same name in the current Columns
        ''' collection. A name that is not present makes that field Nothing, so renaming a column in
        ''' InitClass requires the same change here. The column SHORT is bound to the field
        ''' columnSHORT.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Sub InitVars()
            Me.columnGroupId = MyBase.Columns("GroupId")
            Me.columnGroupName = MyBase.Columns("GroupName")
            Me.columnBranch = MyBase.Columns("Branch")
            Me.columnSHIFT = MyBase.Columns("SHIFT")
            Me.columnSHIFTTYPE = MyBase.Columns("SHIFTTYPE")
            Me.columnSHIFTPATTERN = MyBase.Columns("SHIFTPATTERN")
            Me.columnSHIFTREMAINDAYS = MyBase.Columns("SHIFTREMAINDAYS")
            Me.columnLASTSHIFTPERFORMED = MyBase.Columns("LASTSHIFTPERFORMED")
            Me.columnISAUTOSHIFT = MyBase.Columns("ISAUTOSHIFT")
            Me.columnAUTH_SHIFTS = MyBase.Columns("AUTH_SHIFTS")
            Me.columnFIRSTOFFDAY = MyBase.Columns("FIRSTOFFDAY")
            Me.columnSECONDOFFTYPE = MyBase.Columns("SECONDOFFTYPE")
            Me.columnHALFDAYSHIFT = MyBase.Columns("HALFDAYSHIFT")
            Me.columnSECONDOFFDAY = MyBase.Columns("SECONDOFFDAY")
            Me.columnALTERNATE_OFF_DAYS = MyBase.Columns("ALTERNATE_OFF_DAYS")
            Me.columnINONLY = MyBase.Columns("INONLY")
            Me.columnISPUNCHALL = MyBase.Columns("ISPUNCHALL")
            Me.columnISTIMELOSSALLOWED = MyBase.Columns("ISTIMELOSSALLOWED")
            Me.columnCDAYS = MyBase.Columns("CDAYS")
            Me.columnISROUNDTHECLOCKWORK = MyBase.Columns("ISROUNDTHECLOCKWORK")
            Me.columnISOT = MyBase.Columns("ISOT")
            Me.columnOTRATE = MyBase.Columns("OTRATE")
            Me.columnPERMISLATEARRIVAL = MyBase.Columns("PERMISLATEARRIVAL")
            Me.columnPERMISEARLYDEPRT = MyBase.Columns("PERMISEARLYDEPRT")
            Me.columnMAXDAYMIN = MyBase.Columns("MAXDAYMIN")
            Me.columnISOS = MyBase.Columns("ISOS")
            Me.columnTIME = MyBase.Columns("TIME")
            Me.columnSHORT = MyBase.Columns("SHORT")
            Me.columnHALF = MyBase.Columns("HALF")
            Me.columnISHALFDAY = MyBase.Columns("ISHALFDAY")
            Me.columnISSHORT = MyBase.Columns("ISSHORT")
            Me.columnTWO = MyBase.Columns("TWO")
            Me.columnLateVerification = MyBase.Columns("LateVerification")
            Me.columnEveryInterval = MyBase.Columns("EveryInterval")
            Me.columnDeductFrom = MyBase.Columns("DeductFrom")
            Me.columnFromLeave = MyBase.Columns("FromLeave")
            Me.columnFromLeave1 = MyBase.Columns("FromLeave1")
            Me.columnLateDays = MyBase.Columns("LateDays")
            Me.columnDeductDay = MyBase.Columns("DeductDay")
            Me.columnMaxLateDur = MyBase.Columns("MaxLateDur")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
            Me.columnISOUTWORK = MyBase.Columns("ISOUTWORK")
            Me.columnPunchRequiredInDay = MyBase.Columns("PunchRequiredInDay")
            Me.columnSinglePunchOnly = MyBase.Columns("SinglePunchOnly")
        End Sub

        ''' <summary>
        ''' Builds the schema: it creates the 45 columns in the ordinal order that
        ''' AddEmployeeGroupRow depends on, adds each one to Columns, and then sets the key and
        ''' per-column limits. Column names must be unique within a table, so running this twice on
        ''' one instance would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Private Sub InitClass()
            Me.columnGroupId = New Global.System.Data.DataColumn("GroupId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupId)
            Me.columnGroupName = New Global.System.Data.DataColumn("GroupName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupName)
            Me.columnBranch = New Global.System.Data.DataColumn("Branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranch)
            Me.columnSHIFT = New Global.System.Data.DataColumn("SHIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFT)
            Me.columnSHIFTTYPE = New Global.System.Data.DataColumn("SHIFTTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTTYPE)
            Me.columnSHIFTPATTERN = New Global.System.Data.DataColumn("SHIFTPATTERN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTPATTERN)
            ' Integer, Double and Date columns hold those CLR types, so storing a value that
            ' cannot convert, such as text in SHIFTREMAINDAYS, throws.
            Me.columnSHIFTREMAINDAYS = New Global.System.Data.DataColumn("SHIFTREMAINDAYS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHIFTREMAINDAYS)
            Me.columnLASTSHIFTPERFORMED = New Global.System.Data.DataColumn("LASTSHIFTPERFORMED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTSHIFTPERFORMED)
            Me.columnISAUTOSHIFT = New Global.System.Data.DataColumn("ISAUTOSHIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISAUTOSHIFT)
            Me.columnAUTH_SHIFTS = New Global.System.Data.DataColumn("AUTH_SHIFTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTH_SHIFTS)
            Me.columnFIRSTOFFDAY = New Global.System.Data.DataColumn("FIRSTOFFDAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIRSTOFFDAY)
            Me.columnSECONDOFFTYPE = New Global.System.Data.DataColumn("SECONDOFFTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECONDOFFTYPE)
            Me.columnHALFDAYSHIFT = New Global.System.Data.DataColumn("HALFDAYSHIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHALFDAYSHIFT)
            Me.columnSECONDOFFDAY = New Global.System.Data.DataColumn("SECONDOFFDAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECONDOFFDAY)
            Me.columnALTERNATE_OFF_DAYS = New Global.System.Data.DataColumn("ALTERNATE_OFF_DAYS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALTERNATE_OFF_DAYS)
            Me.columnINONLY = New Global.System.Data.DataColumn("INONLY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINONLY)
            Me.columnISPUNCHALL = New Global.System.Data.DataColumn("ISPUNCHALL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISPUNCHALL)
            Me.columnISTIMELOSSALLOWED = New Global.System.Data.DataColumn("ISTIMELOSSALLOWED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISTIMELOSSALLOWED)
            Me.columnCDAYS = New Global.System.Data.DataColumn("CDAYS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCDAYS)
            Me.columnISROUNDTHECLOCKWORK = New Global.System.Data.DataColumn("ISROUNDTHECLOCKWORK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISROUNDTHECLOCKWORK)
            Me.columnISOT = New Global.System.Data.DataColumn("ISOT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOT)
            Me.columnOTRATE = New Global.System.Data.DataColumn("OTRATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTRATE)
            Me.columnPERMISLATEARRIVAL = New Global.System.Data.DataColumn("PERMISLATEARRIVAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERMISLATEARRIVAL)
            Me.columnPERMISEARLYDEPRT = New Global.System.Data.DataColumn("PERMISEARLYDEPRT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERMISEARLYDEPRT)
            Me.columnMAXDAYMIN = New Global.System.Data.DataColumn("MAXDAYMIN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAXDAYMIN)
            Me.columnISOS = New Global.System.Data.DataColumn("ISOS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOS)
            Me.columnTIME = New Global.System.Data.DataColumn("TIME", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIME)
            Me.columnSHORT = New Global.System.Data.DataColumn("SHORT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' These entries record the member names tied to the column SHORT in its
            ' ExtendedProperties, a string-keyed collection that stays with the column; adding the
            ' same key twice would throw.
            Me.columnSHORT.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "SHORTColumn")
            Me.columnSHORT.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnSHORT")
            Me.columnSHORT.ExtendedProperties.Add("Generator_UserColumnName", "SHORT")
            MyBase.Columns.Add(Me.columnSHORT)
            Me.columnHALF = New Global.System.Data.DataColumn("HALF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHALF)
            Me.columnISHALFDAY = New Global.System.Data.DataColumn("ISHALFDAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISHALFDAY)
            Me.columnISSHORT = New Global.System.Data.DataColumn("ISSHORT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISSHORT)
            Me.columnTWO = New Global.System.Data.DataColumn("TWO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTWO)
            Me.columnLateVerification = New Global.System.Data.DataColumn("LateVerification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLateVerification)
            Me.columnEveryInterval = New Global.System.Data.DataColumn("EveryInterval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEveryInterval)
            Me.columnDeductFrom = New Global.System.Data.DataColumn("DeductFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeductFrom)
            Me.columnFromLeave = New Global.System.Data.DataColumn("FromLeave", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromLeave)
            Me.columnFromLeave1 = New Global.System.Data.DataColumn("FromLeave1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromLeave1)
            Me.columnLateDays = New Global.System.Data.DataColumn("LateDays", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLateDays)
            Me.columnDeductDay = New Global.System.Data.DataColumn("DeductDay", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeductDay)
            Me.columnMaxLateDur = New Global.System.Data.DataColumn("MaxLateDur", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxLateDur)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.columnISOUTWORK = New Global.System.Data.DataColumn("ISOUTWORK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISOUTWORK)
            Me.columnPunchRequiredInDay = New Global.System.Data.DataColumn("PunchRequiredInDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPunchRequiredInDay)
            Me.columnSinglePunchOnly = New Global.System.Data.DataColumn("SinglePunchOnly", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSinglePunchOnly)
            ' Passing True makes this unique constraint the table's primary key on GroupId, which
            ' lets FindByGroupId use Rows.Find. It also rejects a second row with the same GroupId
            ' whenever rows are added or edited.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnGroupId}, true))
            ' GroupId and GroupName must hold a value, so adding or editing a row that leaves
            ' either one DBNull throws.
            Me.columnGroupId.AllowDBNull = false
            Me.columnGroupId.Unique = true
            Me.columnGroupName.AllowDBNull = false
            ' MaxLength caps the number of characters a String column accepts, and a longer value
            ' is rejected with an exception rather than truncated. For example, Branch accepts at
            ' most 50 characters and SHIFTTYPE accepts one. String columns given no MaxLength here
            ' keep the default, which is no limit.
            Me.columnGroupName.MaxLength = 50
            Me.columnBranch.MaxLength = 50
            Me.columnSHIFT.MaxLength = 3
            Me.columnSHIFTTYPE.MaxLength = 1
            Me.columnSHIFTPATTERN.MaxLength = 50
            Me.columnLASTSHIFTPERFORMED.MaxLength = 3
            Me.columnISAUTOSHIFT.MaxLength = 1
            Me.columnFIRSTOFFDAY.MaxLength = 3
            Me.columnSECONDOFFTYPE.MaxLength = 1
            Me.columnHALFDAYSHIFT.MaxLength = 3
            Me.columnSECONDOFFDAY.MaxLength = 3
            Me.columnALTERNATE_OFF_DAYS.MaxLength = 10
            Me.columnINONLY.MaxLength = 1
            Me.columnISPUNCHALL.MaxLength = 1
            Me.columnISTIMELOSSALLOWED.MaxLength = 1
            Me.columnISROUNDTHECLOCKWORK.MaxLength = 1
            Me.columnISOT.MaxLength = 1
            Me.columnOTRATE.MaxLength = 6
            Me.columnISOS.MaxLength = 1
            Me.columnISHALFDAY.MaxLength = 1
            Me.columnISSHORT.MaxLength = 1
            Me.columnTWO.MaxLength = 1
            Me.columnLateVerification.MaxLength = 1
            Me.columnEveryInterval.MaxLength = 1
            Me.columnDeductFrom.MaxLength = 1
            Me.columnFromLeave.MaxLength = 3
            Me.columnFromLeave1.MaxLength = 3
            ' 2147483647 is Integer.MaxValue, so LastModifiedBy is in practice unbounded.
            Me.columnLastModifiedBy.MaxLength = 2147483647
            Me.columnISOUTWORK.MaxLength = 1
        End Sub

        ''' <summary>
        ''' Returns a new, detached row whose columns hold their defaults. It is not in Rows until
        ''' the caller adds it, and GroupId and GroupName must be set first or the add fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function NewEmployeeGroupRow() As EmployeeGroupRow
            Return CType(Me.NewRow, EmployeeGroupRow)
        End Function

        ''' <summary>
        ''' DataTable.NewRow calls this to build every row, so rows created through it are
        ''' EmployeeGroupRow and the casts in AddEmployeeGroupRow, NewEmployeeGroupRow and the event
        ''' overrides succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeGroupRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row class it holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeGroupRow)
        End Function

        ''' <summary>
        ''' Each of the four event overrides calls the base first, which raises the untyped
        ''' DataTable event. It then raises the typed event with the row cast to EmployeeGroupRow
        ''' and the same DataRowAction. Untyped handlers therefore run before typed ones, and if an
        ''' untyped handler throws, the typed event is not raised.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EmployeeGroupRowChanged(Me, New EmployeeGroupRowChangeEvent(CType(e.Row, EmployeeGroupRow), e.Action))
        End Sub

        ''' <summary>
        ''' A RowChanging handler that throws stops the pending add or edit from being applied, so
        ''' validation belongs here rather than in RowChanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EmployeeGroupRowChanging(Me, New EmployeeGroupRowChangeEvent(CType(e.Row, EmployeeGroupRow), e.Action))
        End Sub

        ''' <summary>
        ''' RowDeleted runs after the row has been marked deleted, so reading its current values may
        ''' throw DeletedRowInaccessibleException; the Original version is the one still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EmployeeGroupRowDeleted(Me, New EmployeeGroupRowChangeEvent(CType(e.Row, EmployeeGroupRow), e.Action))
        End Sub

        ''' <summary>
        ''' RowDeleting fires before the row is marked, while its current values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EmployeeGroupRowDeleting(Me, New EmployeeGroupRowChangeEvent(CType(e.Row, EmployeeGroupRow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the table at once instead of marking it Deleted, so no
        ''' pending delete remains for a later database update. Calling the row's Delete method is
        ''' the way to keep a removal that must be saved. Passing a row that does not belong to this
        ''' table throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub RemoveEmployeeGroupRow(ByVal row As EmployeeGroupRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Supplies this table's schema type to XML serialization. The type describes content as
        ''' any XML Schema elements followed by one diffgram element, plus fixed namespace and
        ''' tableTypeName attributes. The whole dataset schema is added to xs so the types it refers
        ''' to resolve, but only if xs holds no byte-for-byte identical schema with the same target
        ''' namespace.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CYNOTRADataSet = New CYNOTRADataSet()
            ' Zero to unbounded elements from the XML Schema namespace are allowed, validated only
            ' where a definition is known (Lax).
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' MaxOccurs keeps its default of 1, so exactly one diffgram element is expected after
            ' the schema elements.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' FixedValue pins the attribute to the dataset's own namespace, read from the fresh
            ' instance created above.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "EmployeeGroupDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' GetSchemaSerializable returns the schema of the whole dataset, not only of this
            ' table.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already has schemas under this target namespace, each one is compared with
            ' the dataset schema, and a match returns early without adding anything to xs.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' s1 receives the dataset schema once, while s2 is cleared and refilled for
                    ' each candidate so that bytes from an earlier, longer schema cannot linger.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first as a cheap filter, and only candidates of the
                        ' same length are read byte by byte.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Advances both streams while their bytes match, stopping at the first
                            ' difference or at the end of s1. For example, with two 10-byte
                            ' streams that differ at index 4, reading stops at Position 5, which
                            ' is not 10, so the next candidate is tried. Identical streams end at
                            ' Position 10 and count as a match.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 means every byte matched, so the schema is
                            ' already present and the type is returned; the Finally block still
                            ' closes both streams.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when xs has no schema under the namespace or no candidate matched byte for
            ' byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class EmployeeGroup1DataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeGroup1Row)

        ''' <summary>
        ''' Creates an empty EmployeeGroup1 table. BeginInit and EndInit bracket InitClass so that
        ''' the base defers its initialization work until all columns are in place.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "EmployeeGroup1"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Builds a table that takes table-level settings from another table but none of its
        ''' columns or rows. CaseSensitive, Locale and Namespace are copied only when the source
        ''' overrides its dataset's value; otherwise this table keeps inheriting them from the
        ''' dataset it joins. Prefix and MinimumCapacity are copied in every case. The source must
        ''' belong to a DataSet, since each comparison reads table.DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale is compared by its string name, so two CultureInfo objects for the same
            ' culture count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Used by binary deserialization: the base constructor restores columns and data from
        ''' info, and InitVars then binds the column fields to the restored columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Exposes the GroupId column through its field, so callers can use it without looking the
        ''' column up by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public ReadOnly Property GroupIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupId
            End Get
        End Property

        ''' <summary>
        ''' Handlers of these four events receive the row typed as EmployeeGroup1Row through
        ''' EmployeeGroup1RowChangeEventHandler, so they need no cast from DataRow.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event EmployeeGroup1RowChanging As EmployeeGroup1RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event EmployeeGroup1RowChanged As EmployeeGroup1RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event EmployeeGroup1RowDeleting As EmployeeGroup1RowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event EmployeeGroup1RowDeleted As EmployeeGroup1RowChangeEventHandler
    End Class

End Class
