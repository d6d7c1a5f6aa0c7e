' Stores enrolment data downloaded from two kinds of device in the shared fptable. It uses Access
' through OleDb on con1 when servername is "Access", and SQL Server through SqlClient on con
' otherwise. Both methods turn a numeric enrolment number into a twelve-digit key and show
' progress on a status label. Each looks for an existing row and then updates it or inserts a new
' one. Bio2+ data arrives as a card record plus "template;finger" strings, stored one row per
' finger, while EF45 data is fetched from a Client and stored as one row holding optional left and
' right eye blobs.
Imports System
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Management
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports Excel = Microsoft.Office.Interop.Excel
Imports AlraTo.UMXClient

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm




    ''' <summary>
    ''' Writes one Bio2+ user's card row and template rows. The adapters' Fill opens and closes a
    ''' closed connection on its own, but ExecuteNonQuery needs con or con1 already open, and this
    ''' method never opens them.
    ''' </summary>
    Private Sub SaveBio2FPData(Bio2 As Bio2EnrollData)

        Dim sql As String
        Dim dt1 As New DataSet
        Dim da As SqlDataAdapter
        Dim datRecs As OleDbDataAdapter
        Dim cmd As SqlCommand
        Dim cmd1 As OleDbCommand
        Dim enrollnum As String

        enrollnum = Bio2.EnrollNumber
        ' A numeric enrolment number is padded to twelve digits, so "4521" becomes "000000004521",
        ' and a non-numeric one is kept as entered. The conversion goes through Double, so the
        ' format rounds any fraction, for example 12.6 to "000000000013".
        If IsNumeric(enrollnum) Then enrollnum = Convert.ToDouble(enrollnum).ToString("000000000000")
        XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & enrollnum
        ' DoEvents lets the label repaint before the database work holds the UI thread.
        Application.DoEvents()

        ' Card, PIN and name are saved only when a card number is present; otherwise the method
        ' goes straight to the templates.
        If Bio2.Cardnumber <> "" Then
            ' Only a Bio2+ row for this machine and user that already holds a non-empty card
            ' counts as the card row. Template rows, which are inserted without a card, are never
            ' matched here.
            sql = "select EMachineNumber from fptable where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber " & _
            " and Cardnumber <> '' and DeviceType='Bio2+'"
            If servername = "Access" Then
                datRecs = New OleDbDataAdapter(sql, con1)
                datRecs.SelectCommand.Parameters.AddWithValue("@EMachineNumber", If(Bio2.EMachineNumber, ""))
                datRecs.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                datRecs.Fill(dt1)
            Else
                da = New SqlDataAdapter(sql, con)
                da.SelectCommand.Parameters.AddWithValue("@EMachineNumber", If(Bio2.EMachineNumber, ""))
                da.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                da.Fill(dt1)

            End If

            ' If a row was found, card, PIN and name are updated in place. If not, a new card row
            ' is inserted whose FingerNumber is BACKUP_CARD, written into the text rather than
            ' bound.
            If dt1.Tables(0).Rows.Count > 0 Then
                sql = "update fptable set Cardnumber =@Cardnumber, Password=@Password, UserName=@UserName" & _
" where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and DeviceType='Bio2+'"
            Else
                sql = "insert into fptable (CardNumber, Password, UserName, Emachinenumber, EnrollNumber, FingerNumber, Privilege, DeviceType) " & _
                "values (@Cardnumber,@Password,@UserName,@EMachineNumber,@EnrollNumber, '" & BACKUP_CARD & "', @Privilege,'Bio2+')"
            End If

            ' OleDb binds parameters by position, not name, so they are added in the order the
            ' placeholders appear in both statements. @Privilege comes last and is added only for
            ' the insert, the one statement that uses it.
            If servername = "Access" Then
                cmd1 = New OleDbCommand(sql, con1)
                cmd1.Parameters.AddWithValue("@Cardnumber", Bio2.Cardnumber)
                cmd1.Parameters.AddWithValue("@Password", If(Bio2.Password, ""))
                cmd1.Parameters.AddWithValue("@UserName", If(Bio2.UserName, ""))
                cmd1.Parameters.AddWithValue("@EMachineNumber", If(Bio2.EMachineNumber, ""))
                cmd1.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                If dt1.Tables(0).Rows.Count = 0 Then cmd1.Parameters.AddWithValue("@Privilege", "" & Bio2.Privilege)
                cmd1.ExecuteNonQuery()
            Else
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Cardnumber", Bio2.Cardnumber)
                cmd.Parameters.AddWithValue("@Password", If(Bio2.Password, ""))
                cmd.Parameters.AddWithValue("@UserName", If(Bio2.UserName, ""))
                cmd.Parameters.AddWithValue("@EMachineNumber", If(Bio2.EMachineNumber, ""))
                cmd.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                If dt1.Tables(0).Rows.Count = 0 Then cmd.Parameters.AddWithValue("@Privilege", "" & Bio2.Privilege)
                cmd.ExecuteNonQuery()
            End If

        End If
        If Bio2.Template.Length > 0 Then

            ' Each template is saved on its own, so a user ends up with one row per finger number.
            For c As Integer = 0 To Bio2.Template.Length - 1

                ' Each entry must hold a ';': part 0 is the template text and part 1 is its finger
                ' number.
                Dim sptemp() = Bio2.Template(c).Split(";")

                sql = "select EMachineNumber from fptable where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber " & _
" and FingerNumber = @FingerNumber and DeviceType='Bio2+'"
                ' A fresh DataSet for each finger keeps the row count below tied to this finger's
                ' lookup alone.
                dt1 = New DataSet

                If servername = "Access" Then
                    datRecs = New OleDbDataAdapter(sql, con1)
                    datRecs.SelectCommand.Parameters.AddWithValue("@EMachineNumber", If(Bio2.EMachineNumber, ""))
                    datRecs.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                    datRecs.SelectCommand.Parameters.AddWithValue("@FingerNumber", sptemp(1))
                    datRecs.Fill(dt1)
                Else
                    da = New SqlDataAdapter(sql, con)
                    da.SelectCommand.Parameters.AddWithValue("@EMachineNumber", If(Bio2.EMachineNumber, ""))
                    da.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                    da.SelectCommand.Parameters.AddWithValue("@FingerNumber", sptemp(1))
                    da.Fill(dt1)
                End If

                ' An existing finger row only has its template replaced, while a new row also gets
                ' the user's name and privilege. For example, entries "A;0" and "B;6" for a new
                ' user produce two inserted rows, for fingers 0 and 6.
                If dt1.Tables(0).Rows.Count > 0 Then
                    sql = "update fptable set Template=@Template where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber " & _
                    " and FingerNumber = @FingerNumber and DeviceType='Bio2+'"
                Else
                    sql = "insert into fptable (Template, Emachinenumber, EnrollNumber, FingerNumber, UserName, Privilege, DeviceType) values " & _
                    "(@Template,@EMachineNumber,@EnrollNumber, @FingerNumber, @UserName, @Privilege,'Bio2+')"
                End If

                ' Placeholder order is Template, machine, enrolment and finger, then UserName and
                ' Privilege for the insert only. That is why those last two are added
                ' conditionally and at the end.
                If servername = "Access" Then
                    cmd1 = New OleDbCommand(sql, con1)
                    cmd1.Parameters.AddWithValue("@Template", sptemp(0))
                    cmd1.Parameters.AddWithValue("@EMachineNumber", If(Bio2.EMachineNumber, ""))
                    cmd1.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                    cmd1.Parameters.AddWithValue("@FingerNumber", sptemp(1))
                    If dt1.Tables(0).Rows.Count = 0 Then cmd1.Parameters.AddWithValue("@UserName", If(Bio2.UserName, ""))
                    If dt1.Tables(0).Rows.Count = 0 Then cmd1.Parameters.AddWithValue("@Privilege", "" & Bio2.Privilege)
                    cmd1.ExecuteNonQuery()
                Else
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Template", sptemp(0))
                    cmd.Parameters.AddWithValue("@EMachineNumber", If(Bio2.EMachineNumber, ""))
                    cmd.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                    cmd.Parameters.AddWithValue("@FingerNumber", sptemp(1))
                    If dt1.Tables(0).Rows.Count = 0 Then cmd.Parameters.AddWithValue("@UserName", If(Bio2.UserName, ""))
                    If dt1.Tables(0).Rows.Count = 0 Then cmd.Parameters.AddWithValue("@Privilege", "" & Bio2.Privilege)
                    cmd.ExecuteNonQuery()
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Saves one EF45 user's card, PIN and any eye templates, and returns the subject's LastName
    ''' through UserName. Any error ends this call and is passed on to the caller.
    ''' </summary>
    Private Sub SaveEF45Template(userinfo As Entities.UserInfo, Emachinenumber As Integer, _client As Client, ByRef UserName As String)
        Try
            Dim enrollnum As String
            ' An all-digit UUID goes through Int64 and is padded to twelve digits, so "77" becomes
            ' "000000000077", and other UUIDs are stored unchanged. A numeric UUID beyond Int64's
            ' range throws, which ends the call.
            If IsNumeric(userinfo.UUID) Then
                enrollnum = Convert.ToInt64(userinfo.UUID).ToString("000000000000")
            Else
                enrollnum = userinfo.UUID
            End If
            XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & enrollnum
            Application.DoEvents()

            ' The machine number is an Integer concatenated into the text, and only the enrolment
            ' number is a parameter. Whether any row matches decides between update and insert
            ' below.
            Dim sSql As String = "select * from fptable where Enrollnumber=@EnrollNumber and DeviceType ='EF45' and EMachineNumber=" & Emachinenumber & ""
            Dim dt As New DataSet
            If servername = "Access" Then
                Dim adapA As New OleDbDataAdapter(sSql, con1)
                adapA.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                adapA.Fill(dt)
            Else
                Dim adap As New SqlDataAdapter(sSql, con)
                adap.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                adap.Fill(dt)
            End If
            ' The subject is looked up with the raw UUID, not the padded key. Its LastName becomes
            ' both the stored UserName and the ByRef result.
            Dim usr As Entities.Subject = _client.GetSubject(userinfo.UUID)
            UserName = usr.LastName

            Dim FingerNumber As Integer
            ' FingerNumber 99 is used when at least one eye template exists. A user with neither
            ' eye is stored with BACKUP_CARD.
            If usr.EnrolTemplate.LeftEyeTemplate IsNot Nothing Or usr.EnrolTemplate.RightEyeTemplate IsNot Nothing Then
                FingerNumber = 99
            Else
                FingerNumber = BACKUP_CARD
            End If
            If dt.Tables(0).Rows.Count = 0 Then

                ' Privilege and FingerNumber are numbers written straight into the text, so
                ' neither provider needs parameters for them.
                sSql = "insert into fptable([EnrollNumber],[LeftEye],[RightEye],[EMachineNumber],[UserName], [DeviceType],[Cardnumber],[Password],[Privilege],[FingerNumber]) values (@EnrollNumber,@LeftEye,@RightEye," & Emachinenumber & ",@UserName, " & "'EF45',@Cardnumber,@Password, " & userinfo.Admin & ", " & FingerNumber & ")"
            Else
                sSql = "Update fptable set [LeftEye]=@LeftEye,[RightEye]=@RightEye,UserName=@UserName, DeviceType='EF45',Cardnumber=@Cardnumber,Password=@Password,Privilege=" & userinfo.Admin & ", FingerNumber=" & FingerNumber & " where EnrollNumber=@EnrollNumber and EMachineNumber=" & Emachinenumber & ""
            End If
            ' A missing eye template is removed from the statement rather than bound as null. The
            ' longest pattern goes first: in an update "[LeftEye]=@LeftEye," must be removed
            ' whole, because removing "@LeftEye," alone would leave "[LeftEye]=" behind. In an
            ' insert, the later two replacements remove the value placeholder and the column name.
            If usr.EnrolTemplate.LeftEyeTemplate Is Nothing Then sSql = sSql.Replace("[LeftEye]=@LeftEye,", "").Replace("@LeftEye,", "").Replace("[LeftEye],", "")
            If usr.EnrolTemplate.RightEyeTemplate Is Nothing Then sSql = sSql.Replace("[RightEye]=@RightEye,", "").Replace("@RightEye,", "").Replace("[RightEye],", "")

            If servername = "Access" Then
                ' Unlike the Bio2+ path, this method opens the connection itself if needed and
                ' closes it after the write.
                If con1.State <> ConnectionState.Open Then con1.Open()
                cmd1 = New OleDbCommand(sSql, con1)
                ' With positional binding, the insert's first placeholder is @EnrollNumber but the
                ' update's is its last. So @EnrollNumber is added first for an insert and last for
                ' an update, with eyes, name, card and PIN in between in the order both statements
                ' share.
                If dt.Tables(0).Rows.Count = 0 Then cmd1.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                ' Eye blobs are bound as VarBinary, sized to their byte length.
                If usr.EnrolTemplate.LeftEyeTemplate IsNot Nothing Then cmd1.Parameters.Add("@LeftEye", OleDbType.VarBinary, usr.EnrolTemplate.LeftEyeTemplate.Length).Value = usr.EnrolTemplate.LeftEyeTemplate
                If usr.EnrolTemplate.RightEyeTemplate IsNot Nothing Then cmd1.Parameters.Add("@RightEye", OleDbType.VarBinary, usr.EnrolTemplate.RightEyeTemplate.Length).Value = usr.EnrolTemplate.RightEyeTemplate
                cmd1.Parameters.AddWithValue("@UserName", If(usr.LastName, ""))
                cmd1.Parameters.AddWithValue("@Cardnumber", If(userinfo.Card, ""))
                cmd1.Parameters.AddWithValue("@Password", If(userinfo.Pin, ""))
                If dt.Tables(0).Rows.Count > 0 Then cmd1.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                Dim i As Integer = cmd1.ExecuteNonQuery()
                ' State 0 is ConnectionState.Closed.
                If con1.State <> 0 Then con1.Close()
            Else
                If con.State <> ConnectionState.Open Then con.Open()
                cmd = New SqlCommand(sSql, con)
                ' The command may run for 1800 seconds, thirty minutes, before it times out.
                cmd.CommandTimeout = 1800
                ' SqlClient matches parameters by name, so one set serves both insert and update,
                ' whatever their order. It includes names such as @FingerNumber and @DeviceType
                ' that the text does not reference.
                cmd.Parameters.AddWithValue("@EnrollNumber", If(enrollnum, ""))
                If usr.EnrolTemplate.LeftEyeTemplate IsNot Nothing Then cmd.Parameters.AddWithValue("@LeftEye", usr.EnrolTemplate.LeftEyeTemplate)
                If usr.EnrolTemplate.RightEyeTemplate IsNot Nothing Then cmd.Parameters.AddWithValue("@RightEye", usr.EnrolTemplate.RightEyeTemplate)
                ' This repeats the same choice between 99 and BACKUP_CARD made for FingerNumber
                ' above.
                If usr.EnrolTemplate.LeftEyeTemplate IsNot Nothing Or usr.EnrolTemplate.RightEyeTemplate IsNot Nothing Then
                    cmd.Parameters.AddWithValue("@FingerNumber", 99)
                Else
                    cmd.Parameters.AddWithValue("@FingerNumber", BACKUP_CARD)
                End If
                cmd.Parameters.AddWithValue("@EMachineNumber", Emachinenumber)
                cmd.Parameters.AddWithValue("@UserName", If(usr.LastName, ""))
                cmd.Parameters.AddWithValue("@DeviceType", "EF45")
                cmd.Parameters.AddWithValue("@Cardnumber", If(userinfo.Card, ""))
                cmd.Parameters.AddWithValue("@Password", If(userinfo.Pin, ""))
                cmd.Parameters.AddWithValue("@Privilege", userinfo.Admin)
                cmd.CommandType = CommandType.Text
                Dim i As Integer = cmd.ExecuteNonQuery()
                If con.State <> 0 Then con.Close()
            End If

        Catch ex As Exception
            ' Throw without an argument passes the exception on with its original stack trace.
            Throw
        End Try
    End Sub
End Class
