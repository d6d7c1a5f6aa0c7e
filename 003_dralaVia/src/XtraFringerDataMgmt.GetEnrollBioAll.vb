' Downloads every enrolled credential from one biometric device and mirrors it into the fptable
' table of either an Access or a SQL Server database, chosen by Common.servername. The method
' disables the device, asks it to read its user list, then walks that list one user-and-index
' entry at a time: fetch the enroll data, reshape it by index, delete any matching 'Bio' row and
' insert a fresh one. It looks up the employee name through tblemployee, can write face photos
' under UserFace, and updates progress labels on XtraMasterTest. Each downloaded enroll number is
' reported back to the caller through paycodelist.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.LookAndFeel
Imports Newtonsoft.Json
Imports dralaVia.clsFingerMaster

Partial Public Class XtraFringerDataMgmt
    Inherits XtraForm

    ''' <summary>
    ''' vResult is the device index passed to every FK_ call, while mMachine_ID is only used in
    ''' messages and stored as Emachinenumber. paycodelist is only appended to, one "paycode;" entry
    ''' per stored entry, so a user with several fingers or cards appears several times.
    ''' </summary>
    Private Sub cmdGetAllEnrollData_BIO_all(mMachine_ID As Long, vResult As Long, ByRef paycodelist As List(Of String))
        Dim EnrollNumber As Long
        Dim vnPrivilege As Long
        Dim vnVerifyStyle As Long
        Dim vnFingerIndex As Long
        Dim vnFlag As Long
        Dim vnStatus As Integer
        Dim strPaycode As String
        Dim vpTmpData() As Byte
        Dim TemplateFace As String
        Dim sSql As String = ""
        Dim tmpstr As String = ""
        Dim ds As New DataSet
        Dim ds1 As New DataSet
        Dim ibuflen As Long
        Dim ntemp As Long
        Dim vpTmpData1() As Byte
        Dim sTmpData() As Byte
        Dim vnRetValue As Long
        Dim vnMachineIndex As Long = vResult
        Dim lngCount As Integer
        Dim lngIdx As Integer
        Dim bStringID As Boolean
        Dim SSQL1 As String
        Dim strCardNo As String
        Dim adapS As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim sMachineNo As String
        Dim vpszName As String
        Dim sFingerNo As String
        Dim sPrivilege As String
        Dim sVerifyMode As String
        Dim sCardData() As String
        Dim sPhotoPath As String

        ' The device is disabled with 0 before its user list is read. If that call fails, only a
        ' message is shown and nothing else in the method runs.
        vnRetValue = mdlPublic.FK_EnableDevice(vnMachineIndex, 0)
        If vnRetValue < 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Unable to connect Device Id " & mMachine_ID & "</size>", "<size=9>Information</size>")
        Else
            vnRetValue = mdlPublic.FK_ReadAllUserID(vnMachineIndex)
            If vnRetValue < 1 Then
                XtraMessageBox.Show(ulf, "<size=10>Unable to Read users from Device</size>", "<size=9>Information</size>")
                ' On this early exit, the device is re-enabled with 1 and disconnected before
                ' returning.
                vnRetValue = mdlPublic.FK_EnableDevice(vnMachineIndex, 1)
                mdlPublic.FK_DisConnect(vnMachineIndex)
                Exit Sub
            End If
            lngCount = 0
            lngIdx = 0
            ' The value reported for status item 2 becomes the total in the "x of y" progress
            ' label. If the call does not return 1, the total stays 0.
            vnRetValue = mdlPublic.FK_GetDeviceStatus(vnMachineIndex, 2, vnStatus)
            If vnRetValue = 1 Then
                lngCount = vnStatus
            End If
            Me.Cursor = Cursors.WaitCursor
            ' Support for string IDs picks which FK_ call family is used for the whole download,
            ' both for listing users and for fetching their data and photos.
            If mdlPublic.FK_GetIsSupportStringID(vnMachineIndex) = 1 Then
                bStringID = True
            Else
                bStringID = False
            End If
            SSQL1 = ""
            ' Each pass handles one entry of the device's list: a user ID together with one finger
            ' index. The loop only ends when the list call returns something other than 1.
            Do
                strPaycode = ""
                Try
                    If bStringID Then
                        vnRetValue = mdlPublic.FK_GetAllUserID_StringID(vnMachineIndex, tmpstr, vnFingerIndex, vnPrivilege, vnFlag)
                        If vnRetValue <> 1 Then
                            ' A return of -7 is turned into 1 before leaving, and every other
                            ' non-1 value leaves the loop as well.
                            If vnRetValue = -7 Then
                                vnRetValue = 1
                            End If
                            Exit Do
                        End If
                        vnRetValue = mdlPublic.FK_GetEnrollData_StringID(vnMachineIndex, tmpstr.Trim(), vnFingerIndex, vnPrivilege, mbytEnrollData, mlngPasswordData)
                        ' The string ID must parse as a number. A non-numeric ID throws here, the
                        ' Catch below reports it, and the loop moves on to the next entry without
                        ' adding anything to paycodelist.
                        EnrollNumber = CLng(tmpstr.Trim())
                    Else
                        vnRetValue = mdlPublic.FK_GetAllUserID(vnMachineIndex, EnrollNumber, vnFingerIndex, vnPrivilege, vnFlag)
                        If vnRetValue <> 1 Then
                            If vnRetValue = -7 Then
                                vnRetValue = 1
                            End If
                            Exit Do
                        End If
                        vnRetValue = mdlPublic.FK_GetEnrollData(vnMachineIndex, EnrollNumber, vnFingerIndex, vnPrivilege, mbytEnrollData, mlngPasswordData)
                    End If
                    ' Only a successful enroll-data fetch writes a row. Otherwise strPaycode stays
                    ' empty, so the entry is skipped silently.
                    If vnRetValue = 1 Then
                        strCardNo = ""
                        ' Index 11 carries card data. The bytes are read as UTF-8 text, cut at the
                        ' first NUL character, and the first 8 characters are dropped. For
                        ' example, a 12-character piece keeps its last 4 characters. A piece
                        ' shorter than 8 characters makes Substring throw, and that entry is
                        ' skipped by the Catch.
                        If vnFingerIndex = 11 Then
                            sCardData = System.Text.Encoding.UTF8.GetString(mbytEnrollData).Split(ChrW(0))
                            strCardNo = sCardData(0)
                            strCardNo = strCardNo.Substring(8, strCardNo.Length - 8).Trim()
                        End If
                        My.Forms.XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & EnrollNumber & " From Device No. " & mMachine_ID
                        My.Forms.XtraMasterTest.LabelControlCount.Text = "Downloading " & (lngIdx + 1) & " of " & lngCount
                        ' DoEvents lets the labels repaint during the long blocking download.
                        Application.DoEvents()
                        ds = New DataSet
                        ' Enroll numbers are matched as 12-digit zero-padded text, so 42 becomes
                        ' "000000000042". The same form is used for fptable keys and strPaycode.
                        sSql = "select empname from tblemployee where presentcardno='" & EnrollNumber.ToString("000000000000") & "'"
                        If Common.servername = "Access" Then
                            adapA = New OleDbDataAdapter(sSql, Common.con1)
                            adapA.Fill(ds)
                        Else
                            adapS = New SqlDataAdapter(sSql, Common.con)
                            adapS.Fill(ds)
                        End If
                        sSql = "select * from fptable where Enrollnumber='" & EnrollNumber.ToString("000000000000") & "' and FingerNumber=" & vnFingerIndex & " and DeviceType ='Bio' "
                        ds1 = New DataSet
                        If Common.servername = "Access" Then
                            sSql = "select * from fptable where Enrollnumber='" & EnrollNumber.ToString("000000000000") & "' and FingerNumber=" & vnFingerIndex & " and DeviceType ='Bio' "
                            adapA = New OleDbDataAdapter(sSql, Common.con1)
                            adapA.Fill(ds1)
                        Else
                            adapS = New SqlDataAdapter(sSql, Common.con)
                            adapS.Fill(ds1)
                        End If
                        ' Any existing row with the same enroll number, finger index and 'Bio'
                        ' type is deleted first, so the insert below replaces it rather than
                        ' adding a second copy. The connection is opened and closed around each
                        ' command.
                        If ds1.Tables(0).Rows.Count > 0 Then
                            sSql = "DELETE FROM FPTABLE WHERE Enrollnumber='" & EnrollNumber.ToString("000000000000") & "' and FingerNumber=" & vnFingerIndex & " and DeviceType ='Bio' "
                            If Common.servername = "Access" Then
                                sSql = "DELETE FROM FPTABLE WHERE Enrollnumber='" & EnrollNumber.ToString("000000000000") & "' and FingerNumber=" & vnFingerIndex & " and DeviceType ='Bio' "
                                If Common.con1.State <> ConnectionState.Open Then
                                    Common.con1.Open()
                                End If
                                cmd1 = New OleDbCommand(sSql, Common.con1)
                                cmd1.ExecuteNonQuery()
                                If Common.con1.State <> ConnectionState.Closed Then
                                    Common.con1.Close()
                                End If
                            Else
                                If Common.con.State <> ConnectionState.Open Then
                                    Common.con.Open()
                                End If
                                cmd = New SqlCommand(sSql, Common.con)
                                cmd.ExecuteNonQuery()
                                If Common.con.State <> ConnectionState.Closed Then
                                    Common.con.Close()
                                End If
                            End If
                        End If
                        ds1 = New DataSet
                        sMachineNo = CStr(mMachine_ID)
                        strPaycode = EnrollNumber.ToString("000000000000")
                        ' When no employee has this card number, the row is stored with an empty
                        ' user name.
                        If ds.Tables(0).Rows.Count > 0 Then
                            vpszName = ds.Tables(0).Rows(0)("empname").ToString().Trim()
                        Else
                            vpszName = ""
                        End If
                        ' The finger index decides how many bytes of mbytEnrollData become the
                        ' stored template. If the enroll data is shorter than the size copied,
                        ' Array.Copy throws and the entry is skipped by the Catch.
                        If vnFingerIndex = 10 Then
                            ReDim vpTmpData1(PWD_DATA_SIZE - 1)
                            ReDim vpTmpData(PWD_DATA_SIZE - 1)
                            Array.Copy(mbytEnrollData, vpTmpData1, PWD_DATA_SIZE)
                            Array.Copy(vpTmpData1, vpTmpData, PWD_DATA_SIZE)
                        ElseIf vnFingerIndex = 10 Or vnFingerIndex = 11 Then
                            ReDim vpTmpData1(PWD_DATA_SIZE - 1)
                            ReDim vpTmpData(PWD_DATA_SIZE - 1)
                            Array.Copy(mbytEnrollData, vpTmpData1, PWD_DATA_SIZE)
                            Array.Copy(vpTmpData1, vpTmpData, PWD_DATA_SIZE)
                        ElseIf vnFingerIndex >= 0 And vnFingerIndex <= 9 Then
                            ' Indices 0 to 9 take FP_DATA_SIZE bytes.
                            ReDim vpTmpData1(FP_DATA_SIZE - 1)
                            ReDim sTmpData(FP_DATA_SIZE - 1)
                            ReDim vpTmpData(FP_DATA_SIZE - 1)
                            Array.Copy(mbytEnrollData, vpTmpData1, FP_DATA_SIZE)
                            ' Fingerprint templates are stored in converted form, not as the raw
                            ' device bytes, and the whole encoded buffer is kept.
                            ConvFpDataToSaveInDbForCompatibility(vpTmpData1, sTmpData)
                            vpTmpData = sTmpData
                        ElseIf vnFingerIndex = 12 Then
                            ' Indices 12 to 16 all copy a fixed 20080 bytes, which are array
                            ' positions 0 to 20079.
                            ReDim vpTmpData1(20079)
                            ReDim vpTmpData(20079)
                            Array.Copy(mbytEnrollData, vpTmpData1, 20080)
                            Array.Copy(vpTmpData1, vpTmpData, 20080)
                            Try
                                ' The photo is fetched in two steps. The first call uses a small
                                ' buffer and a zero length. After it succeeds, the buffer is
                                ' resized to the ibuflen bytes now reported and the photo is
                                ' fetched again.
                                ReDim mbytPhotoImage(4)
                                ibuflen = 0
                                If bStringID Then
                                    ntemp = mdlPublic.FK_GetEnrollPhoto_StringID(vnMachineIndex, CStr(EnrollNumber), mbytPhotoImage, ibuflen)
                                Else
                                    ntemp = mdlPublic.FK_GetEnrollPhoto(vnMachineIndex, EnrollNumber, mbytPhotoImage, ibuflen)
                                End If
                                If ntemp = 1 Then
                                    ReDim mbytPhotoImage(ibuflen - 1)
                                    If bStringID Then
                                        ntemp = mdlPublic.FK_GetEnrollPhoto_StringID(vnMachineIndex, CStr(EnrollNumber), mbytPhotoImage, ibuflen)
                                    Else
                                        ntemp = mdlPublic.FK_GetEnrollPhoto(vnMachineIndex, EnrollNumber, mbytPhotoImage, ibuflen)
                                    End If
                                    If ntemp = 1 Then
                                        ' The file name uses the unpadded number, so enroll 42 is
                                        ' written to UserFace\42.jpg under the current directory.
                                        ' Any failure here, including a missing folder, is
                                        ' swallowed by this inner Try, so the template row is
                                        ' still inserted.
                                        sPhotoPath = Directory.GetCurrentDirectory() & "\UserFace\" & EnrollNumber & ".jpg"
                                        File.WriteAllBytes(sPhotoPath, mbytPhotoImage)
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        ElseIf vnFingerIndex = 20 Then
                            ' Index 20 uses VEIN_DATA_SIZE bytes.
                            ReDim vpTmpData1(VEIN_DATA_SIZE - 1)
                            ReDim vpTmpData(VEIN_DATA_SIZE - 1)
                            Array.Copy(mbytEnrollData, vpTmpData1, VEIN_DATA_SIZE)
                            Array.Copy(vpTmpData1, vpTmpData, VEIN_DATA_SIZE)
                        ElseIf vnFingerIndex = 13 Then
                            ReDim vpTmpData1(20079)
                            ReDim vpTmpData(20079)
                            Array.Copy(mbytEnrollData, vpTmpData1, 20080)
                            Array.Copy(vpTmpData1, vpTmpData, 20080)
                        ElseIf vnFingerIndex = 14 Then
                            ReDim vpTmpData1(20079)
                            ReDim vpTmpData(20079)
                            Array.Copy(mbytEnrollData, vpTmpData1, 20080)
                            Array.Copy(vpTmpData1, vpTmpData, 20080)
                        ElseIf vnFingerIndex = 15 Then
                            ReDim vpTmpData1(20079)
                            ReDim vpTmpData(20079)
                            Array.Copy(mbytEnrollData, vpTmpData1, 20080)
                            Array.Copy(vpTmpData1, vpTmpData, 20080)
                        ElseIf vnFingerIndex = 16 Then
                            ReDim vpTmpData1(20079)
                            ReDim vpTmpData(20079)
                            Array.Copy(mbytEnrollData, vpTmpData1, 20080)
                            Array.Copy(vpTmpData1, vpTmpData, 20080)
                        End If
                        sFingerNo = CStr(vnFingerIndex)
                        sPrivilege = CStr(vnPrivilege)
                        sVerifyMode = CStr(vnVerifyStyle)
                        TemplateFace = ""
                        ' Index 0 also triggers a photo fetch, but no file is written for it. The
                        ' result only feeds the Template_Face column, which stays empty when the
                        ' fetch fails.
                        If vnFingerIndex = 0 Then
                            ReDim mbytPhotoImage(4)
                            ibuflen = 0
                            ' String-ID devices take the string call, and a failed fetch keeps
                            ' the device disabled with 0. On success only the first photo byte is kept as
                            ' Template_Face.
                            If bStringID Then
                                ' The string path passes the raw trimmed ID text, while the
                                ' numeric path passes the parsed EnrollNumber.
                                ntemp = mdlPublic.FK_GetEnrollPhoto_StringID(vnMachineIndex, tmpstr.Trim(), mbytPhotoImage, ibuflen)
                            Else
                                ntemp = mdlPublic.FK_GetEnrollPhoto(vnMachineIndex, EnrollNumber, mbytPhotoImage, ibuflen)
                            End If
                            If ntemp <> 1 Then
                                mdlPublic.FK_EnableDevice(vnMachineIndex, 0)
                            Else
                                ReDim mbytPhotoImage(ibuflen - 1)
                                If bStringID Then
                                    ntemp = mdlPublic.FK_GetEnrollPhoto_StringID(vnMachineIndex, tmpstr.Trim(), mbytPhotoImage, ibuflen)
                                Else
                                    ntemp = mdlPublic.FK_GetEnrollPhoto(vnMachineIndex, EnrollNumber, mbytPhotoImage, ibuflen)
                                End If
                                ' The length is taken from the array actually received rather than
                                ' from the ibuflen value returned. For example, a first byte of
                                ' 255 is stored as the text "255".
                                ibuflen = UBound(mbytPhotoImage, 1) + 1
                                If ibuflen > 1 Then
                                    TemplateFace = CStr(mbytPhotoImage(0))
                                End If
                            End If
                        End If
                        ' Machine number, padded paycode, finger index, privilege, verify mode and
                        ' Template_Face are built into the SQL text. The name, the template bytes
                        ' and the card number go in as parameters. Card number is non-empty only
                        ' for index 11.
                        SSQL1 = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template_Tw, FingerNumber, Privilege, Verifymode, Template_Face, DeviceType, CardNumber) values (" & sMachineNo & ",'" & strPaycode & "', @UserName, @Template_Tw, '" & sFingerNo & "', '" & sPrivilege & "', '" & sVerifyMode & "', '" & TemplateFace & "','Bio',@CardNumber)"
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                            cmd1 = New OleDbCommand(SSQL1, Common.con1)
                            Using ms As New MemoryStream()
                                ' OleDb binds parameters by position, not by name, so these Add
                                ' calls must stay in the same order as the placeholders in SSQL1.
                                cmd1.Parameters.AddWithValue("@UserName", vpszName)
                                cmd1.Parameters.Add("@Template_Tw", OleDbType.VarBinary).Value = vpTmpData
                                cmd1.Parameters.AddWithValue("@CardNumber", strCardNo.Trim())
                                cmd1.ExecuteNonQuery()
                            End Using
                            If Common.con1.State <> ConnectionState.Closed Then
                                Common.con1.Close()
                            End If
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If
                            cmd = New SqlCommand(SSQL1, Common.con)
                            Using ms As New MemoryStream()
                                cmd.Parameters.AddWithValue("@UserName", vpszName)
                                ' The template is sent as VarBinary, so the byte array prepared
                                ' above, whether raw or converted, is written unchanged.
                                cmd.Parameters.Add("@Template_Tw", SqlDbType.VarBinary).Value = vpTmpData
                                cmd.Parameters.AddWithValue("@CardNumber", strCardNo.Trim())
                                cmd.ExecuteNonQuery()
                            End Using
                            If Common.con.State <> ConnectionState.Closed Then
                                Common.con.Close()
                            End If
                        End If
                    End If
                Catch ex As Exception
                    ' An error on one entry is shown along with the insert text and then the loop
                    ' goes on to the next entry. An entry that failed before strPaycode was set is
                    ' not reported back.
                    MsgBox(ex.Message & " " & SSQL1, MsgBoxStyle.OkOnly)
                End Try
                If IsNumeric(strPaycode) Then
                    strPaycode = CStr(Convert.ToDouble(strPaycode))
                End If
                If strPaycode <> "" Then
                    paycodelist.Add(strPaycode & ";")
                End If
                ' lngIdx only drives the progress label. It counts every pass, including skipped
                ' entries.
                lngIdx = lngIdx + 1
            Loop
            ' The wait cursor is set once before the loop and reset only after the loop finishes.
            Me.Cursor = Cursors.Default
        End If
    End Sub

End Class
