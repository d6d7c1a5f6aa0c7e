' Downloads enrollment records from a connected VF biometric device into fptable. One routine
' stores every record the device lists, and the other tries every index for one enroll number.
' Both follow the same sequence: disable the device through mdlFunction_VF, read its user list,
' fetch a record total for the progress labels, then for each record fetch the data, look up the
' employee name, delete any matching VF row and insert a fresh one. Device data comes back through
' the class-level buffers mbytEnrollData, mlngPasswordData and mbytPhotoImage, and servername
' chooses between the Access pair con1/cmd1 and the SQL Server pair con/cmd. Each processed
' record's enroll number is appended to the caller's paycodelist, and D2B separately turns a
' number into its binary digits.
Imports DevExpress
Imports System.IO
Imports System.Data.OleDb

Imports dralaVia.mdlLogs
Imports dralaVia.mdlFunction
Imports System.Data.SqlClient

Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports System.Text


Partial Public Class XtraFringerDataMgmt
    Inherits XtraForm

    ' FingerPrint Sensor FK and VF30 ---------------------------------------------------------------

    'COMMANDS to download from the currently connected device -------------------------------------------------------------------------------
    Private Sub cmdGetAllEnrollData_BIO_all_VF(ByVal mMachine_ID As Long, ByVal vResult As Long, ByRef paycodelist As List(Of String))
        ' Walks the device's full user list with FK_GetAllUserID and stores each returned template
        ' in fptable. vResult is the port handle passed to every device call, and mMachine_ID is
        ' written as EMachineNumber.
        Dim mResultCode As Long

        Dim vnEnrollNumber As Long
        Dim vnFingerIndex As Long
        Dim vnMachinePrivilege As Long
        Dim vbEnabled As Integer
        Dim tnPhotoSize As Long

        Dim cn_String As String
        Dim query As String
        Dim insertSql As String
        cn_String = ""
        query = ""

        Dim c_flg As Boolean ', UpdateFlag As Boolean
        Dim dst As New DataSet()
        Dim dst1 As New DataSet()
        Dim dstFP As New DataSet()
        Dim mResult As Long

        Dim vnMachineNumber As Long
        Dim vnLastEnrollNumber As Long
        Dim vnFingerNumber As Long
        Dim vnPrivilege As Long
        Dim vnPassword As Long
        Dim vnEnableFlag As Long
        Dim mComPort As Long
        Dim tbuf As Byte()
        Dim tbuf1 As Byte()
        Dim tbuf2 As Byte()
        Dim tmbytBackupNumber As String
        Dim tenrollnumber As String
        Dim vnCardNumber As Long

        vnMachineNumber = mMachine_ID
        mComPort = vResult

        Dim mdlFunctionVF30 As New mdlFunction_VF                 'fngr30-----------

        'function FK_EnableDevice minus value means Fail else success
        mResult = mdlFunctionVF30.FK_EnableDevice(mComPort, 0)
        ' A negative result from the enable call with flag 0 ends the method before any read, so
        ' paycodelist is left untouched.
        If mResult < 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Unable to connect Device Id " & mMachine_ID & "</size>", "<size=9>Information</size>")
            Exit Sub
        End If
        '-----------------
        'function FK_ReadAllUserID minus value means Fail else success
        mResult = mdlFunctionVF30.FK_ReadAllUserID(mComPort)
        ' Any result below 1 counts as failure here, so a return of 0 also takes the error path.
        If mResult >= 1 Then 'No error in reading 

        Else
            XtraMessageBox.Show(ulf, "<size=10>Unable to Read users from Device</size>", "<size=9>Information</size>")
            ' On this failure path the device is enabled again with flag 1 and disconnected before
            ' returning.
            mResult = mdlFunctionVF30.FK_EnableDevice(mComPort, 1)
            mdlFunctionVF30.FK_DisConnect(mComPort)
            Exit Sub
        End If
        Dim mvntotalrecord As Integer = 0
        Dim counter As Integer = 0
        Dim mtotalrecord As Integer
        ' The value read with status argument 2 is used only as the total in the progress label.
        ' If the call does not return 1, the label shows a total of 0.
        mResult = mdlFunctionVF30.FK_GetDeviceStatus(mComPort, 2, mtotalrecord)
        If mResult = 1 Then
            mvntotalrecord = mtotalrecord
        End If
        Me.Cursor = Cursors.WaitCursor
        c_flg = False
        insertSql = ""
        Do
            Try
                ' Each call returns the next enroll number and index from the list loaded by
                ' FK_ReadAllUserID. Any result other than 1 ends the loop, and -7 is stored as 1
                ' before leaving.
                mResult = mdlFunctionVF30.FK_GetAllUserID(mComPort, vnEnrollNumber, vnFingerIndex, vnMachinePrivilege, vbEnabled)
                If mResult <> 1 Then
                    If mResult = -7 Then
                        mResult = 1
                    End If
                    Exit Do
                End If

                Dim mdtId As String
                ' FK_GetEnrollData fills the class-level mbytEnrollData and mlngPasswordData for
                ' this enroll number and index, and the code below reads both.
                mResult = mdlFunctionVF30.FK_GetEnrollData(mComPort, vnEnrollNumber, vnFingerIndex, vnMachinePrivilege, mbytEnrollData, mlngPasswordData)
                If mResult <> 1 Then
                    ' A record whose data could not be read is skipped and adds no entry to
                    ' paycodelist.
                    Continue Do
                End If
                mdtId = ""
                ' Only index 11 sets a card value, so every other index inserts an empty
                ' CardNumber.
                If vnFingerIndex = 11 Then mdtId = mlngPasswordData

                XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & vnEnrollNumber & " From Device No. " & mMachine_ID
                XtraMasterTest.LabelControlCount.Text = "Downloading " & counter + 1 & " of " & mvntotalrecord
                ' DoEvents lets the progress labels repaint while this loop keeps the UI thread
                ' busy.
                Application.DoEvents()

                'name from tblemployee
                dst1 = New DataSet
                ' Enroll numbers are padded to twelve digits to match presentcardno, so 4521 is
                ' looked up as 000000004521.
                cn_String = "select empname from tblemployee where presentcardno='" & vnEnrollNumber.ToString("000000000000") & "'"
                If servername = "Access" Then
                    Dim adapA1 As OleDbDataAdapter
                    adapA1 = New OleDbDataAdapter(cn_String, con1)
                    adapA1.Fill(dst1)
                Else
                    Dim adap As SqlDataAdapter
                    adap = New SqlDataAdapter(cn_String, con)
                    adap.Fill(dst1)
                End If

                'delete existing entries first command here
                cn_String = "select * from fptable where Enrollnumber='" & vnEnrollNumber.ToString("000000000000") & "' and FingerNumber=" & vnFingerIndex & " and DeviceType ='VF' and EMachineNumber='" & mMachine_ID & "'"
                dstFP = New DataSet
                If servername = "Access" Then
                    ' The Access form writes the machine number as a bare numeric literal, while
                    ' the SQL Server form above quotes it as text.
                    cn_String = "select * from fptable where Enrollnumber='" & vnEnrollNumber.ToString("000000000000") & "' and FingerNumber=" & vnFingerIndex & " and DeviceType ='VF' and EMachineNumber=" & mMachine_ID & ""
                    Dim adapA1 As OleDbDataAdapter
                    adapA1 = New OleDbDataAdapter(cn_String, con1)
                    adapA1.Fill(dstFP)
                Else
                    Dim adap As SqlDataAdapter
                    adap = New SqlDataAdapter(cn_String, con)
                    adap.Fill(dstFP)
                End If
                ' The delete runs only when the select found a matching row, so a record new to
                ' fptable goes straight to the insert.
                If dstFP.Tables(0).Rows.Count > 0 Then
                    ' This delete matches the VF rows for this enroll number and index on this
                    ' machine.
                    cn_String = "DELETE FROM FPTABLE WHERE Enrollnumber='" & vnEnrollNumber.ToString("000000000000") & "' and FingerNumber=" & vnFingerIndex & " and DeviceType ='VF' and EMachineNumber='" & mMachine_ID & "'"
                    If servername = "Access" Then
                        cn_String = "DELETE FROM FPTABLE WHERE Enrollnumber='" & vnEnrollNumber.ToString("000000000000") & "' and FingerNumber=" & vnFingerIndex & " and DeviceType ='VF' and EMachineNumber=" & mMachine_ID & ""
                        ' Each command opens the shared connection if it is not open and closes it
                        ' right after, so no connection stays open between records.
                        If con1.State <> ConnectionState.Open Then con1.Open()
                        cmd1 = New OleDbCommand(cn_String, con1)
                        cmd1.ExecuteNonQuery()
                        If con1.State <> ConnectionState.Closed Then con1.Close()
                    Else
                        If con.State <> ConnectionState.Open Then con.Open()
                        cmd = New SqlCommand(cn_String, con)
                        cmd.ExecuteNonQuery()
                        If con.State <> ConnectionState.Closed Then con.Close()
                    End If
                End If

                dstFP = New DataSet
                dst = New DataSet
                'Insert into fptable
                Dim sql_fp As String = "select * from fptable"
                Dim tmachinenumber As String
                Dim tfingerindex As String
                Dim tprivilege As String
                Dim tenablflag As String
                Dim tempName As String
                tmachinenumber = mMachine_ID
                tenrollnumber = vnEnrollNumber.ToString("000000000000")
                ' With no matching employee row, UserName is stored as an empty string.
                If dst1.Tables(0).Rows.Count > 0 Then
                    tempName = dst1.Tables(0).Rows(0)("empname").ToString.Trim
                Else
                    tempName = ""
                End If

                ' The stored bytes depend on the index. Indexes 10 and 11 take PWD_DATA_SIZE
                ' bytes, 0 to 9 take FP_DATA_SIZE bytes passed through
                ' ConvFpDataToSaveInDbForCompatibility, 30 takes 20080 bytes, and 20 takes
                ' VEIN_DATA_SIZE bytes.
                If vnFingerIndex = 10 Then
                    ReDim tbuf(PWD_DATA_SIZE - 1)
                    ReDim tbuf1(PWD_DATA_SIZE - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, PWD_DATA_SIZE)
                    System.Array.Copy(tbuf, tbuf1, PWD_DATA_SIZE)

                ElseIf (vnFingerIndex = 10 Or vnFingerIndex = 11) Then
                    ' Only index 11 reaches this branch, since index 10 is caught by the branch
                    ' above.
                    ReDim tbuf(PWD_DATA_SIZE - 1)
                    ReDim tbuf1(PWD_DATA_SIZE - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, PWD_DATA_SIZE)
                    System.Array.Copy(tbuf, tbuf1, PWD_DATA_SIZE)

                ElseIf (vnFingerIndex >= 0 And vnFingerIndex <= 9) Then
                    ReDim tbuf(FP_DATA_SIZE - 1)
                    ReDim tbuf2(FP_DATA_SIZE - 1)
                    ReDim tbuf1(FP_DATA_SIZE - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, FP_DATA_SIZE)
                    ' After this, tbuf1 refers to the converted array tbuf2, not to the raw copy
                    ' held in tbuf.
                    ConvFpDataToSaveInDbForCompatibility(tbuf, tbuf2)
                    tbuf1 = tbuf2
                ElseIf vnFingerIndex = 30 Then
                    ReDim tbuf(20080 - 1)
                    ReDim tbuf1(20080 - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, 20080)
                    System.Array.Copy(tbuf, tbuf1, 20080)
                ElseIf vnFingerIndex = 20 Then
                    ReDim tbuf(VEIN_DATA_SIZE - 1)
                    ReDim tbuf1(VEIN_DATA_SIZE - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, VEIN_DATA_SIZE)
                    System.Array.Copy(tbuf, tbuf1, VEIN_DATA_SIZE)

                End If
                tfingerindex = vnFingerIndex
                tprivilege = vnMachinePrivilege
                ' Verifymode receives vnEnableFlag, which this method never assigns, so it is
                ' stored as 0.
                tenablflag = vnEnableFlag
                tmbytBackupNumber = ""
                ' For index 0 the photo is read in two calls. The first, into a five-byte buffer,
                ' reports the size in tnPhotoSize, and the second reads into a buffer resized to
                ' that size.
                If vnFingerIndex = 0 Then
                    ReDim mbytPhotoImage(5 - 1)
                    tnPhotoSize = 0
                    mResultCode = mdlFunctionVF30.FK_GetEnrollPhoto(mComPort, vnEnrollNumber, mbytPhotoImage, tnPhotoSize)
                    If mResultCode <> 1 Then
                    Else
                        ReDim mbytPhotoImage(tnPhotoSize - 1)
                        mResultCode = mdlFunctionVF30.FK_GetEnrollPhoto(mComPort, vnEnrollNumber, mbytPhotoImage, tnPhotoSize)

                        ' Only a photo longer than one byte keeps its first byte, written into
                        ' Template_Face as decimal text; for example, byte value 200 is stored as
                        ' 200.
                        tnPhotoSize = UBound(mbytPhotoImage) + 1
                        If tnPhotoSize > 1 Then
                            tmbytBackupNumber = mbytPhotoImage(0)
                        End If
                    End If
                End If
                dst = Nothing
                ' Machine number, enroll number, index, privilege and flag are spliced into the
                ' SQL text, while the name, template bytes and card text go in as parameters.
                insertSql = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template_Tw, FingerNumber, Privilege, Verifymode, Template_Face, DeviceType, CardNumber) " &
                "values (" & tmachinenumber & ",'" & tenrollnumber & "', @UserName, @Template_Tw, '" & tfingerindex & "', '" & tprivilege & "', '" & tenablflag & "', '" & tmbytBackupNumber & "','VF',@CardNumber)"
                If servername = "Access" Then
                    If con1.State <> ConnectionState.Open Then con1.Open()
                    cmd1 = New OleDbCommand(insertSql, con1)
                    Using memstream As New MemoryStream
                        ' OleDb binds parameters by position, so they must be added in the order
                        ' @UserName, @Template_Tw, @CardNumber that they take in insertSql.
                        cmd1.Parameters.AddWithValue("@UserName", tempName)
                        cmd1.Parameters.Add("@Template_Tw", OleDb.OleDbType.VarBinary).Value = tbuf1
                        cmd1.Parameters.AddWithValue("@CardNumber", mdtId.Trim())
                        cmd1.ExecuteNonQuery()
                    End Using

                    If con1.State <> ConnectionState.Closed Then con1.Close()
                Else
                    If con.State <> ConnectionState.Open Then con.Open()
                    cmd = New SqlCommand(insertSql, con)
                    Using memstream As New MemoryStream
                        cmd.Parameters.AddWithValue("@UserName", tempName)
                        ' The template goes in as VarBinary, so the byte array chosen above is
                        ' written to Template_Tw as raw bytes.
                        cmd.Parameters.Add("@Template_Tw", SqlDbType.VarBinary).Value = tbuf1
                        cmd.Parameters.AddWithValue("@CardNumber", mdtId.Trim())
                        cmd.ExecuteNonQuery()
                    End Using
                    If con.State <> ConnectionState.Closed Then con.Close()
                End If
            Catch ex As Exception
                ' An exception is shown together with the SQL text, and the loop moves on to the
                ' next user.
                MsgBox(ex.Message & " " & insertSql)
            End Try

            ' Converting through Double drops the padding, so 000000004521 is appended as 4521.
            ' This append runs even when the Try block threw.
            If IsNumeric(tenrollnumber) Then
                tenrollnumber = Convert.ToDouble(tenrollnumber)
            End If
            paycodelist.Add(tenrollnumber & ";")
            counter = counter + 1

        Loop
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub cmdGetAllEnrollData_BIO_ONE_VF(ByVal mMachine_ID As Long, ByVal mEnrollNumber As String, ByRef paycodelist As List(Of String), ByVal vResult As Long)
        ' Tries every index from 0 to BACKUP_FACE for the single enroll number mEnrollNumber and
        ' stores each one the device returns in fptable, replacing the VF row for that index on
        ' this machine.
        Dim mResultCode As Long

        Dim vnEnrollNumber As Long
        Dim vnFingerIndex As Long
        Dim vnMachinePrivilege As Long
        Dim vbEnabled As Integer
        Dim tnPhotoSize As Long

        Dim cn_String = ""

        Dim c_flg As Boolean ', UpdateFlag As Boolean

        ' Convert.ToInt64 throws on a non-numeric mEnrollNumber, and this line sits outside any
        ' Try, so the exception reaches the caller.
        Dim lngEnrollNumber As Long = Convert.ToInt64(mEnrollNumber)
        Dim szEnrollNumber As String = mEnrollNumber

        Dim dst As New DataSet()
        Dim dst1 As New DataSet()
        Dim dstFP As New DataSet()

        Dim mResult As Long
        Dim vnMachineNumber As Long
        Dim vnLastEnrollNumber As Long
        Dim vnFingerNumber As Long
        Dim vnPrivilege As Long
        Dim vnPassword As Long
        Dim vnEnableFlag As Long
        Dim mComPort As Long
        Dim tbuf As Byte()
        Dim tbuf1 As Byte()
        Dim tbuf2 As Byte()
        Dim tmbytBackupNumber As String
        Dim tenrollnumber As String
        Dim vnCardNumber As Long

        vnMachineNumber = mMachine_ID
        mComPort = vResult

        Dim mdlFunctionVF30 As New mdlFunction_VF                 'fngr30-----------

        'function FK_EnableDevice minus value means Fail else success
        mResult = mdlFunctionVF30.FK_EnableDevice(mComPort, 0)
        If mResult < 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Unable to connect Device Id " & mMachine_ID & "</size>", "<size=9>Information</size>")
            Exit Sub
        End If
        '-----------------
        'function FK_ReadAllUserID minus value means Fail else success
        mResult = mdlFunctionVF30.FK_ReadAllUserID(mComPort)
        If mResult >= 1 Then 'No error in reading 

        Else
            XtraMessageBox.Show(ulf, "<size=10>Unable to Read users from Device</size>", "<size=9>Information</size>")
            ' The failure handling matches the all-users routine: enable again with flag 1,
            ' disconnect, then return.
            mResult = mdlFunctionVF30.FK_EnableDevice(mComPort, 1)
            mdlFunctionVF30.FK_DisConnect(mComPort)
            Exit Sub
        End If
        Dim mvntotalrecord As Integer = 0
        Dim counter As Integer = 0
        Dim mtotalrecord As Integer
        ' counter advances once per index tried, while the total comes from the device-wide count,
        ' so the label compares unlike quantities.
        mResult = mdlFunctionVF30.FK_GetDeviceStatus(mComPort, 2, mtotalrecord)
        If mResult = 1 Then
            mvntotalrecord = mtotalrecord
        End If
        Me.Cursor = Cursors.WaitCursor
        c_flg = False
        Dim counterid As Integer
        Dim mdtId As String
        ' Every index from 0 to BACKUP_FACE is requested in turn, whether or not the user has data
        ' stored there.
        For counterid = 0 To BACKUP_FACE
            Dim FingerNumber As Long
            FingerNumber = counterid
            Try
                mResult = mdlFunctionVF30.FK_GetEnrollData(mComPort, lngEnrollNumber, FingerNumber, vnMachinePrivilege, mbytEnrollData, mlngPasswordData)
                If mResult <> 1 Then
                    ' Exit Try jumps past End Try, so the paycodelist append below still runs for
                    ' this index.
                    Exit Try
                End If
                ' mdtId is declared outside the loop, so it is reset here on every index to keep
                ' one index's card text out of the next.
                mdtId = ""
                If FingerNumber = 11 Then
                    ' The whole buffer is decoded, and null characters are removed from the
                    ' card text passed to @CardNumber.
                    mdtId = System.Text.Encoding.UTF8.GetString(mbytEnrollData).Replace(vbNullChar, "").Trim()
                End If

                XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & lngEnrollNumber & " From Device No. " & mMachine_ID
                XtraMasterTest.LabelControlCount.Text = "Downloading " & counter + 1 & " of " & mvntotalrecord
                Application.DoEvents()
                'name from tblemployee
                dst1 = New DataSet
                ' The name lookup runs again for every index, although the enroll number stays the
                ' same throughout the loop.
                cn_String = "select empname from tblemployee where presentcardno='" & lngEnrollNumber.ToString("000000000000") & "'"
                If servername = "Access" Then
                    Dim adapA1 As OleDbDataAdapter
                    adapA1 = New OleDbDataAdapter(cn_String, con1)
                    adapA1.Fill(dst1)
                Else
                    Dim adap As SqlDataAdapter
                    adap = New SqlDataAdapter(cn_String, con)
                    adap.Fill(dst1)
                End If


                'delete existing entries first command here
                cn_String = "select * from fptable where Enrollnumber='" & lngEnrollNumber.ToString("000000000000") & "' and FingerNumber=" & FingerNumber & " and DeviceType ='VF'"
                dstFP = New DataSet
                If servername = "Access" Then
                    cn_String = "select * from fptable where Enrollnumber='" & lngEnrollNumber.ToString("000000000000") & "' and FingerNumber=" & FingerNumber & " and DeviceType ='VF' "
                    Dim adapA1 As OleDbDataAdapter
                    adapA1 = New OleDbDataAdapter(cn_String, con1)
                    adapA1.Fill(dstFP)
                Else
                    Dim adap As SqlDataAdapter
                    adap = New SqlDataAdapter(cn_String, con)
                    adap.Fill(dstFP)
                End If
                ' The select above matches rows on any machine, while this delete removes only
                ' those whose EMachineNumber is mMachine_ID.
                If dstFP.Tables(0).Rows.Count > 0 Then
                    ' This delete matches the VF rows for this enroll number and index on this
                    ' machine.
                    cn_String = "DELETE FROM FPTABLE WHERE Enrollnumber='" & lngEnrollNumber.ToString("000000000000") & "' and FingerNumber=" & FingerNumber & " and DeviceType ='VF' and EMachineNumber='" & mMachine_ID & "'"
                    If servername = "Access" Then
                        cn_String = "DELETE FROM FPTABLE WHERE Enrollnumber='" & lngEnrollNumber.ToString("000000000000") & "' and FingerNumber=" & FingerNumber & " and DeviceType ='VF' and EMachineNumber=" & mMachine_ID & ""
                        If con1.State <> ConnectionState.Open Then con1.Open()
                        cmd1 = New OleDbCommand(cn_String, con1)
                        cmd1.ExecuteNonQuery()
                        If con1.State <> ConnectionState.Closed Then con1.Close()
                    Else
                        If con.State <> ConnectionState.Open Then con.Open()
                        cmd = New SqlCommand(cn_String, con)
                        cmd.ExecuteNonQuery()
                        If con.State <> ConnectionState.Closed Then con.Close()
                    End If
                End If
                dstFP = New DataSet
                dst = New DataSet
                'Insert into fptable
                Dim sql_fp As String = "select * from fptable"
                Dim tmachinenumber As String
                Dim tfingerindex As String
                Dim tprivilege As String
                Dim tenablflag As String
                Dim tempName As String
                tmachinenumber = mMachine_ID
                tenrollnumber = lngEnrollNumber.ToString("000000000000")
                If dst1.Tables(0).Rows.Count > 0 Then
                    tempName = dst1.Tables(0).Rows(0)("empname").ToString.Trim
                Else
                    tempName = ""
                End If

                ' Index 10 data is decoded as ASCII with nulls removed and trimmed. If 24 or fewer
                ' characters remain, the insert is skipped: 30 such characters pass, 20 do not.
                If FingerNumber = 10 Then
                    ReDim tbuf(PWD_DATA_SIZE - 1)
                    ReDim tbuf1(PWD_DATA_SIZE - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, PWD_DATA_SIZE)
                    System.Array.Copy(tbuf, tbuf1, PWD_DATA_SIZE)

                    Dim str0 As String
                    str0 = System.Text.Encoding.ASCII.GetString(tbuf1)
                    Dim num As Integer = str0.Replace(vbNullChar, "").Trim.Length
                    If num <= 24 Then
                        Exit Try
                    End If
                ElseIf (FingerNumber = 10 Or FingerNumber = 11) Then
                    ' Only index 11 reaches here, and its decoded text must be longer than 17
                    ' characters to be stored.
                    ReDim tbuf(PWD_DATA_SIZE - 1)
                    ReDim tbuf1(PWD_DATA_SIZE - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, PWD_DATA_SIZE)
                    System.Array.Copy(tbuf, tbuf1, PWD_DATA_SIZE)

                    Dim str0 As String
                    str0 = System.Text.Encoding.ASCII.GetString(tbuf1)
                    Dim num As Integer = str0.Replace(vbNullChar, "").Trim.Length
                    If num <= 17 Then
                        Exit Try

                    End If
                ElseIf (FingerNumber >= 0 And FingerNumber <= 9) Then
                    ReDim tbuf(FP_DATA_SIZE - 1)
                    ReDim tbuf2(FP_DATA_SIZE - 1)
                    ReDim tbuf1(FP_DATA_SIZE - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, FP_DATA_SIZE)
                    ConvFpDataToSaveInDbForCompatibility(tbuf, tbuf2)
                    tbuf1 = tbuf2
                ElseIf FingerNumber = 30 Then
                    ReDim tbuf(20080 - 1)
                    ReDim tbuf1(20080 - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, 20080)
                    System.Array.Copy(tbuf, tbuf1, 20080)
                ElseIf FingerNumber = 20 Then
                    ReDim tbuf(VEIN_DATA_SIZE - 1)
                    ReDim tbuf1(VEIN_DATA_SIZE - 1)
                    System.Array.Copy(mbytEnrollData, tbuf, VEIN_DATA_SIZE)
                    System.Array.Copy(tbuf, tbuf1, VEIN_DATA_SIZE)
                ElseIf FingerNumber = BACKUP_FACE Then
                    ' The BACKUP_FACE index stores the whole buffer at its current length rather
                    ' than a fixed size.
                    ReDim tbuf1(mbytEnrollData.Length - 1)
                    System.Array.Copy(mbytEnrollData, tbuf1, mbytEnrollData.Length)
                End If
                tfingerindex = FingerNumber
                tprivilege = vnMachinePrivilege
                tenablflag = vnEnableFlag
                tmbytBackupNumber = ""
                ' The photo steps match the all-users routine: a size probe, a resize, a second
                ' read, and the first byte kept as text.
                If FingerNumber = 0 Then
                    ReDim mbytPhotoImage(5 - 1)
                    tnPhotoSize = 0
                    mResultCode = mdlFunctionVF30.FK_GetEnrollPhoto(mComPort, lngEnrollNumber, mbytPhotoImage, tnPhotoSize)
                    If mResultCode <> 1 Then
                    Else
                        ReDim mbytPhotoImage(tnPhotoSize - 1)
                        mResultCode = mdlFunctionVF30.FK_GetEnrollPhoto(mComPort, lngEnrollNumber, mbytPhotoImage, tnPhotoSize)

                        tnPhotoSize = UBound(mbytPhotoImage) + 1
                        If tnPhotoSize > 1 Then
                            tmbytBackupNumber = mbytPhotoImage(0)
                        End If
                    End If
                End If
                dst = Nothing
                Dim insertSql As String
                insertSql = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template_Tw, FingerNumber, Privilege, Verifymode, Template_Face, DeviceType,Cardnumber) " &
                "values (" & tmachinenumber & ",'" & tenrollnumber & "', @UserName, @Template_Tw, '" & tfingerindex & "', '" & tprivilege & "', '" & tenablflag & "', '" & tmbytBackupNumber & "','VF',@CardNumber)"
                If servername = "Access" Then
                    If con1.State <> ConnectionState.Open Then con1.Open()
                    cmd1 = New OleDbCommand(insertSql, con1)
                    Using memstream As New MemoryStream
                        cmd1.Parameters.AddWithValue("@UserName", tempName)
                        cmd1.Parameters.Add("@Template_Tw", OleDb.OleDbType.VarBinary).Value = tbuf1
                        ' The card text goes in as decoded above, already trimmed, with no extra
                        ' Trim at this point.
                        cmd1.Parameters.AddWithValue("@CardNumber", mdtId)
                        cmd1.ExecuteNonQuery()
                    End Using

                    If con1.State <> ConnectionState.Closed Then con1.Close()
                Else
                    If con.State <> ConnectionState.Open Then con.Open()
                    cmd = New SqlCommand(insertSql, con)
                    Using memstream As New MemoryStream
                        cmd.Parameters.AddWithValue("@UserName", tempName)
                        cmd.Parameters.Add("@Template_Tw", SqlDbType.VarBinary).Value = tbuf1
                        cmd.Parameters.AddWithValue("@CardNumber", mdtId)
                        cmd.ExecuteNonQuery()
                    End Using
                    If con.State <> ConnectionState.Closed Then con.Close()
                End If
            Catch ex As Exception
                ' Only the exception message is shown here, without the SQL text, and the loop
                ' goes on to the next index.
                MsgBox(ex.Message)
            End Try

            ' Every index passes through here, including skipped ones, so one enroll number can be
            ' appended to paycodelist several times.
            If IsNumeric(tenrollnumber) Then
                tenrollnumber = Convert.ToDouble(tenrollnumber)
            End If
            paycodelist.Add(tenrollnumber & ";")
            counter = counter + 1
        Next

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Builds the binary digits of D by taking each remainder mod 2 and putting it in front. For 6:
    ''' remainder 0 leaves 3, remainder 1 leaves 1, remainder 1 leaves 0, giving 110. A D of zero or
    ''' below returns an empty string.
    ''' </summary>
    Public Function D2B(ByVal D As Long) As String
        Dim s As String
        s = ""
        While (D > 0)
            s = (D Mod 2).ToString + s
            D = D \ 2

        End While
        D2B = s
    End Function

End Class
