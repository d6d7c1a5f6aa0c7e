' Gives typed access to two kinds of row in a strongly typed DataSet: leave-application rows and
' user rows. Each property reads or writes one cell of the underlying DataRow, finds its
' DataColumn through the owning typed table, and casts the stored Object to the property's .NET
' type. In the leave rows, nullable columns come as a property, an IsXNull check and a SetXNull
' writer, and callers must run the check before reading, because a getter that meets DBNull throws
' rather than returning a default. The row objects hold no values themselves; all state lives in
' the DataTable, so a value set here is seen through any other reference to the same row.
Partial Public Class CYNOTRADataSet
    Inherits System.Data.DataSet

    Partial Public Class LeaveApplicationRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Holds the owning table in its typed form. Every accessor below reads it to find its
        ''' DataColumn, so it must refer to this row's table before any property or null helper
        ''' runs.
        ''' </summary>
        Private tableLeaveApplication As LeaveApplicationDataTable

        ''' <summary>
        ''' Date-typed column. DebuggerNonUserCode lets the debugger step over this accessor. The
        ''' read is wrapped in Try because DBNull cannot be converted to Date.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property ForDate() As Date
            Get
                ' The Try exists only to translate a failed cast. Any other exception from the
                ' indexer, such as reading a deleted row, passes through unchanged.
                Try
                    ' CType converts the boxed cell value. When the cell holds DBNull.Value, the
                    ' conversion throws InvalidCastException, which is the one case the Catch
                    ' handles.
                    Return CType(Me(Me.tableLeaveApplication.ForDateColumn), Date)
                Catch e As InvalidCastException
                    ' Rewraps the cast failure as StrongTypingException, naming the column and
                    ' table, with the original kept as InnerException. For example, a freshly
                    ' added row whose ForDate was never assigned and has no column default still
                    ' holds DBNull, so reading it lands here.
                    Throw New StrongTypingException("The value for column 'ForDate' in table 'LeaveApplication' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' A Date argument always stores a real value. The only way to clear the cell is
                ' SetForDateNull, because the parameter cannot carry DBNull. Writing through the
                ' indexer also raises the table's column-change events and applies its
                ' constraints.
                Me(Me.tableLeaveApplication.ForDateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The day count is stored as String rather than a number, so any arithmetic needs the
        ''' caller to parse it first. A DBNull cell must be detected with IsDaysNull before reading.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Days() As String
            Get
                Try
                    ' Reads the current text without trimming or checking it. Whatever format the
                    ' writer used comes back unchanged.
                    Return CType(Me(Me.tableLeaveApplication.DaysColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Days' in table 'LeaveApplication' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLeaveApplication.DaysColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same read pattern as ForDate: a string cast inside Try, where DBNull becomes
        ''' a StrongTypingException naming 'AppliedFor'.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property AppliedFor() As String
            Get
                Try
                    Return CType(Me(Me.tableLeaveApplication.AppliedForColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AppliedFor' in table 'LeaveApplication' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLeaveApplication.AppliedForColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The value is free text. The row enforces no set of allowed values, so any validation of
        ''' HalfType belongs to the code that writes it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property HalfType() As String
            Get
                Try
                    Return CType(Me(Me.tableLeaveApplication.HalfTypeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'HalfType' in table 'LeaveApplication' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLeaveApplication.HalfTypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' An empty string and DBNull are different states here. Only DBNull makes IsReasonNull
        ''' return True and makes this getter throw.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Reason() As String
            Get
                Try
                    Return CType(Me(Me.tableLeaveApplication.ReasonColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Reason' in table 'LeaveApplication' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLeaveApplication.ReasonColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Second Date column of the row. Like ForDate, it cannot return a default, so reading it
        ''' on a row that has no approval date throws StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property ApprovedDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableLeaveApplication.ApprovedDateColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ApprovedDate' in table 'LeaveApplication' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' Stores only this cell. Nothing here links ApprovedDate to any other column, so
                ' keeping related fields consistent is up to the caller.
                Me(Me.tableLeaveApplication.ApprovedDateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the modifier as text. Guard reads with IsLastModifiedByNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property LastModifiedBy() As String
            Get
                Try
                    Return CType(Me(Me.tableLeaveApplication.LastModifiedByColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LastModifiedBy' in table 'LeaveApplication' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLeaveApplication.LastModifiedByColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This setter does not stamp the time itself. Callers pass the value they want recorded,
        ''' for example Now, whenever they change the row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property LastModifiedDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableLeaveApplication.LastModifiedDateColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LastModifiedDate' in table 'LeaveApplication' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableLeaveApplication.LastModifiedDateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The column name keeps its underscore form, and the column accessor, the null helpers and
        ''' the error message all repeat that exact spelling, so renaming one side breaks the match.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property VOUCHER_NO() As String
            Get
                Try
                    Return CType(Me(Me.tableLeaveApplication.VOUCHER_NOColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'VOUCHER_NO' in table 'LeaveApplication' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLeaveApplication.VOUCHER_NOColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsLeaveCodeNull() As Boolean
            ' IsNull compares the stored value with DBNull and does not throw. It returns True for
            ' DBNull only, not for empty or whitespace text, so it is the way to probe LeaveCode
            ' before a typed read.
            Return Me.IsNull(Me.tableLeaveApplication.LeaveCodeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetLeaveCodeNull()
            ' System.Convert.DBNull is DBNull.Value, so after this write IsLeaveCodeNull returns
            ' True. If the column's AllowDBNull is False, the DataColumn rejects the write with
            ' NoNullAllowedException.
            Me(Me.tableLeaveApplication.LeaveCodeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsForDateNull() As Boolean
            ' Call this before reading ForDate: True means the ForDate getter would throw
            ' StrongTypingException.
            Return Me.IsNull(Me.tableLeaveApplication.ForDateColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetForDateNull()
            ' This is the only way to clear ForDate, since the property setter takes a
            ' non-nullable Date.
            Me(Me.tableLeaveApplication.ForDateColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsDaysNull() As Boolean
            ' Together with SetDaysNull, this separates an unknown day count from any stored text,
            ' including an empty string.
            Return Me.IsNull(Me.tableLeaveApplication.DaysColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetDaysNull()
            Me(Me.tableLeaveApplication.DaysColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsAppliedForNull() As Boolean
            ' True means the AppliedFor getter would throw, so branch on this before displaying or
            ' comparing the value.
            Return Me.IsNull(Me.tableLeaveApplication.AppliedForColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetAppliedForNull()
            ' Marks AppliedFor as unknown. A later string assignment through the property replaces
            ' the DBNull.
            Me(Me.tableLeaveApplication.AppliedForColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsHalfTypeNull() As Boolean
            ' Probe HalfType with this before reading it, because the getter translates DBNull
            ' into an exception.
            Return Me.IsNull(Me.tableLeaveApplication.HalfTypeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetHalfTypeNull()
            ' Clears HalfType. Rows where half-day details do not apply can be left in this state
            ' without a placeholder string.
            Me(Me.tableLeaveApplication.HalfTypeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsReasonNull() As Boolean
            ' Reports only the DBNull state; a Reason set to empty text returns False here.
            Return Me.IsNull(Me.tableLeaveApplication.ReasonColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetReasonNull()
            Me(Me.tableLeaveApplication.ReasonColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsApprovedDateNull() As Boolean
            ' Worked case: after SetApprovedDateNull this returns True, and reading ApprovedDate
            ' throws until a Date is assigned again.
            Return Me.IsNull(Me.tableLeaveApplication.ApprovedDateColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetApprovedDateNull()
            ' Overwrites the current value only. For a row that has been accepted, the earlier
            ' date stays reachable through DataRowVersion.Original until AcceptChanges runs again.
            Me(Me.tableLeaveApplication.ApprovedDateColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsLastModifiedByNull() As Boolean
            ' Checks LastModifiedBy without risking the getter's exception.
            Return Me.IsNull(Me.tableLeaveApplication.LastModifiedByColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetLastModifiedByNull()
            ' Clears the modifier. LastModifiedDate is a separate cell and keeps its value unless
            ' SetLastModifiedDateNull is also called.
            Me(Me.tableLeaveApplication.LastModifiedByColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsLastModifiedDateNull() As Boolean
            ' True means the LastModifiedDate getter would throw. This is the check to use when
            ' sorting or displaying rows that were never stamped.
            Return Me.IsNull(Me.tableLeaveApplication.LastModifiedDateColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetLastModifiedDateNull()
            ' Clears only the date cell; LastModifiedBy is untouched.
            Me(Me.tableLeaveApplication.LastModifiedDateColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsVOUCHER_NONull() As Boolean
            ' Probes VOUCHER_NO. Rows without a voucher report True here, and the getter throws
            ' for them.
            Return Me.IsNull(Me.tableLeaveApplication.VOUCHER_NOColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetVOUCHER_NONull()
            ' Writes DBNull to VOUCHER_NO, and is subject to the column's AllowDBNull rule like
            ' the other Set helpers.
            Me(Me.tableLeaveApplication.VOUCHER_NOColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblUserRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' This constructor is Friend and takes a DataRowBuilder. The table creates tblUserRow
        ''' instances through the DataTable row-building path, for example NewRow, rather than
        ''' outside code calling New.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' The base constructor must run first, because it attaches the row to its table, and
            ' Me.Table is read on the next line.
            MyBase.New(rb)
            ' Caches the typed table so accessors reach the typed column properties without
            ' casting on every call. The CType throws InvalidCastException if the row's table is
            ' not a tblUserDataTable.
            Me.tabletblUser = CType(Me.Table, tblUserDataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property USER_R() As String
            Get
                ' There is no Try here, so a DBNull cell surfaces as a bare InvalidCastException
                ' rather than StrongTypingException. A caller that catches only
                ' StrongTypingException for nulls will not catch this one.
                Return CType(Me(Me.tabletblUser.USER_RColumn), String)
            End Get
            Set(ByVal value As String)
                ' Writes USER_R directly. Any uniqueness or key rule on this column is checked by
                ' the table when the value is set.
                Me(Me.tabletblUser.USER_RColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The spelling USERDESCRIPRION is used as it stands in the property, the column accessor
        ''' and the error message, and all three must match the table's column name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property USERDESCRIPRION() As String
            Get
                Try
                    Return CType(Me(Me.tabletblUser.USERDESCRIPRIONColumn), String)
                Catch e As System.InvalidCastException
                    ' Turns a DBNull read into StrongTypingException, keeping the
                    ' InvalidCastException as InnerException. This is the same translation the
                    ' leave rows use, here with fully qualified type names.
                    Throw New System.Data.StrongTypingException("The value for column 'USERDESCRIPRION' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.USERDESCRIPRIONColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Read and written as plain text. The row does no transformation, so the stored cell is
        ''' exactly the string the setter received.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property PASSWORD() As String
            Get
                Try
                    Return CType(Me(Me.tabletblUser.PASSWORDColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'PASSWORD' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.PASSWORDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' From AutoProcess through Manual_Attendance, every property is a String column with the
        ''' same DBNull-to-StrongTypingException translation. The row gives their contents no
        ''' meaning, so readers and writers must agree on the values they use.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property AutoProcess() As String
            Get
                Try
                    Return CType(Me(Me.tabletblUser.AutoProcessColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'AutoProcess' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.AutoProcessColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property DataProcess() As String
            Get
                Try
                    ' DataProcess is read exactly like AutoProcess. A DBNull cell throws rather
                    ' than yielding Nothing or an empty string.
                    Return CType(Me(Me.tabletblUser.DataProcessColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'DataProcess' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.DataProcessColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Main() As String
            Get
                Try
                    ' Main is a plain column property here. Its value is read as text, and a
                    ' DBNull cell raises StrongTypingException naming 'Main'.
                    Return CType(Me(Me.tabletblUser.MainColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Main' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.MainColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property V_Transaction() As String
            Get
                Try
                    ' The underscore in V_Transaction carries through to V_TransactionColumn and
                    ' the message text, so all three change together if the column is renamed.
                    Return CType(Me(Me.tabletblUser.V_TransactionColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'V_Transaction' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.V_TransactionColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Admin() As String
            Get
                Try
                    Return CType(Me(Me.tabletblUser.AdminColumn), String)
                Catch e As System.InvalidCastException
                    ' Example: a user row loaded with Admin as DBNull throws "The value for column
                    ' 'Admin' in table 'tblUser' is DBNull." with the InvalidCastException inside.
                    Throw New System.Data.StrongTypingException("The value for column 'Admin' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.AdminColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Payroll() As String
            Get
                Try
                    Return CType(Me(Me.tabletblUser.PayrollColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Payroll' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Stores the text as given. Nothing in the row checks it against the other text
                ' columns of the user.
                Me(Me.tabletblUser.PayrollColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Reports() As String
            Get
                Try
                    Return CType(Me(Me.tabletblUser.ReportsColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Reports' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing is not the same as marking the cell DBNull. How the column
                ' treats a Nothing string depends on the DataColumn, not on this setter.
                Me(Me.tabletblUser.ReportsColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Leave() As String
            Get
                Try
                    ' Reads Leave as text. Code that converts it to another type must handle the
                    ' StrongTypingException raised for DBNull.
                    Return CType(Me(Me.tabletblUser.LeaveColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Leave' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.LeaveColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Company() As String
            Get
                Try
                    ' Company, Department, Section and Grade are independent cells. Changing one
                    ' through its setter does not adjust the others.
                    Return CType(Me(Me.tabletblUser.CompanyColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Company' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.CompanyColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Department() As String
            Get
                Try
                    Return CType(Me(Me.tabletblUser.DepartmentColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Department' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.DepartmentColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Section() As String
            Get
                Try
                    ' The getter translates DBNull into StrongTypingException. An empty string is
                    ' returned as-is.
                    Return CType(Me(Me.tabletblUser.SectionColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Section' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.SectionColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Grade() As String
            Get
                Try
                    Return CType(Me(Me.tabletblUser.GradeColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Grade' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.GradeColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Category() As String
            Get
                Try
                    ' A Category read on a row where the column is DBNull fails here, inside the
                    ' Try, before any caller logic runs.
                    Return CType(Me(Me.tabletblUser.CategoryColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Category' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.CategoryColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Shift() As String
            Get
                Try
                    ' Shift follows the shared pattern: a cast to String, with a DBNull cell
                    ' turned into StrongTypingException naming 'Shift'.
                    Return CType(Me(Me.tabletblUser.ShiftColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Shift' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.ShiftColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Employee() As String
            Get
                Try
                    ' Employee is read like the other text columns, and a DBNull cell is reported
                    ' as a StrongTypingException about 'Employee'.
                    Return CType(Me(Me.tabletblUser.EmployeeColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Employee' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.EmployeeColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Visitor() As String
            Get
                Try
                    ' Visitor is stored as text. As with the columns before it, the row attaches
                    ' no meaning to the string.
                    Return CType(Me(Me.tabletblUser.VisitorColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Visitor' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.VisitorColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Reason_Card() As String
            Get
                Try
                    ' The underscore in Reason_Card matches the column accessor name; rename both
                    ' together.
                    Return CType(Me(Me.tabletblUser.Reason_CardColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Reason_Card' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblUser.Reason_CardColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Manual_Attendance() As String
            Get
                Try
                    ' Last column accessor of the user row. A DBNull cell yields
                    ' StrongTypingException naming 'Manual_Attendance', with the cast failure as
                    ' inner exception.
                    Return CType(Me(Me.tabletblUser.Manual_AttendanceColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Manual_Attendance' in table 'tblUser' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' The write goes through the DataRow indexer, so the table's column-change events
                ' and constraints apply, as they do for the setters above.
                Me(Me.tabletblUser.Manual_AttendanceColumn) = value
            End Set
        End Property

    End Class

End Class
