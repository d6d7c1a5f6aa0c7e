' Pulls enrolled biometric records from a fingerprint and face clock through the AxFP_CLOCK1
' control and writes them into the fptable table, using Access over con1 or SQL Server over con
' depending on servername. Both routines disable the device and ask it to load its user list. They
' then take one record per call until the device returns False, fetching a fingerprint template, a
' face photo or card data for each record. For every record they look up the employee name by the
' padded enroll number, delete any matching fptable row and insert a fresh one, so downloading
' again replaces rows instead of duplicating them. Progress appears on the XtraMasterTest labels,
' and Application.DoEvents keeps the form responsive while the loop runs.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Long-ID download, where enroll numbers come back as strings through a VariantWrapper. A
    ''' non-blank mEnrollNumber limits the work to that one user; a blank one processes everyone.
    ''' For each record, the set bit in FingerID picks one of three fetch paths. The shared While
    ''' block then saves the row and tries once more for a face photo, which it stores as finger 50.
    ''' </summary>
    Private Sub cmdGetAllEnrollData_TF01_ONE(ByVal mMachine_ID As Long, ByVal mEnrollNumber As String, ByRef paycodelist As List(Of String), ByVal vResult As Long)
        Dim AccessOcx As String = ""
        Dim mEnrollNumber1 As String = mEnrollNumber
        Dim mPrivilage As Long, mHave_face As Boolean, mHave_Template As Boolean
        Dim ds As New DataSet, ds1 As New DataSet, ds2 As New DataSet
        Dim i As Long, Template1 As Byte(), Template2 As Byte(), Template3 As Byte(), Template4 As Byte(), Template5 As Byte(), Template6 As Byte(), Template7 As Byte(), Template8 As Byte(), Template9 As Byte()
        Dim Enroll1, CardNo As String
        Dim Tmp0, Tmp1, Tmp2, Tmp3, Tmp4 As Long
        Dim Enroll As String = ""
        Dim FingerID As Integer = 0
        Dim Privilege As Integer = 0
        Dim Template As Integer = 0
        Dim Template_Len As Integer = 0
        Dim Cardnumber As Long = 0
        Dim mErrorOnDownload As Boolean = False
        Dim bfacedownloaded As Boolean = False
        Dim vRet As Boolean
        i = mMachine_ID
        Dim mTotalRecords As Integer
        ' DisableDevice must succeed before any read; on failure the method shows the device id
        ' and returns without touching the database.
        If Not DisableDevice(mMachine_ID) Then
            XtraMessageBox.Show(ulf, "<size=10>" & "Unable to connect Device Id " & mMachine_ID & "</size>", "<size=9>Information</size>")
            Exit Sub
        End If

        ' ReadAllUserIDLongID loads the user list that GetAllUserIDLongID then walks; if it fails,
        ' the device is re-enabled and the port closed before returning.
        If Not AxFP_CLOCK1.ReadAllUserIDLongID(mMachine_ID) Then
            XtraMessageBox.Show(ulf, "<size=10>" & "Unable to Read users from Device" & "</size>", "<size=9>Information</size>")
            AxFP_CLOCK1.EnableDevice(mMachine_ID, 1)
            AxFP_CLOCK1.CloseCommPort()
            Exit Sub
        End If

        Dim mValue As Integer
        'counting Start
        Dim mTempTotalCount As Integer = 0
        ' The value GetDeviceStatus reports is used only as the total in the progress text, and it
        ' stays 0 when the call fails.
        If AxFP_CLOCK1.GetDeviceStatus(mMachine_ID, 2, mValue) = True Then
            mTempTotalCount = mValue
        End If
        Dim mTempIndex As Integer = 0


        'counting End

        Me.Cursor = Cursors.WaitCursor

        Do
            FingerID = 0
            Dim Buffer(354) As Integer
            Dim BufferStr As String = ""
            Dim tmpStr As String = ""
            ' Wrapping the string in a VariantWrapper lets the COM control write the record's ID
            ' back into vEnrollNumber by reference.
            Dim vEnrollNumber As Object = New VariantWrapper(tmpStr)
            ' False ends the walk through Exit Do; vRet is not reassigned later in the body, so
            ' Loop While vRet does not end it otherwise.
            vRet = AxFP_CLOCK1.GetAllUserIDLongID(mMachine_ID, vEnrollNumber, FingerID, Privilege, Template_Len)
            If Not vRet Then
                mErrorOnDownload = True
                Exit Do
            End If
            ' The trimmed filter is compared with the raw device ID before any padding, so the
            ' filter must be given in the device's unpadded form.
            If mEnrollNumber1.Trim <> "" Then
                If mEnrollNumber1.Trim <> vEnrollNumber.ToString Then
                    GoTo NextStep
                End If
            End If

            BufferStr = ""
            Tmp0 = 0 : Tmp1 = 0
            ' FingerID arrives as a bit field. The string from D2B is scanned from its last
            ' character backward, and the first position k holding "1" sets FingerID to k-1 for k
            ' from 1 to 12, or to 50 (face) for k = 16. For example, "100" hits at k = 3, so
            ' FingerID becomes 2. If no handled position is set, FingerID keeps the value the
            ' device returned.
            BufferStr = D2B(FingerID)
            For k As Integer = 1 To BufferStr.Length
                Tmp0 = BufferStr.Substring(BufferStr.Length - k, 1)
                Tmp1 = -1
                Select Case k
                    Case 1
                        If Tmp0 = 1 Then Tmp1 = 0
                    Case 2
                        If Tmp0 = 1 Then Tmp1 = 1
                    Case 3
                        If Tmp0 = 1 Then Tmp1 = 2
                    Case 4
                        If Tmp0 = 1 Then Tmp1 = 3
                    Case 5
                        If Tmp0 = 1 Then Tmp1 = 4
                    Case 6
                        If Tmp0 = 1 Then Tmp1 = 5
                    Case 7
                        If Tmp0 = 1 Then Tmp1 = 6
                    Case 8
                        If Tmp0 = 1 Then Tmp1 = 7
                    Case 9
                        If Tmp0 = 1 Then Tmp1 = 8
                    Case 10
                        If Tmp0 = 1 Then Tmp1 = 9
                    Case 11
                        If Tmp0 = 1 Then Tmp1 = 10
                    Case 12
                        If Tmp0 = 1 Then Tmp1 = 11
                    Case 16
                        If Tmp0 = 1 Then Tmp1 = 50 'Face
                End Select

                If Tmp1 >= 0 Then
                    FingerID = Tmp1
                    Exit For
                End If
            Next

            Dim Template4_2() As Byte = Nothing
            ' Three paths follow. A value of 50 or above fetches the face photo, and 0–9 fetches
            ' the fingerprint template. Anything else (10, 11 or an unmapped value) reads only
            ' user info, which leaves Template4_2 Nothing, so the insert stores DBNull.
            If FingerID >= 50 Then
                Try
                    Enroll = vEnrollNumber.ToString.Trim
                    Dim paramEnrollNumber As Object = New VariantWrapper(vEnrollNumber)
                    Dim paramSize As Integer
                    ' The device writes the photo into the unmanaged block at ptr and its byte
                    ' count into paramSize. The bytes are copied into a managed array of exactly
                    ' that size before the block is freed. Any exception here is swallowed,
                    ' leaving Template4_2 Nothing.
                    Const size As Integer = 400800
                    Dim buf(size - 1) As Integer
                    Dim ptr As IntPtr = Marshal.AllocHGlobal(buf.Length)
                    Dim xres = AxFP_CLOCK1.GetEnrollPhotoCSLongID(mMachine_ID, paramEnrollNumber, paramSize, ptr)
                    If xres = True Then
                        Template4_2 = New Byte(paramSize - 1) {}
                        Marshal.Copy(ptr, Template4_2, 0, paramSize)
                    End If
                    Marshal.FreeHGlobal(ptr)
                Catch ex As Exception
                End Try
            ElseIf FingerID >= 0 And FingerID < 10 Then
                Dim paramEnrollNumber As Object = New VariantWrapper(vEnrollNumber)
                Enroll = vEnrollNumber.ToString.Trim
                Dim Pbuffer(471) As Integer
                Dim noUse As Object = New VariantWrapper(Pbuffer)
                Dim retVal As Boolean

                ' A failed fingerprint read skips the record entirely, so no row is written or
                ' deleted for that finger.
                retVal = AxFP_CLOCK1.GetFPDataLongID(mMachine_ID, paramEnrollNumber, FingerID, noUse)
                If retVal = False Then
                    GoTo NextStep
                End If

                Dim Temp1(354) As Integer
                ' Assigning noUse takes the Integer array the device wrote into the wrapped
                ' variant.
                Buffer = noUse
                'Initialising byte array with a size of 1420 bytes
                Dim vntFileData(1419) As Byte

                'copies the contents of the array to an Integer pointer
                Dim ptrFinger As IntPtr = Marshal.AllocHGlobal(vntFileData.Length)
                ' The first 355 Integers (355 × 4 = 1420 bytes) are copied out through unmanaged
                ' memory into vntFileData, and these 1420 bytes become the stored template.
                Marshal.Copy(Buffer, 0, ptrFinger, 355)
                'Copies the contents of the Integer pointer to the Byte array
                Marshal.Copy(ptrFinger, vntFileData, 0, vntFileData.Length)

                'Frees the Integer pointer
                Marshal.FreeHGlobal(ptrFinger)
                Pbuffer = noUse
                Dim vntFileData1(1887) As Byte
                Dim ptrFinger1 As IntPtr = Marshal.AllocHGlobal(vntFileData1.Length)
                Marshal.Copy(Pbuffer, 0, ptrFinger1, 472)
                Marshal.Copy(ptrFinger1, vntFileData1, 0, vntFileData1.Length)
                Marshal.FreeHGlobal(ptrFinger1)

                Template4_2 = vntFileData
            Else
                Dim paramEnrollNumber As Object = New VariantWrapper("")
                Dim paramEnrollNumber1 As Object = New VariantWrapper("")
                Dim paramusername As Object = New VariantWrapper(vEnrollNumber)
                Dim paramPrivilege As Integer = 0
                Dim paramEnable As Integer = 0
                Dim paramFPCount As Integer = 0
                Dim paramBackup As Integer = 0
                Dim paramCardnumber As Integer = 0
                Dim paramACGroup As Integer = 0
                Dim paramRFMask As Integer = 0
                Dim paramPRefID As Integer = 0
                Dim paramFaceCount As Integer = 0
                Dim paramPinBlockSize As Integer = 0
                Dim paramPinCount As Integer = 0
                Dim paramPictureID As Integer = 0
                Dim paramVoiceStyleID As Integer = 0
                Dim paramReserved As Integer = 0
                ' The device ID goes in through paramusername, and Enroll is read back from it
                ' after the call. The card number comes from paramEnrollNumber1 when that holds
                ' text, otherwise from paramPrivilege when paramEnrollNumber holds text; in any
                ' other case it stays 0.
                Dim xres = AxFP_CLOCK1.GetUserInfoLongID(mMachine_ID, paramusername, paramEnrollNumber, paramPrivilege, paramEnrollNumber1, paramEnable, paramFPCount, paramBackup, paramCardnumber, paramACGroup, paramRFMask, paramPRefID, paramFaceCount, paramPinBlockSize, paramPinCount, paramPictureID, paramVoiceStyleID, paramReserved)
                Enroll = paramusername.ToString.Trim
                If paramEnrollNumber1.ToString.Trim.Length > 0 Then
                    Cardnumber = paramEnrollNumber1
                ElseIf paramEnrollNumber.ToString.Trim.Length > 0 Then
                    Cardnumber = paramPrivilege
                End If
            End If

            ' The While block runs once per saved row: once for the record itself and, if a face
            ' photo is found afterwards, a second time with FingerID 50 via tagagain.
            While True
                If IsNumeric(Enroll) Then
                    ' Numeric IDs are padded to 12 digits, so "123" becomes "000000000123", for
                    ' both the name lookup and the stored EnrollNumber. CDec keeps longer
                    ' numeric IDs whole.
                    Enroll = Format(CDec(Enroll), "000000000000")
                End If

                XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & Enroll & " From Device No. " & mMachine_ID
                ' mTempIndex + 1 is shown, so the first record reads "1 of" the total.
                XtraMasterTest.LabelControlCount.Text = "Downloading " & mTempIndex + 1 & " of " & mTempTotalCount
                Application.DoEvents()
                Dim Name As String = ""
                ds2 = New DataSet
                AccessOcx = "select empname from tblemployee where presentcardno=@Enroll"

                If servername = "Access" Then
                    Dim sad As New OleDbDataAdapter(AccessOcx, con1)
                    sad.SelectCommand.Parameters.AddWithValue("@Enroll", Enroll)
                    sad.Fill(ds2)
                Else
                    Dim da As New SqlDataAdapter(AccessOcx, con)
                    da.SelectCommand.Parameters.AddWithValue("@Enroll", Enroll)
                    da.Fill(ds2)
                End If

                ' Name stays empty when no tblemployee row has presentcardno equal to the padded
                ' ID; the row is still saved.
                If ds2.Tables(0).Rows.Count > 0 Then
                    Name = ds2.Tables(0).Rows(0).Item(0).ToString.Trim
                End If
                ' Existing rows are matched on enroll number, finger, device type 'TF-01' and
                ' machine. The SQL Server text quotes the machine number while the Access text
                ' does not, so both forms need the same edits when the filter changes.
                AccessOcx = "select * from fptable where Enrollnumber=@Enroll and FingerNumber=" & FingerID & " and DeviceType ='TF-01' and Emachinenumber='" & mMachine_ID & "' "
                ds1 = New DataSet
                If servername = "Access" Then
                    AccessOcx = "select * from fptable where Enrollnumber=@Enroll and FingerNumber=" & FingerID & " and DeviceType ='TF-01' and Emachinenumber=" & mMachine_ID & " "
                    Dim sad As New OleDbDataAdapter(AccessOcx, con1)
                    sad.SelectCommand.Parameters.AddWithValue("@Enroll", Enroll)
                    sad.Fill(ds1)
                Else
                    Dim da As New SqlDataAdapter(AccessOcx, con)
                    da.SelectCommand.Parameters.AddWithValue("@Enroll", Enroll)
                    da.Fill(ds1)
                End If

                ' Deleting the match before the insert below makes a repeated download replace the
                ' row for that user, finger and machine rather than add a second one.
                If ds1.Tables(0).Rows.Count > 0 Then
                    AccessOcx = "DELETE FROM FPTABLE WHERE Enrollnumber=@Enroll and FingerNumber=" & FingerID & " and DeviceType ='TF-01' and Emachinenumber='" & mMachine_ID & "' "
                    If servername = "Access" Then
                        AccessOcx = "DELETE FROM FPTABLE WHERE Enrollnumber=@Enroll and FingerNumber=" & FingerID & " and DeviceType ='TF-01'  and Emachinenumber=" & mMachine_ID & " "
                        ' Connections are opened only if not already open and closed after each
                        ' command. State is nonzero for any state other than Closed, so If
                        ' con1.State closes an open connection.
                        If con1.State = ConnectionState.Open Then
                        Else
                            con1.Open()
                        End If
                        cmd1 = New OleDbCommand(AccessOcx, con1)
                        cmd1.Parameters.AddWithValue("@Enroll", Enroll)
                        cmd1.ExecuteNonQuery()
                        If con1.State Then con1.Close()
                    Else
                        If con.State = ConnectionState.Open Then
                        Else
                            con.Open()
                        End If
                        cmd = New SqlCommand(AccessOcx, con)
                        cmd.Parameters.AddWithValue("@Enroll", Enroll)
                        cmd.ExecuteNonQuery()

                        If con.State Then con.Close()
                    End If
                End If

                ds1 = New DataSet
                ds = New DataSet
                Dim com As String

                ' FingerID, Privilege and Cardnumber are written as quoted literals, while the
                ' enroll number, name and template go through parameters. OleDb binds parameters
                ' by position, so the Add calls below must stay in the order @EnrollNumber,
                ' @UserName, @Template_Face used in the text.
                com = " insert into fptable(Emachinenumber, EnrollNumber, UserName, Template_Face, FingerNumber, Privilege,DeviceType,Cardnumber) " & vbCrLf & "                   values(" & mMachine_ID & ",@EnrollNumber,@UserName,@Template_Face,'" & FingerID & "','" & Privilege & "','TF-01','" & Cardnumber & "')"
                Try
                    If servername = "Access" Then
                        If con1.State = ConnectionState.Open Then
                        Else
                            con1.Open()
                        End If
                        cmd1 = New OleDbCommand(com, con1)
                        cmd1.Parameters.AddWithValue("@EnrollNumber", Enroll)
                        cmd1.Parameters.AddWithValue("@UserName", Name)
                        ' A missing or empty template is stored as DBNull, which is what the
                        ' user-info path produces.
                        If Template4_2 Is Nothing OrElse Template4_2.Length = 0 Then
                            cmd1.Parameters.Add("@Template_Face", SqlDbType.VarBinary).Value = DBNull.Value
                        Else
                            Using ms As New IO.MemoryStream
                                cmd1.Parameters.Add("@Template_Face", SqlDbType.VarBinary).Value = Template4_2
                            End Using
                        End If

                        cmd1.ExecuteNonQuery()
                        If con1.State Then con1.Close()

                    Else
                        If con.State = ConnectionState.Open Then
                        Else
                            con.Open()
                        End If

                        cmd = New SqlCommand(com, con)
                        cmd.Parameters.AddWithValue("@EnrollNumber", Enroll)
                        cmd.Parameters.AddWithValue("@UserName", Name)
                        If Template4_2 Is Nothing OrElse Template4_2.Length = 0 Then
                            cmd.Parameters.Add("@Template_Face", SqlDbType.VarBinary).Value = DBNull.Value
                        Else
                            Using ms As New IO.MemoryStream
                                cmd.Parameters.Add("@Template_Face", SqlDbType.VarBinary).Value = Template4_2
                            End Using
                        End If
                        cmd.ExecuteNonQuery()
                        If con.State Then con.Close()
                    End If
                Catch ex As Exception
                    Dim str1 As String
                    str1 = ex.Message
                    ' A failed insert shows a message, and control still goes on to the face pass
                    ' and then to the next record.
                    XtraMessageBox.Show(ulf, "<size=10>" & "Unable to save template " & Enroll & ": " & str1 & "</size>", "<size=9>Information</size>")
                End Try


                Try

                    ' bfacedownloaded is set once the record's face photo is fetched and reset
                    ' for the next record.
                    If bfacedownloaded = False Then
                        ' Enroll is reset to the raw device ID because it was padded above; the
                        ' next pass through the While block pads it again.
                        Enroll = vEnrollNumber.ToString.Trim
                        Dim paramEnrollNumber As Object = New VariantWrapper(vEnrollNumber)
                        Dim paramSize As Integer
                        Const size As Integer = 400800
                        Dim buf(size - 1) As Integer
                        Dim ptr As IntPtr = Marshal.AllocHGlobal(buf.Length)
                        Dim xres = AxFP_CLOCK1.GetEnrollPhotoCSLongID(mMachine_ID, paramEnrollNumber, paramSize, ptr)
                        If xres = True Then
                            Template4_2 = New Byte(paramSize - 1) {}
                            Marshal.Copy(ptr, Template4_2, 0, paramSize)
                        Else
                            Template4_2 = Nothing
                        End If
                        Marshal.FreeHGlobal(ptr)
                        ' When a photo with data comes back, the flag is set, FingerID becomes 50
                        ' and control jumps to tagagain at the end of the While body. The block
                        ' then repeats and saves the photo as a finger-50 row; for a record
                        ' already on the face path, that pass replaces the same finger-50 row. If
                        ' no photo comes back, Template4_2 is Nothing, the Length check raises an
                        ' exception that the empty Catch absorbs, and control reaches Exit While.
                        If Template4_2.Length > 0 And bfacedownloaded = False Then
                            bfacedownloaded = True
                            FingerID = 50
                            GoTo tagagain
                        End If
                    End If


                Catch ex As Exception
                End Try


                ' Reached after the face pass finds nothing or, on the second iteration, is
                ' skipped because the flag is already set; this ends the record.
                Exit While
tagagain:

            End While
NextStep:
            ' Resetting here keeps a card number and the face flag from carrying over to the next record.
            Cardnumber = 0
            bfacedownloaded = False
            ' mTempIndex counts every record walked, including those filtered out or skipped by a
            ' failed read.
            mTempIndex = mTempIndex + 1
        Loop While vRet
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Integer-ID variant. ReadAllUserID and GetAllUserID return Enroll as an Integer, along with a
    ''' machine number that is stored on each row. There is no enroll-number filter, so each record
    ''' the device reports is attempted. A face record (FingerID 50) is fetched with
    ''' GetEnrollPhotoCS and any other with GetEnrollData; then the same lookup, delete and insert
    ''' sequence runs, with no second face pass.
    ''' </summary>
    Private Sub cmdGetAllEnrollData_TF01_ONEVer1(ByVal mMachine_ID As Long, ByVal mEnrollNumber As String, ByRef paycodelist As List(Of String), ByVal vResult As Long)
        Dim AccessOcx As String = ""
        Dim mEnrollNumber1 As String = mEnrollNumber
        Dim mPrivilage As Long, mHave_face As Boolean, mHave_Template As Boolean
        Dim ds As New DataSet, ds1 As New DataSet, ds2 As New DataSet
        Dim i As Long, Template1 As Byte(), Template2 As Byte(), Template3 As Byte(), Template4 As Byte(), Template5 As Byte(), Template6 As Byte(), Template7 As Byte(), Template8 As Byte(), Template9 As Byte()
        Dim Enroll1, CardNo As String
        Dim tMachineNumber, Flag, Shift, DwMachineNumber, Finger, TempLength As Integer
        Dim Enroll As Integer = 0
        Dim FingerID As Integer = 0
        Dim Privilege As Integer = 0
        Dim Template As Integer = 0
        Dim Template_Len As Integer = 0
        Dim Cardnumber As Integer = 0
        Dim mErrorOnDownload As Boolean = False
        Dim vRet As Boolean
        i = mMachine_ID
        If Not DisableDevice(mMachine_ID) Then
            XtraMessageBox.Show(ulf, "<size=10>" & "Unable to connect Device Id " & mMachine_ID & "</size>", "<size=9>Information</size>")
            Exit Sub
        End If

        If Not AxFP_CLOCK1.ReadAllUserID(mMachine_ID) Then
            XtraMessageBox.Show(ulf, "<size=10>" & "Unable to Read users from Device" & "</size>", "<size=9>Information</size>")
            AxFP_CLOCK1.EnableDevice(mMachine_ID, 1)
            AxFP_CLOCK1.CloseCommPort()
            Exit Sub
        End If
        Dim mValue As Integer = 0
        'counting Start
        Dim mTempTotalCount As Integer = 0
        If AxFP_CLOCK1.GetDeviceStatus(mMachine_ID, 2, mValue) = True Then
            mTempTotalCount = mValue
        End If
        Dim mTempIndex As Integer = 0


        'counting End
        Me.Cursor = Cursors.WaitCursor

        Do
            Dim Buffer(354) As Integer
            Dim WBuffer(471) As Integer
            Dim vntBlob As Object = New VariantWrapper(WBuffer)
            ' False here ends the Do loop; later failures in the body reset vRet to True before
            ' jumping, so only the end of the list stops the walk.
            vRet = AxFP_CLOCK1.GetAllUserID(mMachine_ID, Enroll, tMachineNumber, FingerID, Privilege, Template_Len)
            If Not vRet Then
                mErrorOnDownload = True
                Exit Do
            End If
            Dim Template4_2() As Byte = Nothing
            If FingerID = 50 Then
                Dim paramSize As Integer
                Const size As Integer = 400800
                Dim buf(size - 1) As Integer
                Dim ptr As IntPtr = Marshal.AllocHGlobal(buf.Length)
                ' On failure the buffer is freed and the record skipped. vRet is set back to True,
                ' so the Do loop goes on to the remaining users.
                vRet = AxFP_CLOCK1.GetEnrollPhotoCS(mMachine_ID, CInt(Enroll), paramSize, ptr)
                If vRet = True Then
                    Template4_2 = New Byte(paramSize - 1) {}
                    Marshal.Copy(ptr, Template4_2, 0, paramSize)
                    Marshal.FreeHGlobal(ptr)
                Else
                    Marshal.FreeHGlobal(ptr)
                    vRet = True
                    GoTo NextStep
                End If

            Else


                ' GetEnrollData fills vntBlob with the template array and also sets Cardnumber for
                ' the row.
                vRet = AxFP_CLOCK1.GetEnrollData(mMachine_ID, Enroll, tMachineNumber, FingerID, Privilege, vntBlob, Cardnumber)
                ' vRet is set back to True here too, so this jump skips just this record.
                If vRet = False Then vRet = True : GoTo NextStep
                ' Buffer's 355 Integers are copied through unmanaged memory into 1420 bytes, and
                ' WBuffer's 472 Integers into 1888 bytes (472 × 4).
                Buffer = vntBlob
                Dim vntFileData(1419) As Byte
                Dim ptrFinger As IntPtr = Marshal.AllocHGlobal(vntFileData.Length)
                Marshal.Copy(Buffer, 0, ptrFinger, 355)
                Marshal.Copy(ptrFinger, vntFileData, 0, vntFileData.Length)
                Marshal.FreeHGlobal(ptrFinger)
                WBuffer = vntBlob
                Dim vntFileData1(1887) As Byte
                Dim ptrFinger1 As IntPtr = Marshal.AllocHGlobal(vntFileData1.Length)
                Marshal.Copy(WBuffer, 0, ptrFinger1, 472)

                Marshal.Copy(ptrFinger1, vntFileData1, 0, vntFileData1.Length)
                Marshal.FreeHGlobal(ptrFinger1)
            End If

            XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & Enroll & " From Device No. " & mMachine_ID
            XtraMasterTest.LabelControlCount.Text = "Downloading " & mTempIndex + 1 & " of " & mTempTotalCount
            Application.DoEvents()
            Dim Name As String = ""
            ds2 = New DataSet
            ' Enroll.ToString("000000000000") pads the Integer ID to 12 digits, so 123 becomes
            ' "000000000123", the same form the long-ID routine stores.
            AccessOcx = "select empname from tblemployee where presentcardno='" & Enroll.ToString("000000000000") & "'"

            If servername = "Access" Then
                Dim sad As New OleDbDataAdapter(AccessOcx, con1)
                sad.Fill(ds2)
            Else
                Dim da As New SqlDataAdapter(AccessOcx, con)
                da.Fill(ds2)
            End If

            If ds2.Tables(0).Rows.Count > 0 Then
                Name = ds2.Tables(0).Rows(0).Item(0).ToString.Trim
            End If
            ' Unlike the long-ID routine, this match ignores the machine number, so the delete
            ' below clears the row for that user and finger whatever machine wrote it.
            AccessOcx = "select * from fptable where Enrollnumber='" & Enroll.ToString("000000000000") & "' and FingerNumber=" & FingerID & " and DeviceType ='TF-01' "
            ds1 = New DataSet
            If servername = "Access" Then
                AccessOcx = "select * from fptable where Enrollnumber='" & Enroll.ToString("000000000000") & "' and FingerNumber=" & FingerID & " and DeviceType ='TF-01' "
                Dim sad As New OleDbDataAdapter(AccessOcx, con1)
                sad.Fill(ds1)
            Else
                Dim da As New SqlDataAdapter(AccessOcx, con)
                da.Fill(ds1)
            End If

            If ds1.Tables(0).Rows.Count > 0 Then
                AccessOcx = "DELETE FROM FPTABLE WHERE Enrollnumber='" & Enroll.ToString("000000000000") & "' and FingerNumber=" & FingerID & " and DeviceType ='TF-01' "
                If servername = "Access" Then
                    AccessOcx = "DELETE FROM FPTABLE WHERE Enrollnumber='" & Enroll.ToString("000000000000") & "' and FingerNumber=" & FingerID & " and DeviceType ='TF-01' "
                    If con1.State = ConnectionState.Open Then
                    Else
                        con1.Open()
                    End If
                    cmd1 = New OleDbCommand(AccessOcx, con1)
                    cmd1.ExecuteNonQuery()
                    If con1.State Then con1.Close()
                Else
                    If con.State = ConnectionState.Open Then
                    Else
                        con.Open()
                    End If
                    cmd = New SqlCommand(AccessOcx, con)
                    cmd.ExecuteNonQuery()

                    If con.State Then con.Close()
                End If
            End If

            ds1 = New DataSet
            ds = New DataSet
            Dim com As String
            ' Fingerprint rows store WBuffer, the 472-Integer blob from GetEnrollData, passed
            ' through ConvertIntArrayToByteArray; face rows keep the photo bytes copied above.
            If FingerID <> 50 Then Template4_2 = ConvertIntArrayToByteArray(WBuffer)

            ' The machine number written is tMachineNumber as the device reported it, not
            ' mMachine_ID, and the padded enroll number is inlined as a literal. Only @UserName
            ' and @Template_Face are parameters, and they are added in that order.
            com = " insert into fptable(Emachinenumber, EnrollNumber, UserName, Template_Face, FingerNumber, Privilege,DeviceType,Cardnumber) " & vbCrLf & "                   values('" & tMachineNumber & "','" & Enroll.ToString("000000000000") & "',@UserName,@Template_Face,'" & FingerID & "','" & Privilege & "','TF-01','" & Cardnumber & "')"
            Try
                If servername = "Access" Then
                    If con1.State = ConnectionState.Open Then
                    Else
                        con1.Open()
                    End If
                    cmd1 = New OleDbCommand(com, con1)
                    cmd1.Parameters.AddWithValue("@UserName", Name)
                    Using ms As New IO.MemoryStream
                        ' Template4_2 is never Nothing here: face failures and fingerprint
                        ' failures jump to NextStep before this point.
                        cmd1.Parameters.Add("@Template_Face", OleDbType.VarBinary).Value = Template4_2
                        cmd1.ExecuteNonQuery()
                    End Using

                    If con1.State Then con1.Close()
                Else
                    If con.State = ConnectionState.Open Then
                    Else
                        con.Open()
                    End If
                    cmd = New SqlCommand(com, con)
                    cmd.Parameters.AddWithValue("@UserName", Name)
                    Using ms As New IO.MemoryStream
                        cmd.Parameters.Add("@Template_Face", SqlDbType.VarBinary).Value = Template4_2
                        cmd.ExecuteNonQuery()
                    End Using

                    If con.State Then con.Close()
                End If

            Catch ex As Exception
                ' A failed insert shows a message and the loop moves on to the next record.
                XtraMessageBox.Show(ulf, "<size=10>" & "Unable to save template " & Enroll & ": " & ex.Message & "</size>", "<size=9>Information</size>")
            End Try
            ' Records that jump to NextStep bypass these lines, so mTempIndex advances only for
            ' records that reached the save step.
            Cardnumber = 0
            mTempIndex = mTempIndex + 1
NextStep:
        Loop While vRet
        Me.Cursor = Cursors.Default

    End Sub


End Class
