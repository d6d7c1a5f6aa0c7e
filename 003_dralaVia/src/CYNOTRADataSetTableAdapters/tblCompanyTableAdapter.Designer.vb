Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblCompanyTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _transaction As Global.System.Data.SqlClient.SqlTransaction

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblCompany"
            tableMapping.ColumnMappings.Add("COMPANYCODE", "COMPANYCODE")
            tableMapping.ColumnMappings.Add("COMPANYNAME", "COMPANYNAME")
            tableMapping.ColumnMappings.Add("COMPANYADDRESS", "COMPANYADDRESS")
            tableMapping.ColumnMappings.Add("SHORTNAME", "SHORTNAME")
            tableMapping.ColumnMappings.Add("PANNUM", "PANNUM")
            tableMapping.ColumnMappings.Add("TANNUMBER", "TANNUMBER")
            tableMapping.ColumnMappings.Add("LCNO", "LCNO")
            tableMapping.ColumnMappings.Add("PFNO", "PFNO")
            tableMapping.ColumnMappings.Add("GSTIN", "GSTIN")
            tableMapping.ColumnMappings.Add("LastModifiedBy", "LastModifiedBy")
            tableMapping.ColumnMappings.Add("LastModifiedDate", "LastModifiedDate")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblCompany] WHERE (([COMPANYCODE] = @Original_COMPANYCODE))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_COMPANYCODE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "COMPANYCODE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblCompany] ([COMPANYCODE], [COMPANYNAME], [COMPANYADDRESS], [SHORT"& _ 
                "NAME], [PANNUM], [TANNUMBER], [LCNO], [PFNO], [GSTIN], [LastModifiedBy], [LastMo"& _ 
                "difiedDate]) VALUES (@COMPANYCODE, @COMPANYNAME, @COMPANYADDRESS, @SHORTNAME, @P"& _ 
                "ANNUM, @TANNUMBER, @LCNO, @PFNO, @GSTIN, @LastModifiedBy, @LastModifiedDate)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@COMPANYCODE", Global.System.Data.SqlDbType.[Char], 0, "COMPANYCODE")
            Me._adapter.InsertCommand.Parameters.Add("@COMPANYNAME", Global.System.Data.SqlDbType.VarChar, 0, "COMPANYNAME")
            Me._adapter.InsertCommand.Parameters.Add("@COMPANYADDRESS", Global.System.Data.SqlDbType.VarChar, 0, "COMPANYADDRESS")
            Me._adapter.InsertCommand.Parameters.Add("@SHORTNAME", Global.System.Data.SqlDbType.VarChar, 0, "SHORTNAME")
            Me._adapter.InsertCommand.Parameters.Add("@PANNUM", Global.System.Data.SqlDbType.VarChar, 0, "PANNUM")
            Me._adapter.InsertCommand.Parameters.Add("@TANNUMBER", Global.System.Data.SqlDbType.VarChar, 0, "TANNUMBER")
            Me._adapter.InsertCommand.Parameters.Add("@LCNO", Global.System.Data.SqlDbType.VarChar, 0, "LCNO")
            Me._adapter.InsertCommand.Parameters.Add("@PFNO", Global.System.Data.SqlDbType.VarChar, 0, "PFNO")
            Me._adapter.InsertCommand.Parameters.Add("@GSTIN", Global.System.Data.SqlDbType.VarChar, 0, "GSTIN")
            Me._adapter.InsertCommand.Parameters.Add("@LastModifiedBy", Global.System.Data.SqlDbType.VarChar, 0, "LastModifiedBy")
            Me._adapter.InsertCommand.Parameters.Add("@LastModifiedDate", Global.System.Data.SqlDbType.DateTime, 0, "LastModifiedDate")
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblCompany] SET [COMPANYCODE] = @COMPANYCODE, [COMPANYNAME] = @COMPANYNA"& _ 
                "ME, [COMPANYADDRESS] = @COMPANYADDRESS, [SHORTNAME] = @SHORTNAME, [PANNUM] = @PA"& _ 
                "NNUM, [TANNUMBER] = @TANNUMBER, [LCNO] = @LCNO, [PFNO] = @PFNO, [GSTIN] = @GSTIN"& _ 
                ", [LastModifiedBy] = @LastModifiedBy, [LastModifiedDate] = @LastModifiedDate WHE"& _ 
                "RE (([COMPANYCODE] = @Original_COMPANYCODE))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@COMPANYCODE", Global.System.Data.SqlDbType.[Char], 0, "COMPANYCODE")
            Me._adapter.UpdateCommand.Parameters.Add("@COMPANYNAME", Global.System.Data.SqlDbType.VarChar, 0, "COMPANYNAME")
            Me._adapter.UpdateCommand.Parameters.Add("@COMPANYADDRESS", Global.System.Data.SqlDbType.VarChar, 0, "COMPANYADDRESS")
            Me._adapter.UpdateCommand.Parameters.Add("@SHORTNAME", Global.System.Data.SqlDbType.VarChar, 0, "SHORTNAME")
            Me._adapter.UpdateCommand.Parameters.Add("@PANNUM", Global.System.Data.SqlDbType.VarChar, 0, "PANNUM")
            Me._adapter.UpdateCommand.Parameters.Add("@TANNUMBER", Global.System.Data.SqlDbType.VarChar, 0, "TANNUMBER")
            Me._adapter.UpdateCommand.Parameters.Add("@LCNO", Global.System.Data.SqlDbType.VarChar, 0, "LCNO")
            Me._adapter.UpdateCommand.Parameters.Add("@PFNO", Global.System.Data.SqlDbType.VarChar, 0, "PFNO")
            Me._adapter.UpdateCommand.Parameters.Add("@GSTIN", Global.System.Data.SqlDbType.VarChar, 0, "GSTIN")
            Me._adapter.UpdateCommand.Parameters.Add("@LastModifiedBy", Global.System.Data.SqlDbType.VarChar, 0, "LastModifiedBy")
            Me._adapter.UpdateCommand.Parameters.Add("@LastModifiedDate", Global.System.Data.SqlDbType.DateTime, 0, "LastModifiedDate")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_COMPANYCODE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "COMPANYCODE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.CYNOTRAConnectionString
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT COMPANYCODE, COMPANYNAME, COMPANYADDRESS, SHORTNAME, PANNUM, TANNUMBER, L"& _ 
                "CNO, PFNO, GSTIN, LastModifiedBy, LastModifiedDate FROM tblCompany"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblCompanyDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblCompanyDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
End Namespace
