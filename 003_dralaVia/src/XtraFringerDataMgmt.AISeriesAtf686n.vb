' Downloads user enrollment records from two kinds of attendance device and writes them into the
' fptable table. The servername setting picks the store: "Access" means OleDb through con1/cmd1,
' and any other value means SQL Server through con/cmd. SavePersonInfo_AI takes AI Series user
' lists that were already fetched and upserts card, password, face, palm and per-finger rows.
' cmdGetAllEnrollData_ATF686n_ONE reads users straight from an ATF686n device through
' mdlFunction_Atf686n, rewrites their card and password rows, and passes each template to
' saveEnrollDataToDB_Atf686n. Both routines bind their values through AddFpParameters, refresh the
' XtraMasterTest labels with Application.DoEvents, and collect "id;name" strings for employee
' creation.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management
Imports AlraTo.UMXClient
Imports System.IO
Imports Newtonsoft.Json
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Walks every page in PersonInfoList and every user in each page, then writes that user's rows
    ''' for this machine with DeviceType 'AI Series'. One connection is opened before the loops and
    ''' closed in the Finally block. paycodelist is passed ByRef and gains one "id;name" entry per
    ''' user. usercount is used only as the total shown on the progress label.
    ''' </summary>
    Sub SavePersonInfo_AI(PersonInfoList As List(Of _ResultInfo(Of PersonInfo(Of GetUsers))), Emachinenumber As String, ByRef paycodelist As List(Of String), usercount As Integer)
        ' An empty list skips everything, so no connection is opened or closed.
        If PersonInfoList.Count > 0 Then
            ' Every database step repeats this test on servername, so any change to a query has to
            ' be made in both the OleDb branch and the SqlClient branch.
            If servername = "Access" Then

                If con1.State <> ConnectionState.Open Then con1.Open()
            Else
                If con.State <> ConnectionState.Open Then con.Open()
            End If
            ' Try/Finally with no Catch: any failed query or bad Base64 string stops the whole
            ' download and goes to the caller, but the connection is still closed first.
            Try


            Dim binaryImageData() As Byte = New Byte() {}
            Dim binaryImageData_16() As Byte = New Byte() {}
            Dim binaryImageData_48() As Byte = New Byte() {}
            Dim FoundRows() As DataRow = Nothing
            Dim sno As Long = 0
            Dim oledbAdapter As OleDb.OleDbDataAdapter
            Dim sqlAdapter As SqlClient.SqlDataAdapter
            ' n counts users across all pages. With a first page of 3 users, the first user of the
            ' second page shows "Downloading 4 of usercount", because the label shows n + 1 before
            ' n is incremented.
            Dim n As Integer = 0
            Dim strSQL As String = ""

            For i As Integer = 0 To PersonInfoList.Count - 1
                Dim useritem = PersonInfoList(i)
                For m = 0 To useritem.result_data.users.Length - 1
                    XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & useritem.result_data.users(m).userId & " from Device No. " & Emachinenumber
                    XtraMasterTest.LabelControlCount.Text = "Downloading " & n + 1 & " of " & usercount
                    Application.DoEvents()

                    Dim enroll_number As String
                    enroll_number = useritem.result_data.users(m).userId.ToString.Trim
                    Dim cardnumber = ""
                    ' When the device sends no card value, the ToString call throws and the
                    ' exception is swallowed, so cardnumber stays empty and the card step below is
                    ' skipped. The password read works the same way.
                    Try
                        cardnumber = useritem.result_data.users(m).card.ToString.Trim
                    Catch ex As Exception
                    End Try

                    Dim Passwrd = ""
                    Try
                        Passwrd = useritem.result_data.users(m).pwd.ToString.Trim
                    Catch ex As Exception
                    End Try
                    ' name can be Nothing. Concatenating it into paycodelist gives an empty name,
                    ' and it is turned into "" before any database use.
                    Dim username As String = useritem.result_data.users(m).name

                    Dim privilage As String = useritem.result_data.users(m).privilege
                    ' paycodelist receives the id exactly as the device reported it, before the
                    ' zero padding below. The list and the database rows can therefore differ for
                    ' numeric ids.
                    paycodelist.Add(enroll_number & ";" & username)
                    n += 1

                    binaryImageData = Nothing
                    binaryImageData_16 = Nothing
                    binaryImageData_48 = Nothing

                    ' Numeric ids are padded to twelve digits, so "123" is stored as
                    ' "000000000123". An id such as "A12" fails IsNumeric and is stored unchanged.
                    If IsNumeric(enroll_number) = True Then
                        enroll_number = Convert.ToDouble(enroll_number).ToString("000000000000")
                    End If

                    username = If(username, "")

                    ' A card value of "0" counts as no card, the same as an empty one.
                    If cardnumber <> "0" And cardnumber <> "" Then


                        ' Checks whether this user already has any row for this machine and device
                        ' type. The UPDATE below uses the same filter without FingerNumber, so it
                        ' also rewrites UserName and Privilege on that user's finger rows.
                        strSQL = "select CardNumber from fptable where Enrollnumber=@EnrollNumber and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""

                        Dim DS As DataSet = New DataSet()
                        If servername = "Access" Then
                            oledbAdapter = New OleDb.OleDbDataAdapter(strSQL, con1)
                            AddFpParameters(oledbAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                            oledbAdapter.Fill(DS)
                        Else
                            sqlAdapter = New SqlClient.SqlDataAdapter(strSQL, con)
                            AddFpParameters(sqlAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                            sqlAdapter.Fill(DS)
                        End If
                        Dim fpParams As Object()
                        If DS.Tables(0).Rows.Count > 0 Then
                            strSQL = "update FPTABLE set CardNumber=@CardNumber, UserName=@UserName, Privilege=@Privilege where Enrollnumber=@EnrollNumber and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""
                            ' Parameters are listed in the same order as their placeholders in the
                            ' SQL text. OleDb binds Access parameters by position, which is why
                            ' @EnrollNumber comes last here but first in the INSERT.
                            fpParams = {"@CardNumber", cardnumber, "@UserName", username, "@Privilege", privilage, "@EnrollNumber", enroll_number}
                        Else
                            ' The new row gets an empty FingerNumber, which keeps it apart from
                            ' the finger rows that carry their array index.
                            strSQL = "insert into fptable (Emachinenumber, " &
                               "EnrollNumber, " &
                               "UserName, " &
                               "CardNumber, " &
                               "FingerNumber, " &
                               "Privilege, " &
                               "DeviceType) " &
                               "values (" & Emachinenumber & ",@EnrollNumber, @UserName,@CardNumber, '', @Privilege,'AI Series')"
                            fpParams = {"@EnrollNumber", enroll_number, "@UserName", username, "@CardNumber", cardnumber, "@Privilege", privilage}
                        End If

                        If servername = "Access" Then
                            cmd1 = New OleDb.OleDbCommand(strSQL, con1)
                            AddFpParameters(cmd1, fpParams)
                            cmd1.ExecuteNonQuery()
                        Else
                            cmd = New SqlCommand(strSQL, con)
                            AddFpParameters(cmd, fpParams)
                            cmd.ExecuteNonQuery()
                        End If
                    End If
                    ' The password step repeats the card step. If the card step just inserted the
                    ' row, this lookup finds it and updates it, so a user with both a card and a
                    ' password ends up with one row holding both.
                    If Passwrd <> "" Then


                        strSQL = "select Password from fptable where Enrollnumber=@EnrollNumber and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""

                        Dim DS As DataSet = New DataSet()
                        If servername = "Access" Then
                            oledbAdapter = New OleDb.OleDbDataAdapter(strSQL, con1)
                            AddFpParameters(oledbAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                            oledbAdapter.Fill(DS)
                        Else
                            sqlAdapter = New SqlClient.SqlDataAdapter(strSQL, con)
                            AddFpParameters(sqlAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                            sqlAdapter.Fill(DS)
                        End If
                        Dim fpParams As Object()
                        If DS.Tables(0).Rows.Count > 0 Then
                            strSQL = "update FPTABLE set Password=@Password, UserName=@UserName, Privilege=@Privilege where Enrollnumber=@EnrollNumber and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""
                            fpParams = {"@Password", Passwrd, "@UserName", username, "@Privilege", privilage, "@EnrollNumber", enroll_number}
                        Else
                            strSQL = "insert into fptable ([Emachinenumber], " &
                               "[EnrollNumber], " &
                               "[UserName], " &
                               "[Password], " &
                               "[FingerNumber], " &
                               "[Privilege],[DeviceType] ) " &
                               "values (" & Emachinenumber & ", @EnrollNumber, @UserName, @Password, '', @Privilege, 'AI Series')"
                            fpParams = {"@EnrollNumber", enroll_number, "@UserName", username, "@Password", Passwrd, "@Privilege", privilage}
                        End If

                        If servername = "Access" Then
                            cmd1 = New OleDb.OleDbCommand(strSQL, con1)
                            AddFpParameters(cmd1, fpParams)
                            cmd1.ExecuteNonQuery()
                        Else
                            cmd = New SqlCommand(strSQL, con)
                            AddFpParameters(cmd, fpParams)
                            cmd.ExecuteNonQuery()
                        End If

                    End If

                    ' face is sent as face_Data1 in both branches of the face step. When photo is
                    ' Nothing, it stays "" and the column gets an empty string, not NULL. An
                    ' invalid Base64 photo makes FromBase64String throw, which ends the whole run.
                    Dim face As String = ""
                    If useritem.result_data.users(m).photo IsNot Nothing Then
                        face = useritem.result_data.users(m).photo
                        binaryImageData_48 = Convert.FromBase64String(face)
                    End If
                    ' The face template is stored as Base64 text in the Template column, and the
                    ' photo text goes to face_Data1 in the same statement.
                    If useritem.result_data.users(m).face IsNot Nothing Then
                        Dim face1 As String = useritem.result_data.users(m).face
                        binaryImageData = Convert.FromBase64String(face1)

                        strSQL = "select Enrollnumber from fptable where Enrollnumber=@EnrollNumber  and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""

                        Dim DS As DataSet = New DataSet()
                        If servername = "Access" Then
                            ' This assigns the same query text already built above, so both
                            ' providers run the same lookup.
                            strSQL = "select Enrollnumber from fptable where Enrollnumber=@EnrollNumber  and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""
                            oledbAdapter = New OleDb.OleDbDataAdapter(strSQL, con1)
                            AddFpParameters(oledbAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                            oledbAdapter.Fill(DS)
                        Else

                            sqlAdapter = New SqlClient.SqlDataAdapter(strSQL, con)
                            AddFpParameters(sqlAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                            sqlAdapter.Fill(DS)
                        End If
                        Dim fpParams As Object()
                        If DS.Tables(0).Rows.Count > 0 Then

                            strSQL = "update FPTABLE set Template=@Template, UserName=@UserName, Privilege=@Privilege, face_Data1=@FaceData1 WHERE Enrollnumber=@EnrollNumber and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""
                            fpParams = {"@Template", face1.ToString, "@UserName", username, "@Privilege", privilage, "@FaceData1", face, "@EnrollNumber", enroll_number}
                        Else

                            strSQL = "insert into fptable (Emachinenumber, " &
                                     "EnrollNumber, " &
                                     "UserName, " &
                               "Template, " &
                               "FingerNumber, " &
                               "Privilege, " &
                               "DeviceType, " &
                               "face_Data1" &
                               ") " &
                               "values (" & Emachinenumber & ",@EnrollNumber, @UserName,@Template, '', @Privilege,'AI Series',@FaceData1)"
                            fpParams = {"@EnrollNumber", enroll_number, "@UserName", username, "@Template", face1.ToString, "@Privilege", privilage, "@FaceData1", face}

                        End If
                        If servername = "Access" Then
                            cmd1 = New OleDb.OleDbCommand(strSQL, con1)
                            AddFpParameters(cmd1, fpParams)
                            cmd1.ExecuteNonQuery()
                        Else
                            cmd = New SqlCommand(strSQL, con)
                            AddFpParameters(cmd, fpParams)
                            cmd.ExecuteNonQuery()
                        End If

                    End If

                    ' Only the first palm entry is stored, as text in face_Data2. A palm array
                    ' that is present but empty makes palm(0) throw, which ends the run.
                    If useritem.result_data.users(m).palm IsNot Nothing Then
                        Dim palm = useritem.result_data.users(m).palm(0)
                        binaryImageData_16 = Convert.FromBase64String(palm)

                        strSQL = "select Enrollnumber from fptable where Enrollnumber=@EnrollNumber  and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""

                        Dim DS As DataSet = New DataSet()
                        If servername = "Access" Then
                            strSQL = "select Enrollnumber from fptable where Enrollnumber=@EnrollNumber  and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""
                            oledbAdapter = New OleDb.OleDbDataAdapter(strSQL, con1)
                            AddFpParameters(oledbAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                            oledbAdapter.Fill(DS)
                        Else

                            sqlAdapter = New SqlClient.SqlDataAdapter(strSQL, con)
                            AddFpParameters(sqlAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                            sqlAdapter.Fill(DS)
                        End If
                        Dim fpParams As Object()
                        If DS.Tables(0).Rows.Count > 0 Then

                            strSQL = "update FPTABLE set  UserName=@UserName, Privilege=@Privilege, face_Data2=@FaceData2 WHERE Enrollnumber=@EnrollNumber  and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""
                            fpParams = {"@UserName", username, "@Privilege", privilage, "@FaceData2", palm, "@EnrollNumber", enroll_number}
                        Else

                            ' This insert leaves Template and face_Data1 unset. A user who gets a
                            ' palm row here without a face row has only face_Data2 filled.
                            strSQL = "insert into fptable (Emachinenumber, " &
                                     "EnrollNumber, " &
                                     "UserName, " &
                               " FingerNumber, " &
                               "Privilege, " &
                               "DeviceType, " &
                               "face_Data2" &
                               ") " &
                               "values (" & Emachinenumber & ",@EnrollNumber, @UserName, '', @Privilege,'AI Series',@FaceData2)"
                            fpParams = {"@EnrollNumber", enroll_number, "@UserName", username, "@Privilege", privilage, "@FaceData2", palm}

                        End If
                        If servername = "Access" Then
                            cmd1 = New OleDb.OleDbCommand(strSQL, con1)
                            AddFpParameters(cmd1, fpParams)
                            cmd1.ExecuteNonQuery()
                        Else
                            cmd = New SqlCommand(strSQL, con)
                            AddFpParameters(cmd, fpParams)
                            cmd.ExecuteNonQuery()
                        End If

                    End If
                    ' Each non-null fingerprint is stored in its own row, and its array index is
                    ' used as FingerNumber: fps(3) goes to FingerNumber 3. Null entries are
                    ' skipped without shifting the indexes of later entries.
                    If useritem.result_data.users(m).fps IsNot Nothing Then
                        For findex = 0 To useritem.result_data.users(m).fps.Count - 1
                            If useritem.result_data.users(m).fps(findex) IsNot Nothing Then
                                Dim binaryImageData_20() As Byte = New Byte() {}
                                Dim template = useritem.result_data.users(m).fps(findex)
                                ' Unlike the face and palm values, which are stored as Base64
                                ' text, fingerprint templates are decoded and written as bytes to
                                ' Template_TW.
                                binaryImageData_20 = Convert.FromBase64String(template)

                                ' Adding FingerNumber to the filter keeps each finger's row
                                ' separate from the user's card, password and face row, which has
                                ' an empty FingerNumber.
                                strSQL = "select Enrollnumber from fptable where Enrollnumber=@EnrollNumber and FingerNumber=" & findex.ToString & " and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""

                                Dim DS As DataSet = New DataSet()
                                If servername = "Access" Then
                                    strSQL = "select Enrollnumber from fptable where Enrollnumber=@EnrollNumber and FingerNumber=" & findex & " and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""
                                    oledbAdapter = New OleDb.OleDbDataAdapter(strSQL, con1)
                                    AddFpParameters(oledbAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                                    oledbAdapter.Fill(DS)
                                Else

                                    sqlAdapter = New SqlClient.SqlDataAdapter(strSQL, con)
                                    AddFpParameters(sqlAdapter.SelectCommand, "@EnrollNumber", enroll_number)
                                    sqlAdapter.Fill(DS)
                                End If
                                Dim fpParams As Object()
                                If DS.Tables(0).Rows.Count > 0 Then

                                    strSQL = "update FPTABLE set Template_TW=@Template_Tw, UserName=@UserName, Privilege=@Privilege WHERE Enrollnumber=@EnrollNumber and FingerNumber=" & findex & " and DeviceType ='AI Series' and EMachineNumber=" & Emachinenumber & ""
                                    fpParams = {"@Template_Tw", binaryImageData_20, "@UserName", username, "@Privilege", privilage, "@EnrollNumber", enroll_number}
                                Else

                                    ' FingerNumber is concatenated as a bare number here, while
                                    ' the card, password and face inserts pass an empty string.
                                    strSQL = "insert into fptable (Emachinenumber, " &
                                             "EnrollNumber, " &
                                             "UserName, " &
                                             "Template_TW, " &
                                             "FingerNumber, " &
                                             "Privilege, " &
                                             "DeviceType" &
                                             ") " &
                                       "values (" & Emachinenumber & ",@EnrollNumber, @UserName,@Template_Tw, " & findex & ", @Privilege,'AI Series')"
                                    fpParams = {"@EnrollNumber", enroll_number, "@UserName", username, "@Template_Tw", binaryImageData_20, "@Privilege", privilage}

                                End If
                                If servername = "Access" Then
                                    cmd1 = New OleDb.OleDbCommand(strSQL, con1)

                                    Using ms As New MemoryStream()
                                        AddFpParameters(cmd1, fpParams)
                                        cmd1.ExecuteNonQuery()
                                    End Using
                                Else
                                    cmd = New SqlCommand(strSQL, con)
                                    Using ms As New MemoryStream()
                                        AddFpParameters(cmd, fpParams)
                                        cmd.ExecuteNonQuery()
                                    End Using
                                End If
                            End If
                        Next
                    End If
                    ' This lets the UI repaint between users, so the labels set at the top of the
                    ' loop are seen to change.
                    Application.DoEvents()

                Next
            Next

            Finally
            ' Only the connection that was opened at the start is closed, and both state checks
            ' allow for it already being closed.
            If servername = "Access" Then

                If con1.State <> ConnectionState.Closed Then con1.Close()
            Else
                If con.State <> ConnectionState.Closed Then con.Close()
            End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Takes a flat list of alternating parameter names and values, and works on any IDbCommand, so
    ''' the same helper serves OleDb and SqlClient. Pairs are added in list order, and that order is
    ''' what OleDb uses to bind Access placeholders.
    ''' </summary>
    Private Shared Sub AddFpParameters(command As IDbCommand, ParamArray nameValues() As Object)
        ' Stepping by two up to Length - 2 visits the names only. For eight items, i is 0, 2, 4
        ' and 6, and a trailing name with no value is ignored.
        For i As Integer = 0 To nameValues.Length - 2 Step 2
            Dim parameter As IDbDataParameter = command.CreateParameter()
            parameter.ParameterName = CStr(nameValues(i))
            ' A Nothing value becomes DBNull.Value, so the column receives SQL NULL instead of
            ' failing to bind.
            parameter.Value = If(nameValues(i + 1), DBNull.Value)
            command.Parameters.Add(parameter)
        Next
    End Sub

    ''' <summary>
    ''' An empty mEnrollNumber means every user id on the device is read; otherwise only that id is
    ''' downloaded. For each user, the device is disabled and the card, password, finger and face
    ''' data are saved. The device is enabled again after the loop, and employees may then be
    ''' created from the collected list.
    ''' </summary>
    Private Sub cmdGetAllEnrollData_ATF686n_ONE(ByVal mMachine_ID As Long, mEnrollNumber As String, atf686n As mdlFunction_Atf686n, ByVal MachineIndex As Long)
        Dim ret As Integer
        Dim al_userid_e As String = ""
        ' The buffer size comes from the marshalled size of ENROLL_DATA_STRING_ID, and one buffer
        ' is reused for every user.
        Dim es_size As Integer = Marshal.SizeOf(GetType(ENROLL_DATA_STRING_ID))   'sizeof(struct ENROLL_DATA_STRING_ID)
        Dim as_enroll_data_buffer(es_size - 1) As Byte
        Dim al_EnrollArrayList As New List(Of String)
        Dim enrollPayCodes As New List(Of String)
        If mEnrollNumber = "" Then
            ' If loading the user list fails, the device is re-enabled, but the string-ID loop
            ' below still runs.
            ret = mdlFunction_Atf686n.ST_ReadAllUserID(MachineIndex)
            If ret <> ENROLL_DATA_RESULT.RUN_SUCCESS Then
                mdlFunction_Atf686n.ST_EnableDevice(MachineIndex, 1)
            End If
            ' Ids are gathered only when the device reports string-ID support. Otherwise the list
            ' stays empty, nothing is downloaded, and the device is still re-enabled at the end.
            If mdlFunction_Atf686n.ST_GetIsSupportStringID(MachineIndex) = 1 Then
                Dim userNo, mGroup, mOthers As Integer
                ' Each call returns one id. The loop ends on RPC_S_NO_MORE_MEMBERS, which counts
                ' as normal completion, or on any other failure, which keeps the ids collected so
                ' far.
                While (True)
                    ret = mdlFunction_Atf686n.ST_GetAllUserID_SID(MachineIndex, al_userid_e, userNo, mGroup, mOthers)
                    If ret = ENROLL_DATA_RESULT.RUN_SUCCESS Then
                        Try
                            ' The id is cut at its first space, so "1001 x" becomes "1001". With
                            ' no space, IndexOf gives -1 and Substring throws; the exception is
                            ' swallowed and the id is kept untrimmed.
                            al_userid_e = al_userid_e.Substring(0, al_userid_e.IndexOf(" ")).Trim
                        Catch ex As Exception

                        End Try
                        ' A blank id is dropped, and the loop goes on to ask the device for the
                        ' next one.
                        If al_userid_e = "" Then
                            Continue While
                        End If
                        al_EnrollArrayList.Add(al_userid_e)

                    ElseIf ret = RETURN_VALUE.RPC_S_NO_MORE_MEMBERS Then
                        ret = ENROLL_DATA_RESULT.RUN_SUCCESS
                        Exit While
                    Else
                        Exit While
                    End If
                End While
            End If

        Else
            al_EnrollArrayList.Add(mEnrollNumber)
        End If
        ' Distinct removes repeated ids so each user is downloaded once, in first-seen order.
        Dim dup() As String = al_EnrollArrayList.Distinct().ToArray
        Dim idxDup As Integer
        For idxDup = 0 To dup.Length - 1

            mEnrollNumber = dup(idxDup)
            XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & mEnrollNumber & " From Device No. " & mMachine_ID

            Application.DoEvents()
            ' The device is disabled (0) before each user is read and enabled (1) after the loop.
            ' A failure to disable it ends the loop, and the remaining users are skipped.
            ret = mdlFunction_Atf686n.ST_EnableDevice(MachineIndex, 0)
            If ret <> ENROLL_DATA_RESULT.RUN_SUCCESS Then
                Exit For
            End If
            ' From here al_userid_e holds the unpadded device id for every device call made for
            ' this user.
            al_userid_e = mEnrollNumber
            ' Enroll data is fetched only through the string-ID call. Otherwise the user is
            ' skipped.
            If mdlFunction_Atf686n.ST_GetIsSupportStringID(MachineIndex) = 1 Then
                ret = mdlFunction_Atf686n.ST_GetEnrollMainData_SID(MachineIndex, al_userid_e, as_enroll_data_buffer)
            Else
                Continue For
            End If

            If ret = mdlFunction_Atf686n.ENROLL_DATA_RESULT.RUN_SUCCESS Then
                Dim enroll_data_object = mdlPublic.ConvertByteArrayToStructure(as_enroll_data_buffer, GetType(ENROLL_DATA_STRING_ID))
                ' If the buffer cannot be converted, the user is skipped.
                If enroll_data_object Is Nothing Then
                    Continue For
                End If
                ' mdevno is the machine id as text. It is concatenated unquoted into the INSERT
                ' values and passed to saveEnrollDataToDB_Atf686n.
                Dim mdevno As String = mMachine_ID
                Dim muserid As String = ""
                Dim mCardnumber As String = ""
                Dim mPassword As String = ""
                Dim mPrivilege As String

                Dim mEnrollData As ENROLL_DATA_STRING_ID = enroll_data_object
                mPrivilege = mEnrollData.Privilege
                muserid = mdlPublic.ByteArrayUtf16ToString(mEnrollData.UserName)
                ' The paycode entry pairs the unpadded id with the name decoded from the UTF-16
                ' bytes in the struct.
                enrollPayCodes.Add(mEnrollNumber & ";" & muserid)

                Dim mEnrollNumber_ As String = mEnrollNumber
                If IsNumeric(mEnrollNumber) = True Then
                    ' Same twelve-digit padding as the AI Series path, so "55" is stored as
                    ' "000000000055".
                    mEnrollNumber_ = Convert.ToDouble(mEnrollNumber).ToString("000000000000")
                End If

                Dim enrollSql As String = mEnrollNumber_
                Dim userSql As String = If(muserid, "")

                ' mFPNumber is reused as the FingerNumber slot for every row of this user: 21 for
                ' the card row, BACKUP_VEIN_0 for the password row, 0 to 19 for fingers and 22 for
                ' the face.
                Dim mFPNumber As Integer = 0
                ' The card and password rows share one Try with an empty Catch. A failure in the
                ' card step also skips the password step, and the template download below still
                ' runs either way.
                Try

                    mCardnumber = mEnrollData.Card.ToString
                    If mCardnumber.Trim <> "" And mCardnumber.Trim <> "0" Then
                        mFPNumber = 21
                        ' The SQL Server text quotes EMachineNumber, and the Access branch
                        ' replaces it with an unquoted version. The DELETE statements follow the
                        ' same pattern.
                        Dim strSQL As String = "select * from fptable where Enrollnumber=@EnrollNumber and FingerNumber=" & mFPNumber & "" & " and DeviceType ='ATF686n' and EMachineNumber='" & mMachine_ID & "'"
                        Dim adapA As SqlClient.SqlDataAdapter
                        Dim adapA1 As OleDb.OleDbDataAdapter
                        Dim DS As DataSet = New DataSet()
                        If servername = "Access" Then
                            strSQL = "select * from fptable where Enrollnumber=@EnrollNumber and FingerNumber=" & mFPNumber & "" & " and DeviceType ='ATF686n' and EMachineNumber=" & mMachine_ID & ""
                            adapA1 = New OleDb.OleDbDataAdapter(strSQL, con1)
                            AddFpParameters(adapA1.SelectCommand, "@EnrollNumber", enrollSql)
                            adapA1.Fill(DS)
                        Else
                            adapA = New SqlClient.SqlDataAdapter(strSQL, con)
                            AddFpParameters(adapA.SelectCommand, "@EnrollNumber", enrollSql)
                            adapA.Fill(DS)
                        End If
                        ' Matching rows are deleted and one fresh row is inserted, so after this
                        ' step the user has exactly one row in the card slot, holding the device's
                        ' current values.
                        If DS.Tables(0).Rows.Count > 0 Then
                            strSQL = "DELETE FROM FPTABLE WHERE Enrollnumber=@EnrollNumber and FingerNumber=" & mFPNumber & " and DeviceType ='ATF686n' and EMachineNumber='" & mMachine_ID & "'"
                            If servername = "Access" Then
                                strSQL = "DELETE FROM FPTABLE WHERE Enrollnumber=@EnrollNumber and FingerNumber=" & mFPNumber & " and DeviceType ='ATF686n' and EMachineNumber=" & mMachine_ID & ""
                                ' Unlike SavePersonInfo_AI, this routine opens and closes the
                                ' connection around each statement instead of holding it for the
                                ' whole loop.
                                If con1.State <> ConnectionState.Open Then
                                    con1.Open()
                                End If
                                cmd1 = New OleDb.OleDbCommand(strSQL, con1)
                                AddFpParameters(cmd1, "@EnrollNumber", enrollSql)
                                cmd1.ExecuteNonQuery()
                                If con1.State <> ConnectionState.Closed Then
                                    con1.Close()
                                End If
                            Else
                                If con.State <> ConnectionState.Open Then
                                    con.Open()
                                End If
                                cmd = New SqlClient.SqlCommand(strSQL, con)
                                AddFpParameters(cmd, "@EnrollNumber", enrollSql)
                                cmd.ExecuteNonQuery()
                                If con.State <> ConnectionState.Closed Then
                                    con.Close()
                                End If
                            End If
                        End If

                        ' The card slot is inserted as the quoted literal '21', while the password
                        ' insert concatenates its slot as a bare number.
                        strSQL = "insert into fptable (Emachinenumber, " &
                       "EnrollNumber, " &
                       "UserName, " &
                       " FingerNumber, " &
                       "Privilege, " &
                       "Cardnumber, " &
                       " DeviceType" &
                       ") " &
                       "values (" & mdevno & ",@EnrollNumber, @UserName, '" & mFPNumber & "', @Privilege, @Cardnumber,'ATF686n')"
                        Dim fpParams As Object() = {"@EnrollNumber", enrollSql, "@UserName", userSql, "@Privilege", mPrivilege, "@Cardnumber", mCardnumber}

                        If servername = "Access" Then
                            If con1.State <> ConnectionState.Open Then
                                con1.Open()
                            End If
                            cmd1 = New OleDb.OleDbCommand(strSQL, con1)
                            AddFpParameters(cmd1, fpParams)
                            cmd1.ExecuteNonQuery()
                            If con1.State <> ConnectionState.Closed Then
                                con1.Close()
                            End If
                        Else
                            If con.State <> ConnectionState.Open Then
                                con.Open()
                            End If
                            cmd = New SqlClient.SqlCommand(strSQL, con)
                            AddFpParameters(cmd, fpParams)
                            cmd.ExecuteNonQuery()
                            If con.State <> ConnectionState.Closed Then
                                con.Close()
                            End If
                        End If
                    End If
                    mPassword = mEnrollData.Password.ToString
                    ' A password of "0" counts as none, the same as blank, and such users get no
                    ' password row.
                    If mPassword.Trim <> "" And mPassword.Trim <> "0" Then
                        mFPNumber = BACKUP_VEIN_0
                        Dim strSQL As String = "select * from fptable where Enrollnumber=@EnrollNumber and FingerNumber=" & mFPNumber & "" & " and DeviceType ='ATF686n' and EMachineNumber='" & mMachine_ID & "'"
                        Dim adapA As SqlClient.SqlDataAdapter
                        Dim adapA1 As OleDb.OleDbDataAdapter
                        Dim DS As DataSet = New DataSet()
                        If servername = "Access" Then
                            strSQL = "select * from fptable where Enrollnumber=@EnrollNumber and FingerNumber=" & mFPNumber & "" & " and DeviceType ='ATF686n' and EMachineNumber=" & mMachine_ID & ""
                            adapA1 = New OleDb.OleDbDataAdapter(strSQL, con1)
                            AddFpParameters(adapA1.SelectCommand, "@EnrollNumber", enrollSql)
                            adapA1.Fill(DS)
                        Else
                            adapA = New SqlClient.SqlDataAdapter(strSQL, con)
                            AddFpParameters(adapA.SelectCommand, "@EnrollNumber", enrollSql)
                            adapA.Fill(DS)
                        End If
                        If DS.Tables(0).Rows.Count > 0 Then
                            strSQL = "DELETE FROM FPTABLE WHERE Enrollnumber=@EnrollNumber and FingerNumber=" & mFPNumber & " and DeviceType ='ATF686n' and EMachineNumber='" & mMachine_ID & "'"
                            If servername = "Access" Then
                                strSQL = "DELETE FROM FPTABLE WHERE Enrollnumber=@EnrollNumber and FingerNumber=" & mFPNumber & " and DeviceType ='ATF686n' and EMachineNumber=" & mMachine_ID & ""
                                If con1.State <> ConnectionState.Open Then
                                    con1.Open()
                                End If
                                cmd1 = New OleDb.OleDbCommand(strSQL, con1)
                                AddFpParameters(cmd1, "@EnrollNumber", enrollSql)
                                cmd1.ExecuteNonQuery()
                                If con1.State <> ConnectionState.Closed Then
                                    con1.Close()
                                End If
                            Else
                                If con.State <> ConnectionState.Open Then
                                    con.Open()
                                End If
                                cmd = New SqlClient.SqlCommand(strSQL, con)
                                AddFpParameters(cmd, "@EnrollNumber", enrollSql)
                                cmd.ExecuteNonQuery()
                                If con.State <> ConnectionState.Closed Then
                                    con.Close()
                                End If
                            End If
                        End If

                        strSQL = "insert into fptable (Emachinenumber, " &
                       "EnrollNumber, " &
                       "UserName, " &
                       " FingerNumber, " &
                       "Privilege, " &
                       "Password, " &
                       " DeviceType" &
                       ") " &
                       "values (" & mdevno & ",@EnrollNumber, @UserName, " & mFPNumber & ", @Privilege, @Password,'ATF686n')"
                        Dim fpParams As Object() = {"@EnrollNumber", enrollSql, "@UserName", userSql, "@Privilege", mPrivilege, "@Password", mPassword}

                        If servername = "Access" Then
                            If con1.State <> ConnectionState.Open Then
                                con1.Open()
                            End If
                            cmd1 = New OleDb.OleDbCommand(strSQL, con1)
                            AddFpParameters(cmd1, fpParams)
                            cmd1.ExecuteNonQuery()
                            If con1.State <> ConnectionState.Closed Then
                                con1.Close()
                            End If
                        Else
                            If con.State <> ConnectionState.Open Then
                                con.Open()
                            End If
                            cmd = New SqlClient.SqlCommand(strSQL, con)
                            AddFpParameters(cmd, fpParams)
                            cmd.ExecuteNonQuery()
                            If con.State <> ConnectionState.Closed Then
                                con.Close()
                            End If
                        End If
                    End If

                Catch ex As Exception

                End Try
                'Get All Enroll Data

                Dim ED_EX2_size As Integer = 40080   'sizeof(struct ENROLL_DATA_EX_2)  ==> 40080
                ' One template buffer is allocated per user and reused for every slot call, with
                ' the size the device reports going back through itemp_Size.
                Dim as_enroll_data_buffer_ As Byte() = New Byte(ED_EX2_size - 1) {}
                Dim as_enroll_data_buffer_VT As Integer = 0

                ' A positive FpCount makes the code query every slot from 0 to 19 in turn. Slots
                ' whose call does not succeed are skipped, and the other slots are still saved.
                If mEnrollData.FpCount > 0 Then
                    mFPNumber = 0
                    While (mFPNumber <= 19)
                        Dim itemp_Size As Integer = 0
                        Dim fpRet As Integer = mdlFunction_Atf686n.ST_GetEnrollData_SID(MachineIndex, al_userid_e, mFPNumber, itemp_Size, as_enroll_data_buffer_, as_enroll_data_buffer_VT)
                        If fpRet = ENROLL_DATA_RESULT.RUN_SUCCESS Then
                            ' The padded id, the slot number, the reported size, the name, the
                            ' buffer and the machine id are handed to saveEnrollDataToDB_Atf686n,
                            ' which does the actual database write for templates.
                            saveEnrollDataToDB_Atf686n(mEnrollNumber_, 0, mFPNumber, itemp_Size, muserid, as_enroll_data_buffer_, mdevno)
                        End If
                        mFPNumber += 1
                    End While
                End If

                ' Face data is fetched only when FaceIndex is positive, and it is read from slot
                ' 22 with the same buffer as the fingers.
                If mEnrollData.FaceIndex > 0 Then
                    Dim itemp_Size As Integer = 0
                    Dim faceRet As Integer = mdlFunction_Atf686n.ST_GetEnrollData_SID(MachineIndex, al_userid_e, 22, itemp_Size, as_enroll_data_buffer_, as_enroll_data_buffer_VT)

                    If faceRet = ENROLL_DATA_RESULT.RUN_SUCCESS Then
                        saveEnrollDataToDB_Atf686n(mEnrollNumber_, 0, 22, itemp_Size, muserid, as_enroll_data_buffer_, mdevno)
                    End If
                End If

            End If

        Next

        ' The device is enabled again after the loop, including when the loop ended early because
        ' disabling the device failed.
        mdlFunction_Atf686n.ST_EnableDevice(MachineIndex, 1)

        ' When the toggle is on, the collected "id;name" strings are passed to CreateEmployee with
        ' source "Device", and the employee list is then reloaded.
        If ToggleCreateEmp.IsOn = True Then
            Dim tmpList1 As String() = enrollPayCodes.ToArray
            CreateEmployee(tmpList1, "Device")
            loadEmp()
        End If
    End Sub
End Class
