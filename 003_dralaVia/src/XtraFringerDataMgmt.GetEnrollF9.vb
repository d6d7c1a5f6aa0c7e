' Downloads enrollment records from an F9 attendance device through the SDK wrapper passed in as
' F9, and stores each record in the fptable table of an Access or SQL Server database, chosen by
' servername. Both download routines work in the same order: they disable the device and read
' enroll data into the shared mbytEnrollData and mlngPasswordData buffers. They then look up the
' employee name, delete any existing row for the same enroll number, slot, device type and
' machine, and insert a fresh row. Finally they re-enable and disconnect the device. Fingerprint
' slots are re-encoded by the conversion helper before storage, and enroll numbers are appended to
' the caller's paycodelist. A toggle handler shows or hides the single-user input.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports FK_SDK_FK_SDK_20
Imports System.Data.OleDb

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Downloads every user and every backup slot the device reports, one (user, slot) pair per
    ''' loop pass, replacing matching fptable rows. vResult is the handle passed to every SDK call.
    ''' paycodelist is filled with "number;" entries for the caller to use after the download.
    ''' </summary>
    Private Sub cmdGetAllEnrollData_F9_all(ByVal mMachine_ID As Long, ByVal vResult As Long, ByRef paycodelist As List(Of String), ByVal F9 As mdlPublic_f9)

        Dim lngEnrollNo As Long
        Dim lngBackupNo As Long
        Dim lngMachineNo As Long
        Dim strTmp As String
        Dim strEnrollNo As String
        Dim bytPrivilege As Long
        Dim bytEnabled As Long
        Dim strPassword As String
        Dim lngIsSupportStringID As Long

        Dim i As Integer
        Dim nBackupNumber As Long

        strEnrollNo = ""
        strTmp = ""

        Dim lngFalse As Long
        Dim blnFlag As Boolean
        Dim blnRecordExists As Boolean
        Dim sadap As SqlClient.SqlDataAdapter
        Dim oadap As OleDbDataAdapter
        Dim strSD1 As String
        Dim ds As DataSet = New DataSet
        Dim ssql2 As String
        Dim strMachineNumber As String

        Dim ppwd As DataSet = New DataSet
        Dim pact As DataSet = New DataSet

        Dim strEmpUserId As String
        Dim vEnrollData() As Byte
        Dim lngTemp As Long

        Dim vPhotoState As Long
        Dim vPhotoData() As Byte

        Dim strFirstName As String
        Dim strLastName As String
        Dim strFaceImage As String
        Dim strUserName As String
        Dim strUserCard As String
        Dim vUserCard As Long
        Dim vBrightness As Long
        Dim vUserFinger As Byte()
        Dim vfpUserFinger As Byte()

        Dim lngCommHandleIndex As Long
        lngCommHandleIndex = mMachine_ID
        ' Disables the device while it is read. A negative return ends the method before anything
        ' else is touched, so no re-enable or disconnect is needed on that path.
        lngFalse = F9.FK_EnableDevice(vResult, 0)

        If lngFalse < 0 Then
            Call XtraMessageBox.Show(ulf, "<size=10>Unable to connect Device Id " & mMachine_ID & "</size>", "<size=9>Information</size>")
            Exit Sub
        Else
            ' Loads the device's user list. The enumeration calls in the loop below depend on it,
            ' so a return below 1 re-enables the device, disconnects and stops.
            lngFalse = F9.FK_ReadAllUserID(vResult)
            If lngFalse < 1 Then
                Call XtraMessageBox.Show(ulf, "<size=10>Unable to Read users from Device</size>", "<size=9>Information</size>")
                lngFalse = F9.FK_EnableDevice(vResult, 1)
                Call F9.FK_DisConnect(vResult)
                Exit Sub
            End If

            Dim CNT As Integer = 0
            Dim m As Integer = 0
            Dim nTotalRecordNumber As Integer
            ' Status query 2 supplies the total shown in the progress label. If the call does not
            ' return 1, nTotalRecordNumber stays 0 and the label reads "of 0".
            lngFalse = F9.FK_GetDeviceStatus(vResult, 2, m)

            If lngFalse = 1 Then
                nTotalRecordNumber = m
            End If

            nBackupNumber = 0
            Me.Cursor = Cursors.WaitCursor
            blnFlag = False

            ' The device reports whether it uses string enroll IDs. That choice selects which pair
            ' of enumeration and data calls the loop uses.
            Dim isSupportedStringId As Integer = F9.FK_GetIsSupportStringID(vResult)
            Dim bIsSupportedStringID As Boolean

            If isSupportedStringId = 1 Then
                bIsSupportedStringID = True
            Else
                bIsSupportedStringID = False
            End If


            Try
            ' Each pass fetches the next (user, backup slot) pair. The loop ends only through the
            ' Exit Do statements, when enumeration returns anything but success.
            Do
                If bIsSupportedStringID = True Then
                    lngFalse = F9.FK_GetAllUserID_StringID(vResult, strEnrollNo, nBackupNumber, bytPrivilege, bytEnabled)

                    If lngFalse <> FK_ERROR.RUN_SUCCESS Then
                        ' A return of -7 is reset to success before leaving the loop, so it is
                        ' treated as the normal end of the list rather than an error.
                        If lngFalse = -7 Then
                            lngFalse = FK_ERROR.RUN_SUCCESS
                        End If
                        Exit Do
                    End If

                    lngFalse = F9.FK_GetEnrollData_StringID(vResult, strEnrollNo.Trim, nBackupNumber, bytPrivilege, mbytEnrollData, mlngPasswordData)

                    lngEnrollNo = strEnrollNo.Trim
                Else
                    lngFalse = F9.FK_GetAllUserID(vResult, lngEnrollNo, nBackupNumber, bytPrivilege, bytEnabled)

                    If lngFalse <> FK_ERROR.RUN_SUCCESS Then
                        If lngFalse = -7 Then
                            lngFalse = FK_ERROR.RUN_SUCCESS
                        End If
                        Exit Do
                    End If

                    lngFalse = F9.FK_GetEnrollData(vResult, lngEnrollNo, nBackupNumber, bytPrivilege, mbytEnrollData, mlngPasswordData)

                End If


                ' If the enroll data could not be read, the empty branch skips all database work
                ' for this pair. The number is still added to paycodelist below.
                If lngFalse <> FK_ERROR.RUN_SUCCESS Then
                Else
                    XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & lngEnrollNo & " From Device No. " & mMachine_ID
                    XtraMasterTest.LabelControlCount.Text = "Downloading " & CNT + 1 & " of " & nTotalRecordNumber
                    ' DoEvents lets the two progress labels repaint during the long, synchronous
                    ' download.
                    Application.DoEvents()
                    ppwd = New DataSet
                    ' Employees are matched by presentcardno as a 12-digit zero-padded string. For
                    ' example, enroll number 57 becomes "000000000057".
                    strSD1 = "select empname from tblemployee where presentcardno='" & lngEnrollNo.ToString("000000000000") & "'"

                    If servername = "Access" Then
                        oadap = New OleDbDataAdapter(strSD1, Common.con1)
                        oadap.Fill(ppwd)
                    Else
                        sadap = New SqlClient.SqlDataAdapter(strSD1, Common.con)
                        sadap.Fill(ppwd)
                    End If


                    strSD1 = "select * from fptable where Enrollnumber='" & lngEnrollNo.ToString("000000000000") & "' and FingerNumber=" & nBackupNumber.ToString & " and DeviceType ='F9' and EMachineNumber='" & mMachine_ID & "'"

                    pact = New DataSet
                    If servername = "Access" Then
                        strSD1 = "select * from fptable where Enrollnumber='" & lngEnrollNo.ToString("000000000000") & "' and FingerNumber=" & nBackupNumber.ToString & " and DeviceType ='F9' and EMachineNumber=" & mMachine_ID & ""
                        oadap = New OleDbDataAdapter(strSD1, Common.con1)
                        oadap.Fill(pact)
                    Else
                        sadap = New SqlClient.SqlDataAdapter(strSD1, Common.con)
                        sadap.Fill(pact)
                    End If

                    ' An existing row for this enroll number, slot, device type and machine is
                    ' deleted first, so the insert below replaces it rather than adding a second
                    ' copy.
                    If pact.Tables(0).Rows.Count > 0 Then
                        strSD1 = "DELETE FROM FPTABLE WHERE Enrollnumber='" & lngEnrollNo.ToString("000000000000") & "' and FingerNumber=" & nBackupNumber.ToString & " and DeviceType ='F9' and EMachineNumber='" & mMachine_ID & "'"

                        If servername = "Access" Then
                            strSD1 = "DELETE FROM FPTABLE WHERE Enrollnumber='" & lngEnrollNo.ToString("000000000000") & "' and FingerNumber=" & nBackupNumber.ToString & " and DeviceType ='F9' and EMachineNumber=" & mMachine_ID & ""

                            ' The shared connection is opened only if it is not already open, and
                            ' is closed again after the command.
                            If Common.con1.State = ConnectionState.Open Then
                            Else
                                Common.con1.Open()
                            End If
                            cmd1 = New OleDbCommand(strSD1, Common.con1)

                            cmd1.ExecuteNonQuery()
                            If Common.con1.State <> ConnectionState.Closed Then
                                Common.con1.Close()
                            End If
                        Else
                            If Common.con.State = ConnectionState.Open Then
                            Else
                                Common.con.Open()
                            End If
                            cmd = New SqlClient.SqlCommand(strSD1, Common.con)

                            cmd.ExecuteNonQuery()
                            If Common.con.State <> ConnectionState.Closed Then
                                Common.con.Close()
                            End If
                        End If
                    End If

                    pact = New DataSet
                    ds = New DataSet

                    strSD1 = "select * from fptable"

                    strMachineNumber = mMachine_ID.ToString

                    strEmpUserId = lngEnrollNo.ToString("000000000000")

                    If ppwd.Tables(0).Rows.Count > 0 Then
                        strUserName = ppwd.Tables(0).Rows(0).Item("empname").ToString().Trim
                    Else
                        strUserName = ""
                    End If

                    ' The slot number picks how many bytes of mbytEnrollData are kept: slots 10
                    ' and 11 keep PWD_DATA_SIZE, slots 0–9 keep FP_DATA_SIZE re-encoded, slot 12
                    ' keeps 20080, and slot 20 keeps VEIN_DATA_SIZE. vPhotoData is what goes into
                    ' Template_Tw.
                    If nBackupNumber = 10 Then
                        vEnrollData = New Byte(PWD_DATA_SIZE - 1) {}
                        vPhotoData = New Byte(PWD_DATA_SIZE - 1) {}
                        Array.Copy(mbytEnrollData, vEnrollData, PWD_DATA_SIZE)
                        Array.Copy(vEnrollData, vPhotoData, PWD_DATA_SIZE)
                    ElseIf nBackupNumber = 10 Or nBackupNumber = 11 Then
                        vEnrollData = New Byte(PWD_DATA_SIZE - 1) {}
                        vPhotoData = New Byte(PWD_DATA_SIZE - 1) {}
                        Array.Copy(mbytEnrollData, vEnrollData, PWD_DATA_SIZE)
                        Array.Copy(vEnrollData, vPhotoData, PWD_DATA_SIZE)

                    ElseIf (nBackupNumber >= 0) And (nBackupNumber <= 9) Then

                        vEnrollData = New Byte(FP_DATA_SIZE - 1) {}
                        vfpUserFinger = New Byte(FP_DATA_SIZE - 1) {}
                        vPhotoData = New Byte(FP_DATA_SIZE - 1) {}

                        Array.Copy(mbytEnrollData, vEnrollData, FP_DATA_SIZE)
                        ' Each 4-byte integer becomes 5 bytes. An FP_DATA_SIZE source therefore
                        ' yields a buffer one quarter larger.
                        ConvFpDataToSaveInDbForCompatibility(vEnrollData, vfpUserFinger)
                        ' The whole encoded buffer is kept for Template_Tw.
                        vPhotoData = vfpUserFinger

                    ElseIf nBackupNumber = 12 Then
                        vEnrollData = New Byte(20080 - 1) {}
                        vPhotoData = New Byte(20080 - 1) {}
                        Array.Copy(mbytEnrollData, vEnrollData, 20080)
                        Array.Copy(vEnrollData, vPhotoData, 20080)

                    ElseIf (nBackupNumber = 20) Then
                        vEnrollData = New Byte(VEIN_DATA_SIZE - 1) {}
                        vPhotoData = New Byte(VEIN_DATA_SIZE - 1) {}

                        Array.Copy(mbytEnrollData, vEnrollData, VEIN_DATA_SIZE)
                        Array.Copy(vEnrollData, vPhotoData, VEIN_DATA_SIZE)

                    End If
                    strUserCard = vUserCard

                    ' The backup slot number and the privilege are carried as text into the
                    ' FingerNumber and Privilege columns.
                    strFirstName = nBackupNumber
                    strLastName = bytPrivilege

                    ' The photo is fetched only with backup 0, so it is requested at most once per
                    ' user rather than once per finger. Other records store no photo byte.
                    strFaceImage = ""
                    If nBackupNumber = 0 Then
                        ' The first call uses a 5-byte buffer. After it succeeds, vPhotoState is
                        ' taken as the photo's byte count, and the buffer is resized to that
                        ' length before the second call fills it.
                        ReDim mbytPhotoImage(4)
                        vPhotoState = 0
                        lngFalse = F9.FK_GetEnrollPhoto(vResult, lngEnrollNo, mbytPhotoImage, vPhotoState)

                        If lngFalse = FK_ERROR.RUN_SUCCESS Then
                            ReDim mbytPhotoImage(vPhotoState - 1)
                            lngFalse = F9.FK_GetEnrollPhoto(vResult, lngEnrollNo, mbytPhotoImage, vPhotoState)
                            ' vPhotoState is reset to the actual buffer length. The first byte is
                            ' stored only when the buffer holds more than one byte, and it is
                            ' stored as its decimal text.
                            vPhotoState = UBound(mbytPhotoImage) + 1
                            If vPhotoState > 1 Then
                                strFaceImage = mbytPhotoImage(0)
                            End If
                        End If
                    End If
                    ds = Nothing

                    ' Most values are concatenated into the SQL text. The user name and the
                    ' template bytes go in as parameters, so the binary data never passes through
                    ' string conversion.
                    strSD1 = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template_Tw, FingerNumber, Privilege, Verifymode, Template_Face, DeviceType) values (" & strMachineNumber & ",'" & strEmpUserId & "', @UserName, @Template_Tw, '" & strFirstName & "', '" & strLastName & "', '" & strUserCard & "', '" & strFaceImage & "','F9')"
                    If servername = "Access" Then
                        If Common.con1.State = ConnectionState.Open Then
                        Else
                            Common.con1.Open()
                        End If
                        cmd1 = New OleDbCommand(strSD1, Common.con1)
                        Using ms As New IO.MemoryStream()
                            ' OleDb binds parameters by position, not by name, so they must be
                            ' added in the same order as @UserName and @Template_Tw appear in the
                            ' text.
                            cmd1.Parameters.AddWithValue("@UserName", strUserName)
                            cmd1.Parameters.Add("@Template_Tw", OleDbType.VarBinary).Value = vPhotoData
                            cmd1.ExecuteNonQuery()
                        End Using
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Else
                        If Common.con.State = ConnectionState.Open Then
                        Else
                            Common.con.Open()
                        End If
                        cmd = New SqlClient.SqlCommand(strSD1, Common.con)
                        Using ms As New IO.MemoryStream()
                            cmd.Parameters.AddWithValue("@UserName", strUserName)
                            cmd.Parameters.Add("@Template_Tw", SqlDbType.VarBinary).Value = vPhotoData
                            cmd.ExecuteNonQuery()
                        End Using
                        If Common.con.State <> ConnectionState.Closed Then
                            Common.con.Close()
                        End If
                    End If
                End If

                ' The zero-padded number is turned back into a plain number through Double to drop
                ' leading zeros. For example, "000000000057" becomes "57", which is added as
                ' "57;".
                strEmpUserId = lngEnrollNo.ToString("000000000000")
                If IsNumeric(strEmpUserId) Then
                    strEmpUserId = Convert.ToDouble(strEmpUserId)
                End If

                ' This runs on every pass, including passes whose data read failed, so a user with
                ' several slots appears once per slot.
                paycodelist.Add(strEmpUserId & ";")
                CNT = CNT + 1
            Loop
            Finally

            ' Re-enables the device and releases the connection once the enumeration ends or fails.
            lngFalse = F9.FK_EnableDevice(vResult, 1)
            Call F9.FK_DisConnect(vResult)

            ' Restoring the cursor in the Finally block means it is reset even if a database call
            ' throws during the loop.
            Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Downloads one user, given by mEnrollNumber, by asking for each backup slot from 0 to
    ''' BACKUP_CARD in turn instead of enumerating. Slots the device cannot return are skipped. Each
    ''' slot it returns replaces its fptable row.
    ''' </summary>
    Private Sub cmdGetAllEnrollData_F9_ONE(ByVal mMachine_ID As Long, ByVal mEnrollNumber As String, ByRef paycodelist As List(Of String), ByVal F9 As mdlPublic_f9, ByVal mnCommHandleIndex As Long)

        Dim strSD1 As String = ""
        Dim lngEnrollNo As Long
        Dim strBackupNo As String
        Dim strEnrollNo As String
        Dim blnRecordExists As Boolean
        Dim lngFalse As Long
        Dim sadap As SqlClient.SqlDataAdapter
        Dim oadap As OleDbDataAdapter
        Dim ds As DataSet = New DataSet
        Dim ssql2 As String
        Dim lngBackupNo As Long
        Dim strMachineNumber As String

        Dim ppwd As DataSet = New DataSet
        Dim pact As DataSet = New DataSet

        Dim strFirstName As String
        Dim strLastName As String
        Dim strFaceImage As String
        Dim strPassword As String

        Dim strEmpUserId As String
        Dim strUserCard As String
        Dim strUserName As String
        Dim vBrightness As Long

        Dim vUserCard As Long
        Dim vUserFinger As Byte()
        Dim vfpUserFinger As Byte()

        Dim lngTemp As Long
        Dim vEnrollData() As Byte
        Dim vPhotoState As Long
        Dim vPhotoData() As Byte

        ' mEnrollNumber is converted implicitly to Long for the numeric SDK call and the 12-digit
        ' padding, and is kept as a string for the string-ID call.
        lngEnrollNo = mEnrollNumber
        strEnrollNo = mEnrollNumber
        ' Here a return of 0 or any negative value is treated as a connection failure.
        lngFalse = F9.FK_EnableDevice(mnCommHandleIndex, 0)
        If lngFalse <= 0 Then
            Call XtraMessageBox.Show(ulf, "<size=10>Unable to connect Device Id " & mMachine_ID & "</size>", "<size=9>Information</size>")
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            blnRecordExists = False

            Dim isSupportedStringId As Integer = F9.FK_GetIsSupportStringID(mnCommHandleIndex)
            Dim bIsSupportedStringID As Boolean

            If isSupportedStringId = 1 Then
                bIsSupportedStringID = True
            Else
                bIsSupportedStringID = False
            End If

            Dim i As Integer
            ' Every slot up to BACKUP_CARD is requested whether or not the user has it. A failed
            ' read leaves only the paycodelist entry for that pass.
            For i = 0 To BACKUP_CARD
                lngBackupNo = i

                If bIsSupportedStringID = True Then
                    ' lngTemp receives the privilege, which is later written to the Privilege
                    ' column.
                    lngFalse = F9.FK_GetEnrollData_StringID(mnCommHandleIndex, strEnrollNo, lngBackupNo, lngTemp, mbytEnrollData, mlngPasswordData)
                    lngEnrollNo = strEnrollNo.Trim
                Else
                    lngFalse = F9.FK_GetEnrollData(mnCommHandleIndex, lngEnrollNo, lngBackupNo, lngTemp, mbytEnrollData, mlngPasswordData)
                End If

                If lngFalse <> FK_ERROR.RUN_SUCCESS Then
                Else
                    XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & lngEnrollNo & " From Device No. " & mMachine_ID
                    ' Only the status label is updated here. No total count is known for a single
                    ' user.
                    Application.DoEvents()
                    ppwd = New DataSet
                    strSD1 = "select empname from tblemployee where presentcardno='" & lngEnrollNo.ToString("000000000000") & "'"

                    If servername = "Access" Then
                        oadap = New OleDbDataAdapter(strSD1, Common.con1)
                        oadap.Fill(ppwd)
                    Else
                        sadap = New SqlClient.SqlDataAdapter(strSD1, Common.con)
                        sadap.Fill(ppwd)
                    End If


                    strSD1 = "select * from fptable where Enrollnumber='" & lngEnrollNo.ToString("000000000000") & "' and FingerNumber=" & lngBackupNo.ToString & " and DeviceType ='F9' and EMachineNumber='" & mMachine_ID & "'"

                    pact = New DataSet
                    If servername = "Access" Then
                        oadap = New OleDbDataAdapter(strSD1, Common.con1)
                        oadap.Fill(pact)
                    Else
                        sadap = New SqlClient.SqlDataAdapter(strSD1, Common.con)
                        sadap.Fill(pact)
                    End If

                    ' Deleting the old row before inserting keeps one row per enroll number, slot,
                    ' device type and machine.
                    If pact.Tables(0).Rows.Count > 0 Then
                        strSD1 = "DELETE FROM FPTABLE WHERE Enrollnumber='" & lngEnrollNo.ToString("000000000000") & "' and FingerNumber=" & lngBackupNo.ToString & " and DeviceType ='F9' and EMachineNumber='" & mMachine_ID & "'"

                        If servername = "Access" Then
                            If Common.con1.State = ConnectionState.Open Then
                            Else
                                Common.con1.Open()
                            End If
                            cmd1 = New OleDbCommand(strSD1, Common.con1)

                            cmd1.ExecuteNonQuery()
                            If Common.con1.State <> ConnectionState.Closed Then
                                Common.con1.Close()
                            End If
                        Else

                            If Common.con.State = ConnectionState.Open Then
                            Else
                                Common.con.Open()
                            End If
                            cmd = New SqlClient.SqlCommand(strSD1, Common.con)

                            cmd.ExecuteNonQuery()
                            If Common.con.State <> ConnectionState.Closed Then
                                Common.con.Close()
                            End If
                        End If
                    End If

                    pact = New DataSet
                    ds = New DataSet

                    strSD1 = "select * from fptable"

                    strMachineNumber = mMachine_ID.ToString

                    strEmpUserId = Format(CStr(lngEnrollNo), "000000000000")
                    strEmpUserId = lngEnrollNo.ToString("000000000000")

                    If ppwd.Tables(0).Rows.Count > 0 Then
                        strUserName = ppwd.Tables(0).Rows(0).Item("empname").ToString().Trim
                    Else
                        strUserName = ""
                    End If

                    ' As in the all-users download, fingerprints are written to Template_Tw in the
                    ' 5-byte encoded form. Other slots keep the raw device bytes.
                    If lngBackupNo = 10 Or lngBackupNo = 11 Then
                        vEnrollData = New Byte(PWD_DATA_SIZE - 1) {}
                        Array.Copy(mbytEnrollData, vEnrollData, PWD_DATA_SIZE)

                        strPassword = System.Text.Encoding.UTF8.GetString(vEnrollData, 0, vEnrollData.Length)

                    ElseIf (lngBackupNo >= 0) And (lngBackupNo <= 9) Then

                        vEnrollData = New Byte(FP_DATA_SIZE - 1) {}
                        vfpUserFinger = New Byte(FP_DATA_SIZE - 1) {}

                        Array.Copy(mbytEnrollData, vEnrollData, FP_DATA_SIZE)
                        ConvFpDataToSaveInDbForCompatibility(vEnrollData, vfpUserFinger)
                        strPassword = System.Text.Encoding.UTF8.GetString(vEnrollData, 0, vEnrollData.Length)
                        ' After encoding, vEnrollData points to the 5-bytes-per-integer buffer,
                        ' and that buffer is what the insert binds to Template_Tw.
                        vEnrollData = vfpUserFinger

                    ElseIf lngBackupNo = 12 Then
                        vEnrollData = New Byte(20080 - 1) {}

                        Array.Copy(mbytEnrollData, vEnrollData, 20080)
                        strPassword = System.Text.Encoding.UTF8.GetString(vEnrollData, 0, vEnrollData.Length)

                    ElseIf (lngBackupNo = 20) Then
                        vEnrollData = New Byte(VEIN_DATA_SIZE - 1) {}

                        Array.Copy(mbytEnrollData, vEnrollData, VEIN_DATA_SIZE)
                        strPassword = System.Text.Encoding.UTF8.GetString(vEnrollData, 0, vEnrollData.Length)

                    End If

                    strUserCard = vUserCard
                    ds = Nothing

                    ' FingerNumber gets the slot number and Privilege gets the value returned into
                    ' lngTemp.
                    strFirstName = lngBackupNo
                    strLastName = lngTemp
                    strSD1 = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template_Tw, FingerNumber, Privilege, Verifymode, Template_Face, DeviceType) values (" & strMachineNumber & ",'" & strEmpUserId & "', @UserName, @Template_Tw, '" & strFirstName & "', '" & strLastName & "', '" & strUserCard & "', '" & strFaceImage & "','F9')"

                    If servername = "Access" Then
                        ' The connection is opened directly before the insert and closed right
                        ' after the command runs.
                        Common.con1.Open()
                        cmd1 = New OleDbCommand(strSD1, Common.con1)
                        Using ms As New IO.MemoryStream()
                            ' Parameter order matches the placeholder order, which OleDb requires
                            ' because it binds by position.
                            cmd1.Parameters.AddWithValue("@UserName", strUserName)
                            cmd1.Parameters.Add("@Template_Tw", OleDbType.VarBinary).Value = vEnrollData
                            cmd1.ExecuteNonQuery()
                            Common.con1.Close()
                        End Using
                    Else
                        Common.con.Open()
                        cmd = New SqlClient.SqlCommand(strSD1, Common.con)
                        Using ms As New IO.MemoryStream()
                            cmd.Parameters.AddWithValue("@UserName", strUserName)
                            cmd.Parameters.Add("@Template_Tw", SqlDbType.VarBinary).Value = vEnrollData
                            cmd.ExecuteNonQuery()
                        End Using
                        Common.con.Close()
                    End If
                End If

                ' Leading zeros are dropped through Double, so the entry matches the form the
                ' all-users routine produces.
                If IsNumeric(strEmpUserId) Then
                    strEmpUserId = Convert.ToDouble(strEmpUserId)
                End If

                ' One entry is added per slot pass, whether or not that slot held data.
                paycodelist.Add(strEmpUserId & ";")

            Next
            ' The device is re-enabled and the connection released only after all slots have been
            ' requested.
            lngFalse = F9.FK_EnableDevice(mnCommHandleIndex, 1)
            Call F9.FK_DisConnect(mnCommHandleIndex)
            Me.Cursor = Cursors.Default

        End If

    End Sub


    ''' <summary>
    ''' Re-encodes a byte buffer of 4-byte integers into 5 bytes per integer: a sign flag byte
    ''' followed by the magnitude, most significant byte first. The result replaces abytDest.
    ''' </summary>
    Private Sub ConvFpDataToSaveInDbForCompatibility(ByRef abytSrc() As Byte, ByRef abytDest() As Byte)

        Dim lngFpReq As Long
        Dim lngDestBufSize As Long
        Dim abytTmp() As Byte
        Dim lngSrc As Integer
        Dim bytTmp() As Byte

        Dim i As Integer

        ' The / operator divides as floating point, and the result is rounded when stored into the
        ' Long. A 1,600-byte source gives 400 integers and a 2,000-byte result.
        lngFpReq = abytSrc.Length / 4

        lngDestBufSize = lngFpReq * 5
        ReDim abytTmp(lngDestBufSize - 1)

        For i = 0 To lngFpReq - 1
            ReDim bytTmp(3)
            bytTmp(0) = abytSrc(i * 4)
            bytTmp(1) = abytSrc(i * 4 + 1)
            bytTmp(2) = abytSrc(i * 4 + 2)
            bytTmp(3) = abytSrc(i * 4 + 3)
            ' ToInt32 reads the four bytes in the machine's byte order, which is little-endian on
            ' the usual .NET platforms.
            lngSrc = BitConverter.ToInt32(bytTmp, 0)

            ' Flag 1 marks a non-negative value, 0 a negative value stored as its magnitude, and 2
            ' the one value, Int32.MinValue, whose magnitude does not fit in Int32.
            abytTmp(i * 5) = 1

            If lngSrc < 0 Then
                If lngSrc = -2147483648 Then
                    abytTmp(i * 5) = 2
                    ' Int32.MinValue cannot be negated, so it is stored as Int32.MaxValue with
                    ' flag 2. For example, it encodes as 2, 7F, FF, FF, FF in hex.
                    lngSrc = 2147483647

                Else
                    abytTmp(i * 5) = 0
                    ' For example, -5 becomes flag 0 followed by 0, 0, 0, 5.
                    lngSrc = -lngSrc
                End If
            End If

            bytTmp = BitConverter.GetBytes(lngSrc)
            ' GetBytes returns least significant byte first, and indexes 3 down to 0 reverse that.
            ' Value 5 is therefore written as 1, 0, 0, 0, 5.
            abytTmp(i * 5 + 1) = bytTmp(3)
            abytTmp(i * 5 + 2) = bytTmp(2)
            abytTmp(i * 5 + 3) = bytTmp(1)
            abytTmp(i * 5 + 4) = bytTmp(0)
        Next i

        abytDest = abytTmp

    End Sub

    ''' <summary>
    ''' Same 5-bytes-per-integer encoding as ConvFpDataToSaveInDbForCompatibility, with the output
    ''' buffer likewise exactly lngFpReq × 5 bytes. Here the caller's source array is passed ByVal.
    ''' </summary>
    Private Sub convFpDataToSaveInDbForCompatibility_ATF686n(ByVal abytSrc() As Byte, ByRef abytDest() As Byte)

        Dim lngFpReq As Integer
        Dim lngDestBufSize As Integer
        Dim abytTmp() As Byte
        Dim lngSrc As Integer
        Dim bytTmp() As Byte

        Dim i As Integer

        ' Integer division drops any trailing bytes that do not form a whole integer. For example,
        ' a 10-byte source gives 2 integers and a 10-byte result.
        lngFpReq = abytSrc.Length \ 4

        lngDestBufSize = lngFpReq * 5

        ReDim abytTmp(lngDestBufSize - 1)
        ' bytTmp is allocated once here. GetBytes later replaces it with another 4-byte array,
        ' which the next pass fills in place.
        ReDim bytTmp(3)

        For i = 0 To lngFpReq - 1
            bytTmp(0) = abytSrc(i * 4)
            bytTmp(1) = abytSrc(i * 4 + 1)
            bytTmp(2) = abytSrc(i * 4 + 2)
            bytTmp(3) = abytSrc(i * 4 + 3)
            lngSrc = BitConverter.ToInt32(bytTmp, 0)

            ' The flag byte starts at 1 for non-negative values and is overwritten only for
            ' negative inputs.
            abytTmp(i * 5) = 1

            If lngSrc < 0 Then
                If lngSrc = -2147483648 Then

                    ' Int32.MinValue has no positive counterpart in Int32, so flag 2 with
                    ' Int32.MaxValue stands for it in the output.
                    abytTmp(i * 5) = 2
                    lngSrc = 2147483647


                Else

                    abytTmp(i * 5) = 0

                    ' Other negative values keep flag 0 and store their absolute value. For
                    ' example, -300 becomes 0, 0, 0, 1, 2C in hex.
                    lngSrc = -lngSrc
                End If
            End If

            bytTmp = BitConverter.GetBytes(lngSrc)
            ' The four bytes are written in reverse of GetBytes' order, which puts the most
            ' significant byte first.
            abytTmp(i * 5 + 1) = bytTmp(3)
            abytTmp(i * 5 + 2) = bytTmp(2)
            abytTmp(i * 5 + 3) = bytTmp(1)
            abytTmp(i * 5 + 4) = bytTmp(0)
        Next i

        ' abytDest is replaced with the new array, so the caller's reference points to the encoded
        ' buffer.
        abytDest = abytTmp

    End Sub

    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleDownloadAll.Toggled
        ' When the download-all toggle is on, the single-user label and text box are hidden,
        ' because no user number is needed. They reappear when it is switched off.
        If ToggleDownloadAll.IsOn Then
            LabelControl1.Visible = False
            TextSelectUser.Visible = False
        Else
            LabelControl1.Visible = True
            TextSelectUser.Visible = True
        End If
    End Sub

End Class
