' Provisions a SQL Server database for device command handling when the button is clicked. The
' handler connects to master to create CYNOTRA_Temp, then reconnects to that database. It runs a
' schema script read from disk, then creates four stored procedures. Devices use these procedures
' to report connection status, fetch queued commands, post command results and handle reset
' requests. The steps must run in this order because each one depends on the database or
' connection set up by the one before it.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Setup form whose only action builds the CYNOTRA_Temp database and installs the stored procedures
''' used by attendance terminals.
''' </summary>
Public Class XtraForm1
    Dim ViewHandler As HorizontalMerging.MyGridViewHandler = Nothing
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub XtraForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Runs every provisioning step in sequence inside one Try with no Catch, so the first failing
    ''' statement skips all remaining steps and the exception propagates out of the click handler.
    ''' Steps that already ran stay in place: if the script fails, for example, the database still
    ''' exists, and a second click then fails at CREATE DATABASE.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim connectiontext As String = "server = 'dbserver.example' ;Initial Catalog= 'master';User Id=sa;Password=YOUR_PASSWORD;"
        Dim con As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection(connectiontext)

        Dim cmd As New SqlClient.SqlCommand
        ' The Finally closes whichever connection con refers to when the failure happens. Earlier
        ' connections were already closed explicitly before con was reassigned.
        Try


        con.Open()

        ' Runs against master because the target database does not exist yet. CREATE DATABASE
        ' fails if CYNOTRA_Temp already exists, so this succeeds once per server until that database
        ' is dropped.
        cmd = New SqlClient.SqlCommand("CREATE DATABASE CYNOTRA_Temp", con)
        cmd.ExecuteNonQuery()
        ' Closed here because con is about to be replaced by a connection whose initial catalog is
        ' the new database.
        con.Close()

        ' A new connection is needed so the schema script and procedures are created inside
        ' CYNOTRA_Temp rather than master.
        connectiontext = "server = 'dbserver.example' ;Initial Catalog= 'CYNOTRA_Temp';User Id=sa;Password=YOUR_PASSWORD;"
        con = New System.Data.SqlClient.SqlConnection(connectiontext)
        con.Open()

        ' Reuses the command object left over from CREATE DATABASE. It is pointed at the new
        ' connection and its text is replaced by the script contents.
        cmd.CommandType = CommandType.Text
        cmd.Connection = con
        ' The whole file becomes a single batch. It therefore cannot contain GO separators, which
        ' are a client-tool convention and not T-SQL.
        Dim read As New System.IO.StreamReader("F:\temp.sql")
        cmd.CommandText = read.ReadToEnd
        read.Close()
        ' If the script throws, the database exists but has an incomplete schema, and none of the
        ' procedures below are created.
        cmd.ExecuteNonQuery()
        con.Close()

        ' Upserts a device's connection row. It returns -1 when the id or name has length below
        ' one. A NULL argument makes len() NULL, so the comparison is not true and the check
        ' passes. The procedure counts rows with the device id: zero rows leads to an insert, and
        ' any other count leads to an update of every matching row. Both paths set connected to 1.
        ' Example: the first call for device A1 inserts its row, and later calls only refresh the
        ' name, timestamps and info. @@error reflects only the insert or update, giving -2 with
        ' rollback, or 0 after commit.
        Dim X As String = "CREATE PROCEDURE [dbo].[usp_update_device_conn_status] " & vbCrLf &
                            "	-- Add the parameters for the stored procedure here " & vbCrLf &
                            "	@dev_id varchar(24), " & vbCrLf &
                            "	@dev_name varchar(24), " & vbCrLf &
                            "	@tm_last_update datetime, " & vbCrLf &
                            "	@fktm_last_update datetime, " & vbCrLf &
                            "	@dev_info varchar(256) " & vbCrLf &
                            "AS " & vbCrLf &
                            "BEGIN " & vbCrLf &
                            "	SET NOCOUNT ON; " & vbCrLf &
                            "	declare @dev_registered int " & vbCrLf &
                            "	if len(@dev_id) < 1  " & vbCrLf &
                            "		return -1 " & vbCrLf &
                            "	if len(@dev_name) < 1  " & vbCrLf &
                            "		return -1 " & vbCrLf &
                            "	begin transaction " & vbCrLf &
                            "	SELECT @dev_registered = COUNT(device_id) from tbl_fkdevice_status WHERE device_id=@dev_id " & vbCrLf &
                            "	if  @dev_registered = 0 " & vbCrLf &
                            "	begin " & vbCrLf &
                            "		INSERT INTO tbl_fkdevice_status(  " & vbCrLf &
                            "				device_id,  " & vbCrLf &
                            "				device_name,  " & vbCrLf &
                            "				connected,  " & vbCrLf &
                            "				last_update_time, " & vbCrLf &
                            "				last_update_fk_time,  " & vbCrLf &
                            "				device_info) " & vbCrLf &
                            "			VALUES( " & vbCrLf &
                            "				@dev_id, " & vbCrLf &
                            "				@dev_name,  " & vbCrLf &
                            "				1, " & vbCrLf &
                            "				@tm_last_update, " & vbCrLf &
                            "				@fktm_last_update, " & vbCrLf &
                            "				@dev_info) " & vbCrLf &
                            "	end	 " & vbCrLf &
                            "	else -- if @@ROWCOUNT = 0 " & vbCrLf &
                            "	begin " & vbCrLf &
                            "		UPDATE tbl_fkdevice_status SET  " & vbCrLf &
                            "				device_id=@dev_id,  " & vbCrLf &
                            "				device_name=@dev_name,  " & vbCrLf &
                            "				connected=1, " & vbCrLf &
                            "				last_update_time=@tm_last_update, " & vbCrLf &
                            "				last_update_fk_time=@fktm_last_update, " & vbCrLf &
                            "				device_info=@dev_info " & vbCrLf &
                            "			WHERE  " & vbCrLf &
                            "				device_id=@dev_id " & vbCrLf &
                            "	end " & vbCrLf &
                            "	if @@error <> 0 " & vbCrLf &
                            "	begin " & vbCrLf &
                            "		rollback transaction " & vbCrLf &
                            "		return -2 " & vbCrLf &
                            "	end " & vbCrLf &
                            "	commit transaction " & vbCrLf &
                            "	return 0 " & vbCrLf &
                            "END "

        ' This connection stays open for all four CREATE PROCEDURE commands below. SQL Server
        ' resolves table names in a procedure when it runs, so creation does not require the
        ' tables to exist.
        connectiontext = "server = 'dbserver.example' ;Initial Catalog= 'CYNOTRA_Temp';User Id=sa;Password=YOUR_PASSWORD;"
        con = New System.Data.SqlClient.SqlConnection(connectiontext)
        con.Open()
        ' CREATE PROCEDURE must be the first statement in its batch, so each procedure is sent as
        ' its own command.
        cmd = New SqlClient.SqlCommand(X, con)
        cmd.ExecuteNonQuery()

        ' Stores the result of a running command. It returns -1 for a NULL or empty device or
        ' transaction id. It returns -2 unless exactly one row for the transaction id has status
        ' RUN, whichever device owns it. Any earlier result row is deleted first, and a new one is
        ' inserted only when the result binary has length above zero. The status moves to RESULT
        ' only if the device id also matches. If the device does not match, no row changes and the
        ' call still commits and returns 0. Errors raised in the TRY block roll back and return
        ' -3.
        X = "CREATE PROCEDURE [dbo].[usp_set_cmd_result] " & vbCrLf &
                "	@dev_id varchar(24), " & vbCrLf &
                "	@trans_id varchar(16), " & vbCrLf &
                "	@return_code varchar(128), " & vbCrLf &
                "	@cmd_result_bin varbinary(max) " & vbCrLf &
                "AS " & vbCrLf &
                "BEGIN " & vbCrLf &
                "	SET NOCOUNT ON; " & vbCrLf &
                "	if @dev_id is null or len(@dev_id) = 0 " & vbCrLf &
                "		return -1 " & vbCrLf &
                "	if @trans_id is null or len(@trans_id) = 0 " & vbCrLf &
                "		return -1 " & vbCrLf &
                "	begin transaction " & vbCrLf &
                "	BEGIN TRY " & vbCrLf &
                "		select trans_id from tbl_fkcmd_trans where trans_id = @trans_id and status='RUN' " & vbCrLf &
                "		if @@ROWCOUNT != 1 " & vbCrLf &
                "		begin " & vbCrLf &
                "			rollback transaction " & vbCrLf &
                "			return -2 " & vbCrLf &
                "		end " & vbCrLf &
                "		delete from tbl_fkcmd_trans_cmd_result where trans_id=@trans_id " & vbCrLf &
                "		if len(@cmd_result_bin) > 0 " & vbCrLf &
                "		begin " & vbCrLf &
                "			insert into tbl_fkcmd_trans_cmd_result (trans_id, device_id, cmd_result) values(@trans_id, @dev_id, @cmd_result_bin) " & vbCrLf &
                "		end " & vbCrLf &
                "		update tbl_fkcmd_trans set status='RESULT', return_code=@return_code, update_time = GETDATE() where trans_id=@trans_id and device_id=@dev_id and status='RUN' " & vbCrLf &
                "	END TRY " & vbCrLf &
                "    BEGIN CATCH " & vbCrLf &
                "		rollback transaction " & vbCrLf &
                "		return -3 " & vbCrLf &
                "   END CATCH " & vbCrLf &
                "	 " & vbCrLf &
                "	if @@error <> 0 " & vbCrLf &
                "	begin " & vbCrLf &
                "		rollback transaction " & vbCrLf &
                "		return -3 " & vbCrLf &
                "	end " & vbCrLf &
                "	commit transaction " & vbCrLf &
                "	return 0 " & vbCrLf &
                "END"
        ' Reuses the same open connection as the previous procedure.
        cmd = New SqlClient.SqlCommand(X, con)
        cmd.ExecuteNonQuery()

        ' Hands the device its next queued command. The first transaction cancels every command
        ' still in RUN for the device: it deletes their parameter and result rows, then marks them
        ' CANCELLED. The second phase runs after the commit, outside any transaction. It selects a
        ' WAIT row for the device, loads its parameter binary and marks it RUN. Example: T1 in RUN
        ' and T2 in WAIT leaves T1 CANCELLED, with T2 returned and set to RUN. No WAIT row gives
        ' -3 with an empty @trans_id, and failures give -2.
        X = "CREATE PROCEDURE [dbo].[usp_receive_cmd]  " & vbCrLf &
            "	@dev_id varchar(24), " & vbCrLf &
            "	@trans_id varchar(16) output, " & vbCrLf &
            "	@cmd_code varchar(32) output, " & vbCrLf &
            "	@cmd_param_bin varbinary(max) output " & vbCrLf &
            "AS " & vbCrLf &
            "BEGIN " & vbCrLf &
            "	SET NOCOUNT ON; " & vbCrLf &
            "	select @trans_id = '' " & vbCrLf &
            "	if @dev_id is null or len(@dev_id) = 0 " & vbCrLf &
            "		return -1	 " & vbCrLf &
            "	begin transaction " & vbCrLf &
            "	BEGIN TRY " & vbCrLf &
            "		declare @trans_id_tmp as varchar(16) " & vbCrLf &
            "		declare @csrTransId as cursor " & vbCrLf &
            "		set @csrTransId = Cursor For " & vbCrLf &
            "			 select trans_id " & vbCrLf &
            "			 from tbl_fkcmd_trans " & vbCrLf &
            "			 where device_id=@dev_id AND status='RUN' " & vbCrLf &
            "		Open @csrTransId " & vbCrLf &
            "		Fetch Next From @csrTransId	Into @trans_id_tmp " & vbCrLf &
            "		While(@@FETCH_STATUS = 0) " & vbCrLf &
            "		begin " & vbCrLf &
            "			DELETE FROM tbl_fkcmd_trans_cmd_param WHERE trans_id=@trans_id_tmp " & vbCrLf &
            "			DELETE FROM tbl_fkcmd_trans_cmd_result WHERE trans_id=@trans_id_tmp " & vbCrLf &
            "			Fetch Next From @csrTransId	Into @trans_id_tmp " & vbCrLf &
            "		end " & vbCrLf &
            "		close @csrTransId " & vbCrLf &
            "	END TRY " & vbCrLf &
            "    BEGIN CATCH " & vbCrLf &
            "		rollback transaction " & vbCrLf &
            "		select @trans_id='' " & vbCrLf &
            "		return -2 " & vbCrLf &
            "    END CATCH " & vbCrLf &
            "	UPDATE tbl_fkcmd_trans SET status='CANCELLED', update_time = GETDATE() WHERE device_id=@dev_id AND status='RUN' " & vbCrLf &
            "	if @@error <> 0 " & vbCrLf &
            "	begin " & vbCrLf &
            "		rollback transaction " & vbCrLf &
            "		return -2 " & vbCrLf &
            "	end " & vbCrLf &
            "	commit transaction " & vbCrLf &
            "		BEGIN TRY " & vbCrLf &
            "		SELECT @trans_id=trans_id, @cmd_code=cmd_code FROM tbl_fkcmd_trans " & vbCrLf &
            "		WHERE device_id=@dev_id AND status='WAIT' ORDER BY update_time DESC		 " & vbCrLf &
            "		if @@ROWCOUNT = 0 " & vbCrLf &
            "		begin " & vbCrLf &
            "			select @trans_id='' " & vbCrLf &
            "			return -3 " & vbCrLf &
            "		end " & vbCrLf &
            "		select @cmd_param_bin=cmd_param from tbl_fkcmd_trans_cmd_param " & vbCrLf &
            "		where trans_id=@trans_id " & vbCrLf &
            "		UPDATE tbl_fkcmd_trans SET status='RUN', update_time = GETDATE() WHERE trans_id=@trans_id " & vbCrLf &
            "	END TRY " & vbCrLf &
            "    BEGIN CATCH " & vbCrLf &
            "   	select @trans_id='' " & vbCrLf &
            "		return -2 " & vbCrLf &
            "	END CATCH " & vbCrLf &
            "	return 0 " & vbCrLf &
            "END"

        ' Created after usp_set_cmd_result. None of these procedures call each other, so their
        ' creation order does not matter.
        cmd = New SqlClient.SqlCommand(X, con)
        cmd.ExecuteNonQuery()

        ' Handles a pending RESET_FK request for a device. It returns -1 for an empty device id,
        ' and -2 with an empty @trans_id when no RESET_FK command is in WAIT. Otherwise it cancels
        ' the device's RUN commands the same way usp_receive_cmd does. It then marks every
        ' RESET_FK row for the device as RESULT, whatever its current status, so older RESULT or
        ' CANCELLED reset rows are touched too. @trans_id holds the id found by the earlier
        ' SELECT. Errors in the transaction roll back and also return -2.
        X = "CREATE PROCEDURE [dbo].[usp_check_reset_fk_cmd] " & vbCrLf &
            "	@dev_id varchar(24), " & vbCrLf &
            "	@trans_id varchar(16) output " & vbCrLf &
            "AS " & vbCrLf &
            "BEGIN " & vbCrLf &
            "	SET NOCOUNT ON; " & vbCrLf &
            "	select @trans_id='' " & vbCrLf &
            "   if @dev_id is null or len(@dev_id) = 0 " & vbCrLf &
            "		return -1 " & vbCrLf &
            "   SELECT @trans_id=trans_id FROM tbl_fkcmd_trans where device_id=@dev_id AND cmd_code='RESET_FK' AND status='WAIT' " & vbCrLf &
            "	if @@ROWCOUNT = 0 " & vbCrLf &
            "		return -2  " & vbCrLf &
            "	begin transaction " & vbCrLf &
            "	BEGIN TRY " & vbCrLf &
            "		declare @trans_id_tmp as varchar(16) " & vbCrLf &
            "		declare @csrTransId as cursor " & vbCrLf &
            "		set @csrTransId = Cursor For " & vbCrLf &
            "			 select trans_id " & vbCrLf &
            "			 from tbl_fkcmd_trans " & vbCrLf &
            "			 where device_id=@dev_id AND status='RUN' " & vbCrLf &
            "		Open @csrTransId " & vbCrLf &
            "		Fetch Next From @csrTransId	Into @trans_id_tmp " & vbCrLf &
            "		While(@@FETCH_STATUS = 0) " & vbCrLf &
            "		begin " & vbCrLf &
            "			DELETE FROM tbl_fkcmd_trans_cmd_param WHERE trans_id=@trans_id_tmp " & vbCrLf &
            "			DELETE FROM tbl_fkcmd_trans_cmd_result WHERE trans_id=@trans_id_tmp " & vbCrLf &
            "			Fetch Next From @csrTransId	Into @trans_id_tmp " & vbCrLf &
            "		end " & vbCrLf &
            "		close @csrTransId " & vbCrLf &
            "		UPDATE tbl_fkcmd_trans SET status='CANCELLED', update_time = GETDATE() WHERE device_id=@dev_id AND status='RUN' " & vbCrLf &
            "		UPDATE tbl_fkcmd_trans SET status='RESULT', update_time = GETDATE() WHERE device_id=@dev_id AND cmd_code='RESET_FK' " & vbCrLf &
            "	END TRY " & vbCrLf &
            "   BEGIN CATCH " & vbCrLf &
            "		rollback transaction " & vbCrLf &
            "		select @trans_id='' " & vbCrLf &
            "		return -2 " & vbCrLf &
            "    END CATCH " & vbCrLf &
            "	commit transaction " & vbCrLf &
            "	return 0 " & vbCrLf &
            "END"

        cmd = New SqlClient.SqlCommand(X, con)
        cmd.ExecuteNonQuery()

        ' The Finally closes the connection again. Calling Close on a SqlConnection that is
        ' already closed does not throw.
        con.Close()
        Finally
            con.Close()
        End Try
    End Sub
End Class
