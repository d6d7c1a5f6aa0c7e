Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports Oracle.ManagedDataAccess.Client
Imports MySql.Data.MySqlClient

Partial Public Class XtraParallelSetting
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Query As String = ""
        Dim QueryValues() As Object = Nothing
        If ToggleParallel.IsOn = True Then
            Dim IsPa As String = "Y"
            DBName = TextDBName.Text.Trim
            DBType = ComboDBType.EditValue
            AuthMode = ComboAuthMode.EditValue
            ServerName = TextServerName.Text.Trim
            UserName = TextUser.Text.Trim
            Pwd = TextPwd.Text.Trim
            TblName = TextTblName.Text.Trim
            PreCardNo = TextPresentCardNo.Text.Trim
            PreIsPrifix = CheckPrefixPreCard.EditValue
            PreLength = TextPriFixLenghtPre.Text.Trim
            PreText = TextPriTextPre.Text.Trim
            Paycode = TextPayCode.Text.Trim
            PayIsPrefix = CheckPrefixPrePaycode.EditValue
            PayLength = TextPriFixLenghtPay.Text.Trim
            PayText = TextPriTextPay.Text.Trim
            PunchDate = TextPunchDate.Text.Trim
            PunchDateFormat = TextDateFormat.Text.Trim
            PunchTime = TextPunchTime.Text.Trim
            PunchTimeFormat = TextTimeFormat.Text.Trim
            PunchDateTime = TextPunchDateTime.Text.Trim
            PunchDateTimeFormat = TextDateTimeFormat.Text.Trim
            DeviceId = TextDeviceId.Text.Trim
            PunchDirection = TextPunchDirection.Text.Trim
            InValue = TextInValue.Text.Trim
            OutVaue = TextOutValue.Text.Trim
            IsManual = TextManual.Text.Trim
            YesValue = TextMYesValue.Text.Trim
            NoValue = TextMNoValue.Text.Trim
            Rfield1 = TextRes1.Text.Trim
            Rfield1Value = TextDafVal1.Text.Trim
            Rfield2 = TextRes2.Text.Trim
            Rfield2Value = TextDafVal2.Text.Trim
            Rfield3 = TextRes3.Text.Trim
            Rfield3Value = TextDafVal3.Text.Trim
            EmpName = TextName.Text.Trim
            Tempereture = TextTempR.Text.Trim
            If CheckF.Checked = True Then
                TemperetureUnit = "F"
            ElseIf CheckC.Checked = True Then
                TemperetureUnit = "C"
            End If

            If TblName = "" Then
                Cursor = Cursors.Default
                XtraMessageBox.Show(ulf, "<size=10>Table Name cannot be Empty</size>", "<size=9>Error</size>")
                TextTblName.Select()
                Exit Sub
            Else
                If ComboDBType.SelectedIndex = 0 And ComboAuthMode.SelectedIndex = 0 Then
                    UserName = ""
                    Pwd = ""
                Else
                    If UserName = "" Or Pwd = "" Then
                        Cursor = Cursors.Default
                        XtraMessageBox.Show(ulf, "<size=10>User Name or Password cannot be Empty</size>", "<size=9>Error</size>")
                        TextUser.Select()
                        Exit Sub
                    End If
                End If
                If PreCardNo = "" Then
                    PreIsPrifix = "N"
                    PreLength = ""
                    PreText = ""
                End If
                If Paycode = "" Then
                    PayIsPrefix = "N"
                    PayLength = ""
                    PayText = ""
                End If
                If PreIsPrifix = "N" Then
                    PreLength = ""
                    PreText = ""
                End If
                If PayIsPrefix = "N" Then
                    PayLength = ""
                    PayText = ""
                End If
                Dim ConDateT As String = ""
                If PunchDate = "" Then
                    PunchDateFormat = ""
                Else
                    Try
                        ConDateT = Format(DateTime.Now, PunchDateFormat)
                        Dim y As Date = DateTime.ParseExact(ConDateT, PunchDateFormat, Globalization.CultureInfo.CurrentCulture)
                    Catch ex As Exception
                        Cursor = Cursors.Default
                        XtraMessageBox.Show(ulf, "<size=10>Invalid Date Format</size>", "<size=9>Error</size>")
                        TextDateFormat.Select()
                        Exit Sub
                    End Try
                End If
                If PunchTime = "" Then
                    PunchTimeFormat = ""
                Else
                    Try
                        ConDateT = Format(DateTime.Now, PunchTimeFormat.Replace(".", ":"))
                        Dim y As Date = DateTime.ParseExact(ConDateT, PunchTimeFormat.Replace(".", ":"), Globalization.CultureInfo.CurrentCulture)
                    Catch ex As Exception
                        Cursor = Cursors.Default
                        XtraMessageBox.Show(ulf, "<size=10>Invalid Time Format</size>", "<size=9>Error</size>")
                        TextTimeFormat.Select()
                        Exit Sub
                    End Try
                End If

                If PunchDateTime = "" Then
                    PunchDateTimeFormat = ""
                Else
                    Try
                        ConDateT = Format(DateTime.Now, PunchDateTimeFormat.Replace(".", ":"))
                        Dim y As Date = DateTime.ParseExact(ConDateT, PunchDateTimeFormat.Replace(".", ":"), Globalization.CultureInfo.CurrentCulture)
                    Catch ex As Exception
                        Cursor = Cursors.Default
                        XtraMessageBox.Show(ulf, "<size=10>Invalid Date Time Format</size>", "<size=9>Error</size>")
                        TextDateTimeFormat.Select()
                        Exit Sub
                    End Try
                End If
                If PunchDirection = "" Then
                    InValue = ""
                    OutVaue = ""
                End If
                If IsManual = "" Then
                    YesValue = ""
                    NoValue = ""
                End If
                If Rfield1 = "" Then
                    Rfield1Value = ""
                End If
                If Rfield2 = "" Then
                    Rfield2Value = ""
                End If
                If Rfield3 = "" Then
                    Rfield3Value = ""
                End If
                Dim IsDB As Boolean
                Dim IsTable As Boolean
                If checkConnection(ConnectionString, IsDB, IsTable) = False Then
                    If XtraMessageBox.Show(ulf, "<size=10>Failed to Connect " & vbNewLine & "Are you still want to save the setting?</size>", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
                If IsDB = False Or IsTable = False Then
                    If XtraMessageBox.Show(ulf, "<size=10>Cannot find Database" & vbNewLine & "Do you want to create Database?</size>", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        createDBTable(IsDB)
                    End If
                End If
                Dim Insert As String = ""
                createInsertQuery(Insert)
                Query = "update ParallelDB set [IsParallel] = @p0,[DBName] = @p1,[DBType] = @p2,[AuthMode] = @p3,[ServerName] = @p4,[UserName] = @p5,[Pwd] = @p6,[TblName] = @p7,[PreCardNo] = @p8,[PreIsPrifix] = @p9,[PreLength] = @p10,[PreText] = @p11,[Paycode] = @p12,[PayIsPrefix] = @p13,[PayLength] = @p14,[PayText] = @p15,[PunchDate] = @p16,[PunchDateFormat] = @p17,[PunchTime] = @p18,[PunchTimeFormat] = @p19,[PunchDateTime] = @p20,[PunchDateTimeFormat] = @p21,[DeviceId] = @p22,[PunchDirection] = @p23,[InValue] = @p24,[OutVaue] = @p25,[IsManual] = @p26,[YesValue] = @p27,[NoValue] = @p28,[Rfield1] = @p29,[Rfield1Value] = @p30,[Rfield2] = @p31,[Rfield2Value] = @p32,[Rfield3] = @p33,[Rfield3Value] = @p34,[EmpName] = @p35,[ConnectionString] = @p36,[Query] = @p37,[Tempereture] = @p38,[TemperetureUnit] = @p39"
                QueryValues = New Object() {IsPa, DBName, DBType, AuthMode, ServerName, UserName, Pwd, TblName, PreCardNo, PreIsPrifix, PreLength, PreText, Paycode, PayIsPrefix, PayLength, PayText, PunchDate, PunchDateFormat, PunchTime, PunchTimeFormat, PunchDateTime, PunchDateTimeFormat, DeviceId, PunchDirection, InValue, OutVaue, IsManual, YesValue, NoValue, Rfield1, Rfield1Value, Rfield2, Rfield2Value, Rfield3, Rfield3Value, EmpName, ConnectionString, Insert.Replace("''", "'"), Tempereture, TemperetureUnit}
            End If
        Else
            Dim IsPa As String = "N"
            Query = "update ParallelDB set IsParallel ='N'"
        End If
        Dim cmd As New SqlClient.SqlCommand
        Dim cmdAccess As New OleDbCommand
        If Common.servername = "Access" Then
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            cmdAccess = New OleDbCommand(Query, con1)
            AddQueryParameters(cmdAccess, QueryValues)
            cmdAccess.ExecuteNonQuery()
            If con1.State <> ConnectionState.Closed Then
                con1.Close()
            End If
        Else
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            cmd = New SqlClient.SqlCommand(Query, con)
            AddQueryParameters(cmd, QueryValues)
            cmd.ExecuteNonQuery()
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
        End If
        LoadParallelDB()
        LogPost("Parallel Data Setting Save")
        Cursor = Cursors.Default
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>dralaVia</size>")
    End Sub
    Private Sub AddQueryParameters(ByVal command As System.Data.Common.DbCommand, ByVal values() As Object)
        If values Is Nothing Then Exit Sub
        For i As Integer = 0 To values.Length - 1
            Dim param As System.Data.Common.DbParameter = command.CreateParameter()
            param.ParameterName = "@p" & i
            param.Value = If(values(i), "")
            command.Parameters.Add(param)
        Next
    End Sub
    Private Sub btnTest_Click(sender As System.Object, e As System.EventArgs) Handles btnTest.Click
        DBType = ComboDBType.EditValue
        AuthMode = ComboAuthMode.EditValue
        Dim IsDB As Boolean
        Dim IsTable As Boolean
        Dim ConnStr As String = ""
        If checkConnection(ConnStr, IsDB, IsTable) Then
            XtraMessageBox.Show(ulf, "<size=10>Connection Successful</size>", "<size=9>dralaVia</size>")
        Else
            XtraMessageBox.Show(ulf, "<size=10>Failed to Connect</size>", "<size=9>dralaVia</size>")
        End If
    End Sub
    Private Function checkConnection(ByRef connString As String, ByRef IsDB As Boolean, ByRef IsTable As Boolean) As Boolean
        If DBType = "MY SQL" Then
            connString = "server=" & TextServerName.Text.Trim & ";port=3306; uid=" & TextUser.Text.Trim & "; pwd=" & TextPwd.Text.Trim & ";database=" & TextDBName.Text.Trim & ";CharSet=utf8"
            Dim conMD As New MySql.Data.MySqlClient.MySqlConnection(connString)
            Try
                If conMD.State <> ConnectionState.Open Then
                    conMD.Open()
                    conMD.Close()
                End If
                IsDB = True
                IsTable = True
                Return True
            Catch ex As Exception
                If ex.Message.EndsWith("Unknown database '" & DBName & "'") Then
                    IsDB = False
                    IsTable = False
                Else
                    IsDB = True
                    IsTable = True
                End If
                Return False
            End Try
        ElseIf DBType = "SQL Server" Then
            If AuthMode = "Windows" Then
                connString = "Data Source=" & TextServerName.Text.Trim & ";Initial Catalog=" & TextDBName.Text.Trim & ";Integrated Security=True;MultipleActiveResultSets=true;"
            Else
                connString = "Data Source=" & TextServerName.Text.Trim & ";Initial Catalog=" & TextDBName.Text.Trim & ";User Id=" & TextUser.Text.Trim & ";Password=" & TextPwd.Text.Trim & ";MultipleActiveResultSets=true;"
            End If
            Dim conn As New SqlClient.SqlConnection(connString)
            Try
                conn.Open()
                conn.Close()
                IsDB = True
                If IsDB = True Then
                    Try
                        Dim SQL = "select top 1 * from " & TextTblName.Text.Trim
                        Dim adapt As New SqlClient.SqlDataAdapter(SQL, conn)
                        Dim ds As New DataSet
                        adapt.Fill(ds)
                        IsTable = True
                    Catch ex As Exception
                        If ex.Message.ToString = "Invalid object name '" & TextTblName.Text.Trim & "'." Then
                            IsTable = False
                            Return False
                        Else
                            IsTable = True
                            Return False
                        End If
                    End Try
                End If
                Return True
            Catch ex As Exception
                If ex.Message.Contains("Cannot open database """ & DBName & """ requested by the login. The login failed.") Then
                    IsDB = False
                    IsTable = False
                Else
                    IsDB = True
                    IsTable = False
                End If
                Return False
            End Try
        ElseIf DBType = "Oracle" Then
            connString = "Data Source=(DESCRIPTION=(ADDRESS=(PROTOCOL=TCP)(HOST=" & TextServerName.Text.Trim & ")(PORT=1522))(CONNECT_DATA=(SERVICE_NAME=" & TextDBName.Text.Trim & ")));user id=" & TextUser.Text & ";password=" & TextPwd.Text & ";"
            connString = "Data Source=(DESCRIPTION=(ADDRESS=(PROTOCOL=TCP)(HOST=" & TextServerName.Text.Trim & ")(PORT=1521))(CONNECT_DATA=(SERVICE_NAME=" & TextDBName.Text.Trim & ")));user id=" & TextUser.Text & ";password=" & TextPwd.Text & ";"
            IsDB = True
            IsTable = False
            Try
                Dim con As New OracleConnection(connString)
                con.Open()
                con.Close()
                IsDB = True
                Return True
            Catch ex As Exception
                Dim fs As New FileStream("parallel.txt", FileMode.OpenOrCreate, FileAccess.Write)
                Dim sw As New StreamWriter(fs)
                sw.BaseStream.Seek(0, SeekOrigin.End)
                sw.WriteLine(vbNewLine & ex.Message & ", " & connString.Replace(";password=" & TextPwd.Text & ";", ";password=*****;"))
                sw.Flush()
                sw.Close()
                Return False
            End Try
        Else
            Return False
        End If
    End Function
    Private Function createDBTable(ByVal IsDB As Boolean) As Boolean
        Dim Query As String = "CREATE table " & TblName & " ("
        Dim coloumn As String = ""
        If PreCardNo <> "" Then
            coloumn += " " & PreCardNo & " varchar(max)"
        End If
        If Paycode <> "" Then
            coloumn += ", " & Paycode & " varchar(max)"
        End If
        If PunchDate <> "" Then
            coloumn += ",  " & PunchDate & " varchar(max)"
        End If
        If PunchTime <> "" Then
            coloumn += ", " & PunchTime & " varchar(max)"
        End If
        If PunchDateTime <> "" Then
            coloumn += ", " & PunchDateTime & " varchar(max)"
        End If
        If DeviceId <> "" Then
            coloumn += ",  " & DeviceId & " varchar(max)"
        End If
        If PunchDirection <> "" Then
            coloumn += ",  " & PunchDirection & " varchar(max)"
        End If
        If IsManual <> "" Then
            coloumn += ", " & IsManual & " varchar(max)"
        End If
        If Rfield1 <> "" Then
            coloumn += ", " & Rfield1 & " varchar(max)"
        End If
        If Rfield2 <> "" Then
            coloumn += ",  " & Rfield2 & " varchar(max)"
        End If
        If Rfield3 <> "" Then
            coloumn += ",  " & Rfield3 & " varchar(max)"
        End If
        If EmpName <> "" Then
            coloumn += ",  " & EmpName & " varchar(max)"
        End If
        If Tempereture <> "" Then
            coloumn += ",  " & Tempereture & " varchar(max)"
        End If
        Query += coloumn.TrimStart(",") & ")"
        If DBType = "MY SQL" Then
            Dim CreaDB As String = "CREATE DATABASE `" & DBName & "`;"
            Dim Connstring As String = "server=" & ServerName & ";user id=" & UserName & ";password=" & Pwd & ";database="
            Dim conn As New MySqlConnection(Connstring)
            Dim comd As New MySqlCommand
            Try
                conn.Open()
                comd = New MySqlCommand(CreaDB, conn)
                comd.ExecuteNonQuery()
                conn.Close()
                Query = Query.Replace("varchar(max)", "varchar(255)")
                conn = New MySqlConnection(ConnectionString)
                conn.Open()
                comd = New MySqlCommand(Query, conn)
                comd.ExecuteNonQuery()
                conn.Close()
                Return True
            Catch ex As Exception
                If conn.State <> ConnectionState.Closed Then
                    conn.Close()
                End If
                Return False
            End Try
        ElseIf DBType = "SQL Server" Then
            Dim Connstring As String
            If AuthMode = "Windows" Then
                Connstring = "Data Source=" & ServerName & ";Initial Catalog=master;Integrated Security=True;"
            Else
                Connstring = "Data Source='" & ServerName & "';Initial Catalog=master;User Id=" & UserName & ";Password=" & Pwd & ";"
            End If
            Dim Conn As New SqlClient.SqlConnection(Connstring)
            Dim cmd As New SqlClient.SqlCommand
            Dim CreaDB As String = "CREATE DATABASE " & DBName
            Try
                If IsDB = False Then
                    Conn.Open()
                    cmd = New SqlClient.SqlCommand(CreaDB, Conn)
                    cmd.ExecuteNonQuery()
                    Conn.Close()
                End If
                Conn = New SqlClient.SqlConnection(ConnectionString)
                If Query <> "CREATE table " & TblName & " ()" Then
                    Conn.Open()
                    cmd = New SqlClient.SqlCommand(Query, Conn)
                    cmd.ExecuteNonQuery()
                    Conn.Close()
                End If
            Catch ex As Exception
                If Conn.State <> ConnectionState.Closed Then
                    Conn.Close()
                End If
                Return False
            End Try
        ElseIf DBType = "Oracle" Then
        End If
        Return False
    End Function
    Private Function createInsertQuery(ByRef insert As String)
        Dim Query As String = "Insert into " & TblName & " ("
        Dim Values As String = " values ("
        If PreCardNo <> "" Then
            Query += " " & PreCardNo
            Values += "'PreCardNoVal'"
        End If
        If Paycode <> "" Then
            Query += ", " & Paycode
            Values += ",'PaycodeVal'"
        End If
        If PunchDate <> "" Then
            Query += ",  " & PunchDate
            Values += ",'PunchDateVal'"
        End If
        If PunchTime <> "" Then
            Query += ", " & PunchTime
            Values += ",'PunchTimeVal'"
        End If
        If PunchDateTime <> "" Then
            Query += ", " & PunchDateTime
            Values += ",'PunchDateTimeVal'"
        End If
        If DeviceId <> "" Then
            Query += ",  " & DeviceId
            Values += ",'DeviceIdVal'"
        End If
        If PunchDirection <> "" Then
            Query += ",  " & PunchDirection
            Values += ",'PunchDirectionVal'"
        End If
        If IsManual <> "" Then
            Query += ", " & IsManual
            Values += ",'IsManualVal'"
        End If
        If Rfield1 <> "" Then
            Query += ", " & Rfield1
            Values += ",'Rfield1Val'"
        End If
        If Rfield2 <> "" Then
            Query += ",  " & Rfield2
            Values += ",'Rfield2Val'"
        End If
        If Rfield3 <> "" Then
            Query += ",  " & Rfield3
            Values += ",'Rfield3Val'"
        End If
        If EmpName <> "" Then
            Query += ", " & EmpName
            Values += ",'EmpNameVal'"
        End If
        If Tempereture <> "" Then
            Query += ", " & Tempereture
            Values += ",'TemperetureVal'"
        End If
        Query += ")"
        Query = Query.Replace("(,", "(")
        Values += ")"
        Values = Values.Replace("(,", "(")
        insert = Query + Values.Replace("'", "''")
    End Function
End Class
