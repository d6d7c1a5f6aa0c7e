' Resets the stored start dates for the third-party punch sources ticked on the form to the day
' picked in DateEditOnline. One click handler builds a single UPDATE and a matching INSERT for
' MIN_MAX_DATE from the ticked boxes, then runs them through OleDb when servername is "Access", or
' through SqlClient otherwise. If the iDMS box is ticked, it next opens the database named in
' TextEditiDMSDB and flags attendance rows from that day on. It logs and reports success only when
' every step got through without an exception.
Imports System.Data.SqlClient

Partial Public Class XtraTimeOfficePolicyNew
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try

            ' Three strings grow side by side: SET pairs for the update, a column list for the
            ' insert, and its values list, so each ticked box adds one entry to each.
            Dim sql As String = "Update MIN_MAX_DATE set "
            Dim sql1 As String = "Insert into MIN_MAX_DATE ("
            Dim sql2 As String = " values ("

            ' Each date is formatted with a literal midnight time, so any time of day in the
            ' picker is dropped.
            If CheckEditTWCloud.Checked = True Then
                sql = sql & "PUNCH_DATE_TWCloud = '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' ,"
                sql1 = sql1 & " PUNCH_DATE_TWCloud"
                sql2 = sql2 & " '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "'"

            End If
            If CheckEditIDMS.Checked = True Then
                sql = sql & "PUNCH_DATE_iDMS = '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' ,"
                sql1 = sql1 & ", PUNCH_DATE_iDMS"
                sql2 = sql2 & ", '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "'"
            End If


            If CheckEditWDMS.Checked = True Then
                sql = sql & "PUNCH_DATE_WDMS = '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' ,"
                sql1 = sql1 & ", PUNCH_DATE_WDMS"
                sql2 = sql2 & ", '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "'"
            End If

            If CheckEditAccess.Checked = True Then
                sql = sql & "PUNCH_DATE_ZKAccess = '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' ,"
                sql1 = sql1 & ", PUNCH_DATE_ZKAccess"
                sql2 = sql2 & ", '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "'"
            End If

            If CheckEditBioSecurity.Checked = True Then
                sql = sql & "PUNCH_DATE_BioSecurity = '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' ,"
                sql1 = sql1 & ", PUNCH_DATE_BioSecurity"
                sql2 = sql2 & ", '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "'"
            End If

            If CheckEditTWAccess.Checked = True Then
                sql = sql & "PUNCH_DATE_TWAccess = '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "' ,"
                sql1 = sql1 & ", PUNCH_DATE_TWAccess"
                sql2 = sql2 & ", '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "'"
            End If

            ' Each SET pair ends in " ,", so only the last trailing comma needs removing.
            sql = sql.TrimEnd(",")
            ' Entries after the first start with ", ". With TWCloud unticked and iDMS ticked, the
            ' list reads "(, PUNCH_DATE_iDMS", and this replace turns it into "( PUNCH_DATE_iDMS";
            ' the values list gets the same repair.
            sql1 = sql1.Replace("(,", "(") & ")"
            sql2 = sql2.Replace("(,", "(") & ")"

            Dim sqlinst As String = sql1 & sql2
            ' The UPDATE has no WHERE, so it sets every row; the INSERT runs only when the table
            ' had no rows. Access takes one statement at a time, so there the two are sent apart.
            Dim sqlexec As String = sql & " IF @@ROWCOUNT=0 " & sqlinst

            ' With no box ticked, sql still holds only its starting text, because TrimEnd finds no
            ' comma to remove, so nothing is run.
            If sql = "Update MIN_MAX_DATE set " Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select Events to reset</size>", "<size=9>Error</size>")
                Exit Sub
            End If

            Dim mycom As New SqlClient.SqlCommand
            Dim mycom1 As New OleDb.OleDbCommand
            If servername = "Access" Then
                If con1.State <> ConnectionState.Open Then
                    con1.Open()
                End If
                mycom1 = New OleDb.OleDbCommand(sql, con1)
                ' ExecuteNonQuery returns the number of rows changed, so 0 means MIN_MAX_DATE is
                ' empty and a row must be inserted.
                If mycom1.ExecuteNonQuery() = 0 Then
                    mycom1 = New OleDb.OleDbCommand(sqlinst, con1)
                    mycom1.ExecuteNonQuery()
                End If
                If con1.State <> ConnectionState.Closed Then
                    con1.Close()
                End If
            Else
                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If
                ' On SQL Server, @@ROWCOUNT reads the count from the UPDATE in the same batch, so
                ' one call covers both cases.
                mycom = New SqlClient.SqlCommand(sqlexec, con)
                mycom.ExecuteNonQuery()
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
            End If

        Catch ex As Exception
            ' Exit Sub here keeps the iDMS step, the log entry and the success message from
            ' running after a failure.
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try


        ' Runs only after the MIN_MAX_DATE reset above succeeded.
        If CheckEditIDMS.Checked = True Then
            Dim conn As SqlClient.SqlConnection = Nothing
            Try
                ' Replace swaps every occurrence of the DB text in the connection string for the
                ' typed database name.
                Dim str As String = ConnectionString.Replace(DB, TextEditiDMSDB.Text.Trim)
                conn = New SqlClient.SqlConnection(str)
                ' Every attendance row on or after the chosen midnight gets dralaViaCheck set to
                ' 'N'.
                Dim sqlexec As String = "update UserAttendance set dralaViaCheck ='N' where AttDateTime >= '" & DateEditOnline.DateTime.ToString("yyyy-MM-dd 00:00:00") & "'"
                If conn.State <> ConnectionState.Open Then
                    conn.Open()
                End If
                Dim mycom As New SqlClient.SqlCommand
                mycom = New SqlClient.SqlCommand(sqlexec, conn)
                mycom.ExecuteNonQuery()
                If conn.State <> ConnectionState.Closed Then
                    conn.Close()
                End If
            Catch ex As Exception
                ' When this step fails, the MIN_MAX_DATE change has already been applied, yet no
                ' log entry is written.
                If conn IsNot Nothing Then
                    conn.Dispose()
                End If
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Error</size>")
                Exit Sub
            End Try
        End If

        ' The log text uses day/month/year, while the SQL statements use year-month-day.
        LogPost("Reset 3rd Party Events to " & DateEditOnline.DateTime.ToString("dd/MM/yyyy"))
        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Reset Success</size>", "<size=9>dralaVia</size>")

    End Sub

End Class
