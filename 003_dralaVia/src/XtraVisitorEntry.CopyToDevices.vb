' Uploads the visitor on the form (card number, name and photo) to each device selected in
' GridView1, and also saves and prints visitor data. The FP copy button first writes the picture
' as a 352x432 file under EmpImages, named from the card text, and then runs FPCopy, which handles
' each selected row according to its DeviceType. For an HKSeries row, FPCopy logs in through
' Common and opens a JSON user session, which SendUserInfo fills and closes. faceUpload then opens
' a face session, sends the picture file and closes it. The session handles are fields shared by
' these methods and go back to -1 once stopped. A TF-01 row goes through the AxFP_CLOCK11 control,
' which is connected, given the photo bytes and disconnected; both branches resize to 352x432 and
' compress large files through CompressAndSaveImage.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports System.Text
Imports System.Data.SqlClient
Imports System.IO
Imports sdkExample
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports dralaVia.AscDemo
Imports dralaVia.csHikvision

Partial Public Class XtraVisitorEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Reads the card number and name from the form, not from the grid, so every selected device
    ''' gets the same visitor. The grid supplies only each device's address, type, login and machine
    ''' number.
    ''' </summary>
    Private Sub FPCopy()
        Dim vdeviceByte() As Object
        Dim rowHandles() As Integer
        rowHandles = GridView1.GetSelectedRows()
        ReDim vdeviceByte(rowHandles.Length - 1)

        Dim Pin As String
        ' Collects the address of each TF-01 device whose connection fails.
        Dim errorIPs As List(Of String)
        errorIPs = New List(Of String)
        For result As Integer = 0 To rowHandles.Length - 1
            Dim rowHandle As Integer = rowHandles(result)
            ' Group rows carry no cell values, so they are passed over.
            If GridView1.IsGroupRow(rowHandle) Then
            Else
                ' For TF-01 rows, ID_NO is used as the machine number through CInt(Pin). A
                ' non-numeric value throws outside any Try here, and the exception reaches the
                ' button handler.
                Pin = GridView1.GetRowCellValue(rowHandle, "ID_NO").ToString.Trim
                vpszIPAddress = GridView1.GetRowCellValue(rowHandle, "LOCATION").ToString.Trim
                If GridView1.GetRowCellValue(rowHandle, "DeviceType") = "HKSeries" Then

                    XtraMasterTest.LabelControlStatus.Text = "Connecting " & vpszIPAddress & " ..."
                    XtraMasterTest.LabelControlCount.Text = ""
                    Application.DoEvents()
                    Dim myCommon As New Common
                    Dim vDeviceinfoV40 As New CHCNetSDK.NET_DVR_DEVICEINFO_V40
                    Dim Id As String = GridView1.GetRowCellValue(rowHandle, "LOCATION").ToString.Trim
                    Dim hUname As String = Trim(GridView1.GetRowCellValue(rowHandle, "HLogin").ToString.Trim)
                    Dim hPass As String = Trim(GridView1.GetRowCellValue(rowHandle, "HPassword").ToString.Trim)
                    Dim hUserID As Integer = -1
                    Dim strError As String = ""
                    ' strError is read after this call. A login reported as successful but with a
                    ' non-empty strError is still shown as failed and logged out.
                    Dim isLogin As Boolean = myCommon.HikvisionLogin(Id, hUname, hPass, vDeviceinfoV40, hUserID, strError)
                    If Not isLogin Then
                        If strError <> "" Then
                            XtraMessageBox.Show(ulf, "<size=10>" & strError & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            XtraMasterTest.LabelControlCount.Text = ""
                            Application.DoEvents()
                        End If
                    Else
                        If strError <> "" Then
                            XtraMessageBox.Show(ulf, "<size=10>" & strError & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            XtraMasterTest.LabelControlCount.Text = ""
                            Application.DoEvents()
                            Me.Cursor = Cursors.Default
                            isLogin = myCommon.HikvisionLogOut(hUserID)
                        Else
                            XtraMasterTest.LabelControlStatus.Text = ""
                            XtraMasterTest.LabelControlCount.Text = ""
                            Application.DoEvents()

                            ' Any card-config session still open is stopped before the user
                            ' session starts. The handle is reset only when the stop call
                            ' succeeds.
                            If (m_lSetCardCfgHandle <> -1) Then
                                If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetCardCfgHandle) = True Then
                                    m_lSetCardCfgHandle = -1
                                End If

                            End If
                            m_bSendOne = True

                            Dim PIN2 As String
                            Dim Name As String = ""
                            Dim i As Integer = 0

                            PIN2 = TextEditCard.Text.Trim
                            Name = TextEditName.Text.Trim
                            Dim ds As New DataSet
                            Dim sPIN2 As String
                            Dim enrollName As String
                            sPIN2 = PIN2
                            i = i + 1

                            XtraMasterTest.LabelControlStatus.Text = "Uploading User " & sPIN2
                            Application.DoEvents()

                            enrollName = Name
                            Dim uid1 As String
                            Dim ValidityStartdate As Date
                            Dim ValidityEnddate As Date

                            ' A numeric card number is passed through Double, which drops leading
                            ' zeros: "00123" becomes "123". The device gets this converted value;
                            ' the photo is looked up under the raw text it was saved with.
                            If IsNumeric(sPIN2) Then
                                uid1 = Convert.ToDouble(sPIN2)
                            Else
                                uid1 = sPIN2
                            End If

                            ' The formatted text is converted back to Date, giving midnight and
                            ' 23:59:59 of the current day. SendUserInfo formats these as the
                            ' validity window, so access lasts only for today.
                            ValidityStartdate = Now.ToString("yyyy-MM-ddT00:00:00")
                            ValidityEnddate = Now.ToString("yyyy-MM-ddT23:59:59")
                            '------------------------------------------Upload User--
                            If m_lSetUserCfgHandle <> -1 Then
                                ' A user session left open is closed first, because
                                ' m_lSetUserCfgHandle is overwritten just below.
                                If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle) Then
                                    m_lSetUserCfgHandle = -1
                                End If
                            End If
                            Dim strUrl1 As String = "PUT /ISAPI/AccessControl/UserInfo/SetUp?format=json"
                            Dim ptrUrl1 As IntPtr = Marshal.StringToHGlobalAnsi(strUrl1)
                            ' A negative handle means the session did not open. The device is then
                            ' logged out with no message, and neither the user nor the face is
                            ' sent.
                            m_lSetUserCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(hUserID, CHCNetSDK.NET_DVR_JSON_CONFIG, ptrUrl1, strUrl1.Length, Nothing, IntPtr.Zero)
                            If m_lSetUserCfgHandle < 0 Then
                                Marshal.FreeHGlobal(ptrUrl1)
                                isLogin = myCommon.HikvisionLogOut(hUserID)
                            Else
                                SendUserInfo(uid1, enrollName, ValidityStartdate, ValidityEnddate)
                                ' The URL buffer is released only after SendUserInfo has used the
                                ' session. SendUserInfo also stops the session before returning.
                                Marshal.FreeHGlobal(ptrUrl1)
                                ' uid1 becomes the face record's FPID, so it matches the
                                ' employeeNo sent just before. sPIN2 is used only to find the
                                ' photo file.
                                Dim faceErr As String = faceUpload(hUserID, uid1, sPIN2)
                                If faceErr <> "" Then
                                    XtraMessageBox.Show(ulf, "<size=10>" & faceErr & "</size>", "Failed")
                                End If
                                isLogin = myCommon.HikvisionLogOut(hUserID)
                            End If

                        End If
                    End If


                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "TF-01" Then
                    Dim iRetValID As Boolean = False
                    iRetValID = AxFP_CLOCK11.SetIPAddress(vpszIPAddress, 5005, 0)
                    ' OpenCommPort is evaluated before AndAlso looks at iRetValID, so it runs even
                    ' when SetIPAddress failed. The branch goes ahead only if both calls returned
                    ' True.
                    iRetValID = AxFP_CLOCK11.OpenCommPort(CInt(Pin)) AndAlso iRetValID
                    ' EnableDevice is given 0 before the upload and 1 after it, at the end of this
                    ' branch.
                    AxFP_CLOCK11.EnableDevice(CInt(Pin), 0)
                    If iRetValID Then
                        'Upload Person data 
                        Dim PIN2 As String
                        Dim Name As String = ""
                        Dim i As Integer = 0
                        Dim uid1 As String = ""

                        PIN2 = TextEditCard.Text.Trim
                        Try
                            ' Same leading-zero rule as the HKSeries branch, so "00123" is
                            ' uploaded as 123; the photo keeps the raw text's name.
                            If IsNumeric(PIN2) Then
                                uid1 = Convert.ToDouble(PIN2).ToString
                            Else
                                uid1 = PIN2
                            End If

                            PIN2 = uid1

                            Name = TextEditName.Text.Trim
                            Dim ds As New DataSet
                            Dim sPIN2 As String
                            Dim enrollName As String
                            sPIN2 = PIN2
                            i = i + 1

                            XtraMasterTest.LabelControlStatus.Text = "Uploading User " & sPIN2
                            Application.DoEvents()

                            enrollName = Name

                            XtraMasterTest.LabelControlStatus.Text = "Uploading Face " & sPIN2
                            XtraMasterTest.LabelControlCount.Text = ""
                            Application.DoEvents()


                            ' The photo is searched as _temp.jpg, then _temp.jpeg, then _temp.png
                            ' under the raw card text. If none exists, Exit Try jumps past the
                            ' upload without a message, and the device is still re-enabled and
                            ' closed.
                            Dim vPath As String = My.Application.Info.DirectoryPath & "\EmpImages\" & TextEditCard.Text.Trim & "_temp.jpg"
                            If Not My.Computer.FileSystem.FileExists(vPath) Then
                                vPath = My.Application.Info.DirectoryPath & "\EmpImages\" & TextEditCard.Text.Trim & "_temp.jpeg"
                            End If
                            If Not My.Computer.FileSystem.FileExists(vPath) Then
                                vPath = My.Application.Info.DirectoryPath & "\EmpImages\" & TextEditCard.Text.Trim & "_temp.png"
                            End If

                            If Not My.Computer.FileSystem.FileExists(vPath) Then
                                Exit Try
                            End If

                            Dim img As Image = Image.FromFile(vPath)
                            'Resize the original image
                            If img.Height <> 432 Or img.Width <> 352 Then
                                If img.Width > img.Height Then
                                    img.RotateFlip(RotateFlipType.Rotate90FlipNone)
                                End If
                                Dim Rbmp As New Bitmap(img, 352, 432)
                                img.Dispose()
                                Dim fi As New FileInfo(vPath)

                                ' The resized bitmap is written only when the file is over 400800
                                ' bytes. CompressAndSaveImage removes "_temp" from a .jpg name, so
                                ' the file read below follows it to that name.
                                If fi.Length > 400800 Then
                                    Dim i1 As Image = Rbmp
                                    CompressAndSaveImage(i1, vPath, 100)
                                    ' When the file is 400800 bytes or smaller, the original file
                                    ' is read, and the resized bitmap is not sent. For a .jpeg or
                                    ' .png name this Replace changes nothing, and
                                    ' CompressAndSaveImage wrote JPEG data over that same file.
                                    vPath = vPath.Replace("_temp.jpg", ".jpg")
                                End If

                            End If
                            Dim fs As System.IO.FileStream
                            fs = New System.IO.FileStream(vPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                            Dim FileSize As Integer
                            FileSize = Convert.ToInt32(fs.Length)
                            Dim rawData(FileSize - 1) As Byte
                            fs.Read(rawData, 0, FileSize)
                            fs.Close()
                            ' In the resize path img was already disposed, and the empty Catch
                            ' absorbs any error from this second call.
                            Try

                                img.Dispose()
                            Catch ex As Exception

                            End Try

                            Dim photoData() As Integer
                            Dim photoLen As Integer
                            Dim gchandle As IntPtr
                            ' photoData is never filled. Its length of 400800 only sets the
                            ' smallest size of the unmanaged buffer. Example: for a 150,000-byte
                            ' file, 400800 bytes are allocated, the first 150,000 are copied in,
                            ' and photoLen is 150,000.
                            ReDim photoData(400800 - 1)

                            gchandle = Marshal.AllocHGlobal(Math.Max(photoData.Length, rawData.Length))
                            Marshal.Copy(rawData, 0, gchandle, rawData.Length)
                            photoLen = rawData.Length

                            Dim iRetValUser As Boolean
                            ' CInt(sPIN2) throws for a non-numeric card number. The inner Catch
                            ' then reports it and skips the photo upload.
                            Try
                                iRetValUser = AxFP_CLOCK11.SetEnrollPhotoCS(CInt(Pin), CInt(sPIN2), photoLen, gchandle)
                            Finally
                                ' The unmanaged buffer is freed whether SetEnrollPhotoCS returns
                                ' or throws.
                                Marshal.FreeHGlobal(gchandle)
                            End Try
                            If Not iRetValUser Then
                                XtraMessageBox.Show(ulf, "<size=10>Photo upload failed for " & sPIN2 & "</size>", "Failed")
                            End If
                        Catch ex As Exception
                            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Failed")
                        End Try

                        ' Runs after the photo step whether it succeeded, failed or was skipped,
                        ' so the port is closed for every connected TF-01 device.
                        AxFP_CLOCK11.EnableDevice(CInt(Pin), 1)
                        AxFP_CLOCK11.CloseCommPort()


                    Else
                        errorIPs.Add(vpszIPAddress.ToString())
                    End If


                ElseIf GridView1.GetRowCellValue(rowHandle, "DeviceType") = "VF" Then

                End If
            End If

        Next
        ' The status label is cleared only after all selected rows are processed.
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' The output is always JPEG at the given quality, and FPCopy and faceUpload pass 100. A name
    ''' ending "_temp.jpg" is saved without "_temp", so "C12_temp.jpg" becomes "C12.jpg"; any other
    ''' name, such as "C12.png", is written over in place.
    ''' </summary>
    Private Sub CompressAndSaveImage(ByVal img As Image, ByVal fileName As String, ByVal quality As Long)
        Dim myEncoderParameters As EncoderParameters = New EncoderParameters(1)
        myEncoderParameters.Param(0) = New EncoderParameter(System.Drawing.Imaging.Encoder.Quality, quality)
        img.Save(fileName.Replace("_temp.jpg", ".jpg"), GetCodecInfo("image/jpeg"), myEncoderParameters)
    End Sub

    ''' <summary>
    ''' Returns an empty string on success, otherwise a message, which FPCopy shows. The photo is
    ''' looked up under picNo, the card text it was saved with.
    ''' </summary>
    Private Function faceUpload(ByVal m_UserID As Integer, ByVal empNo As String, ByVal picNo As String) As String
        ' The search order differs from the TF-01 branch: _temp.jpg first, then .jpeg and .png
        ' without "_temp".
        XtraMasterTest.LabelControlStatus.Text = "Uploading Face " & empNo
        Application.DoEvents()
        ''''''''''''Face Upload

        Dim ch As String
        ch = My.Application.Info.DirectoryPath & "\EmpImages\" & picNo & "_temp.jpg"
        If Not My.Computer.FileSystem.FileExists(ch) Then
            ch = My.Application.Info.DirectoryPath & "\EmpImages\" & picNo & ".jpeg"
        End If
        If Not My.Computer.FileSystem.FileExists(ch) Then
            ch = My.Application.Info.DirectoryPath & "\EmpImages\" & picNo & ".png"
        End If
        If Not My.Computer.FileSystem.FileExists(ch) Then
            Return "File Not Found"
        End If

        'Resize the original image
        Dim img As Image = Image.FromFile(ch)
        ' The resized bitmap replaces img, so the check below compresses the resized picture, not
        ' the original.
        If img.Height <> 432 Or img.Width <> 352 Then
            If img.Width > img.Height Then
                img.RotateFlip(RotateFlipType.Rotate90FlipNone)
            End If
            Dim Rbmp As New Bitmap(img, 352, 432)
            img.Dispose()
            img = Rbmp
            Dim fi As New FileInfo(ch)

            ' fi describes the file as found. A _temp.jpg file keeps its length after the save,
            ' because the save goes to the name without _temp.
            If fi.Length > 200000 Then
                Dim i1 As Image = Rbmp
                CompressAndSaveImage(i1, ch, 100)
            End If

        End If

        Dim imageInfo As System.IO.FileInfo
        imageInfo = New System.IO.FileInfo(ch)
        ' Example: a 250,000-byte 640x480 _temp.jpg file is compressed at 301 and again here from
        ' the same pixels. A 250,000-byte file already 352x432 is compressed only here. A file of
        ' 200,000 bytes or less is sent unchanged, even when its size in pixels differs.
        If imageInfo.Length > 200000 Then
            Dim bmpP As Bitmap
            bmpP = New Bitmap(img)
            Dim i2 As Image = bmpP
            ''Bitmap to Image
            CompressAndSaveImage(i2, ch, 100)
        End If

        Try
            img.Dispose()
        Catch ex As Exception

        End Try

        ' The face is stored through a NET_DVR_FACE_DATA_RECORD session. The handle is stopped on
        ' every return after a successful start.
        Dim strUrl As String = "PUT /ISAPI/Intelligent/FDLib/FDSetUp?format=json"
        Dim ptrUrl As IntPtr = Marshal.StringToHGlobalAnsi(strUrl)
        ' The result is compared with -1 only, whereas FPCopy tests the user handle with < 0.
        m_lSetFaceCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(m_UserID, CHCNetSDK.NET_DVR_FACE_DATA_RECORD, ptrUrl, strUrl.Length, Nothing, IntPtr.Zero)
        If -1 = m_lSetFaceCfgHandle Then
            Marshal.FreeHGlobal(ptrUrl)
            Return "Connection Fail"
        End If
        Marshal.FreeHGlobal(ptrUrl)
        Dim struCond As New CSetFaceDataCond()
        ' These values are sent as given. Members left at their type's default are left out by the
        ' serializer settings below.
        struCond.faceLibType = "blackFD"
        struCond.FDID = "1"
        struCond.FPID = empNo

        'convert the struct to string using JSON mode
        Dim strInBuffer As String = Newtonsoft.Json.JsonConvert.SerializeObject(struCond, Newtonsoft.Json.Formatting.Indented, New Newtonsoft.Json.JsonSerializerSettings() With {
            .DefaultValueHandling = Newtonsoft.Json.DefaultValueHandling.Ignore
        })

        Dim byFaceStruCond As IntPtr = Marshal.StringToHGlobalAnsi(strInBuffer)
        Dim struFaceData As New CHCNetSDK.NET_DVR_JSON_DATA_CFG()
        struFaceData.dwSize = CType(Marshal.SizeOf(struFaceData), UInteger)
        struFaceData.lpJsonData = byFaceStruCond
        ' The size is the string's character count, taken from the same string that was copied to
        ' ANSI above.
        struFaceData.dwJsonDataSize = CType(strInBuffer.Length, UInteger)

        Dim PicFile As String
        ' The picture bytes come from the name without "_temp" when CompressAndSaveImage wrote
        ' that file, otherwise from the file found above. If the file is missing, the result is
        ' "The picture does not exist!".
        PicFile = ch
        ' After a compression, "C12_temp.jpg" is read as "C12.jpg". For .jpeg and .png names this
        ' Replace changes nothing, and the file overwritten in place is read.
        If imageInfo.Length > 200000 Then PicFile = ch.Replace("_temp", "")
        If Not File.Exists(PicFile) Then
            Marshal.FreeHGlobal(byFaceStruCond)
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFaceCfgHandle)
            m_lSetFaceCfgHandle = -1
            Return "The picture does not exist!"

        End If
        'read picture data
        Dim ofs As New FileStream(PicFile, FileMode.OpenOrCreate)
        ' OpenOrCreate opens the existing file here, since its existence was just checked. Each
        ' early return frees the JSON buffer and stops the session before leaving.
        If ofs.Length = 0 Then
            Marshal.FreeHGlobal(byFaceStruCond)
            ofs.Close()
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFaceCfgHandle)
            m_lSetFaceCfgHandle = -1
            Return "The picture size is 0kb"
        End If

        ' 204800 is 200 x 1024 bytes. A compressed picture of 210,000 bytes is refused here even
        ' though it was compressed.
        If 204800 < ofs.Length Then
            Marshal.FreeHGlobal(byFaceStruCond)
            ofs.Close()
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFaceCfgHandle)
            m_lSetFaceCfgHandle = -1
            Return "The picture is larger than 200k,please input another picture!"
        End If

        struFaceData.dwPicDataSize = CType(ofs.Length, UInteger)
        Dim lFileLen As Integer = CType(struFaceData.dwPicDataSize, Integer)
        Dim sDataBuffer(lFileLen - 1) As Byte
        struFaceData.lpPicData = Marshal.AllocHGlobal(lFileLen)

        ofs.Read(sDataBuffer, 0, lFileLen)
        Marshal.Copy(sDataBuffer, 0, struFaceData.lpPicData, lFileLen)
        ofs.Close() 'close file stream

        ' StructureToPtr copies the pointer values lpJsonData and lpPicData. Their buffers must
        ' therefore stay allocated until the send loop ends, and they are freed only after it.
        Dim ptrFaceData As IntPtr = Marshal.AllocHGlobal(CType(struFaceData.dwSize, Integer))
        Marshal.StructureToPtr(struFaceData, ptrFaceData, False)
        ' The response buffer is zeroed so PtrToStringAnsi finds a terminator when the device
        ' writes fewer than 1024 bytes.
        Dim pBuffer As IntPtr = Marshal.AllocHGlobal(1024)

        Dim i As Integer
        For i = 0 To 1023
            Marshal.WriteByte(pBuffer, i, CType(0, Byte))
        Next

        Dim dwState As Integer = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
        Dim dwOutLen As UInteger = 0
        Dim errorss As String = ""
        ' The loop repeats only on NEED_WAIT, every 10 ms, with no limit on retries. Every other
        ' state sets errorss or leaves it empty and ends the loop.
        While True

            dwState = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetFaceCfgHandle, ptrFaceData, struFaceData.dwSize, pBuffer, 1024, dwOutLen)
            Dim strResponseStatus As String = Marshal.PtrToStringAnsi(pBuffer)
            Select Case dwState
                Case CHCNetSDK.NET_SDK_CONFIG_STATUS_NEED_WAIT 'need wait

                    Threading.Thread.Sleep(10)
                    Continue While
                Case CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED
                    errorss = "Set Face Error:" & CHCNetSDK.NET_DVR_GetLastError()
                    Exit While
                Case CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
                    Dim responseStatusStru As New CResponseStatus()
                    responseStatusStru = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CResponseStatus)(strResponseStatus)
                    ' Only statusCode 1 leaves errorss empty, which FPCopy treats as success.
                    If 1 = responseStatusStru.statusCode Then
                    Else
                        errorss = "Set Face Fail, ResponseStatus.statusCode = " & responseStatusStru.statusCode
                    End If
                    Exit While
                Case CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION
                    errorss = "Set Face Exception Error:" & CHCNetSDK.NET_DVR_GetLastError()
                    Exit While
                ' Any state not listed above, including the finish state that SendUserInfo
                ' handles, gives an "unknown Status Error" message.
                Case Else
                    errorss = "unknown Status Error:" & CHCNetSDK.NET_DVR_GetLastError()
                    Exit While
            End Select
        End While

        ' The session is stopped before the buffers it used are freed.
        If m_lSetFaceCfgHandle <> -1 Then
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFaceCfgHandle)
            m_lSetFaceCfgHandle = -1
        End If

        Marshal.FreeHGlobal(struFaceData.lpPicData)
        Marshal.FreeHGlobal(byFaceStruCond)
        Marshal.FreeHGlobal(ptrFaceData)
        Marshal.FreeHGlobal(pBuffer)
        Return errorss

    End Function
    ''' <summary>
    ''' The caller must have opened m_lSetUserCfgHandle, and this method stops it. The outcome is
    ''' not returned, so FPCopy goes on to the face upload whatever the device answered.
    ''' </summary>
    Private Sub SendUserInfo(ByVal sdwEnrollNumber As String, ByVal sName As String, ByVal ValidityStartdate As Date, ByVal ValidityEnddate As Date)

        Dim enrollName As String
        enrollName = sName
        Dim struUserInfoCfg As New CUserInfoCfg()
        struUserInfoCfg.UserInfo = New CUserInfo()
        struUserInfoCfg.UserInfo.employeeNo = sdwEnrollNumber
        struUserInfoCfg.UserInfo.name = enrollName
        struUserInfoCfg.UserInfo.userType = "normal"
        struUserInfoCfg.UserInfo.Valid = New CValid()
        struUserInfoCfg.UserInfo.Valid.enable = True
        ' The Date values come from FPCopy as the start and end of the current day.
        struUserInfoCfg.UserInfo.Valid.beginTime = ValidityStartdate.ToString("yyyy-MM-ddTHH:mm:ss")
        struUserInfoCfg.UserInfo.Valid.endTime = ValidityEnddate.ToString("yyyy-MM-ddTHH:mm:ss")
        struUserInfoCfg.UserInfo.Valid.timeType = "local"

        ' One plan entry is sent: door 1 with plan template 1.
        struUserInfoCfg.UserInfo.RightPlan = New List(Of CRightPlan)()
        Dim doorPlan As New CRightPlan()
        doorPlan.doorNo = 1
        doorPlan.planTemplateNo = 1
        struUserInfoCfg.UserInfo.RightPlan.Add(doorPlan)

        struUserInfoCfg.UserInfo.floorNumber = 0
        struUserInfoCfg.UserInfo.roomNumber = 0
        struUserInfoCfg.UserInfo.localUIRight = False
        struUserInfoCfg.UserInfo.doorRight = "1"
        'convert the struct to string using JSON mode
        Dim strInBuffer As String = Newtonsoft.Json.JsonConvert.SerializeObject(struUserInfoCfg, Newtonsoft.Json.Formatting.Indented, New Newtonsoft.Json.JsonSerializerSettings() With {
            .DefaultValueHandling = Newtonsoft.Json.DefaultValueHandling.Ignore
        })
        ' With DefaultValueHandling.Ignore, members left at their type's default are left out of
        ' this JSON.
        Dim ptrStrCond As IntPtr = Marshal.StringToHGlobalAnsi(strInBuffer)
        ' Zeroed so the response can be read as a null-terminated ANSI string.
        Dim pBuffer As IntPtr = Marshal.AllocHGlobal(1024)
        Dim i As Integer
        For i = 0 To 1023
            Marshal.WriteByte(pBuffer, i, CType(0, Byte))
        Next
        Dim dwState As Integer = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
        Dim dwOutBuffSize As UInteger = 0
        ' Only NEED_WAIT repeats, every 10 ms without limit. Every other state, including a failed
        ' state or a statusCode other than 1, ends the loop without a message.
        While True
            dwState = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetUserCfgHandle, ptrStrCond, CType(strInBuffer.Length, UInteger), pBuffer, 1024, dwOutBuffSize)
            Dim strResponseStatus As String = Marshal.PtrToStringAnsi(pBuffer)
            Select Case dwState
                Case CHCNetSDK.NET_SDK_CONFIG_STATUS_NEED_WAIT

                    Threading.Thread.Sleep(10)

                    Continue While
                Case CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED

                    Exit While
                Case CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
                    Dim responseStatusStru As New CResponseStatus()
                    responseStatusStru = Newtonsoft.Json.JsonConvert.DeserializeObject(Of CResponseStatus)(strResponseStatus)

                    If 1 = responseStatusStru.statusCode Then


                    Else

                    End If
                    Exit While
                Case CHCNetSDK.NET_SDK_CONFIG_STATUS_FINISH

                    Exit While
                Case CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION

                    Exit While
                Case Else

                    Exit While
            End Select
        End While

        ' The handle goes back to -1 only when the stop succeeds.
        If (m_lSetUserCfgHandle <> -1) Then
            If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle) Then

                m_lSetUserCfgHandle = -1
            End If
        End If

        Marshal.FreeHGlobal(ptrStrCond)
        Marshal.FreeHGlobal(pBuffer)

        Exit Sub

    End Sub
    ''' <summary>
    ''' Searches the installed encoders by MIME type and throws when none matches.
    ''' CompressAndSaveImage always asks for "image/jpeg".
    ''' </summary>
    Private Shared Function GetCodecInfo(mimeType As String) As Imaging.ImageCodecInfo
        Dim j As Integer
        Dim encoders As Imaging.ImageCodecInfo()
        encoders = Imaging.ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = mimeType Then Return encoders(j)
        Next
        Throw New ArgumentOutOfRangeException($"'{mimeType}' not supported")
    End Function

    ''' <summary>
    ''' Encodes the image as BMP in memory and returns the whole stream's bytes.
    ''' </summary>
    Public Function imageToByteArray(ByVal imageIn As Image) As Byte()
        Dim ms As New MemoryStream()
        imageIn.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
        Return ms.ToArray
    End Function

    Private Sub SimpleButtonFPCopy_Click(sender As Object, e As EventArgs) Handles SimpleButtonFPCopy.Click

        ' The button stays off while the upload runs, so a second click cannot start another one.
        SimpleButtonFPCopy.Enabled = False
        Try
            Dim pic1 As String = ""
            ' If there is no picture or the resize throws, the empty Catch lets FPCopy run anyway,
            ' using whatever file is already under EmpImages.
            Dim img As Image = VisitorPictureEdit.Image
            Try
                Dim Rbmp As New Bitmap(img, 352, 432)
                Dim bmp As New Bitmap(CType(Rbmp, Image))
                ' The path is relative to the current directory, while FPCopy and faceUpload look
                ' under the application's directory. The two match only when these are the same
                ' folder.
                pic1 = "./EmpImages/" & TextEditCard.Text.Trim & "_temp.jpg"
                ' Save is given no format, so the encoder comes from the bitmap rather than from
                ' the .jpg name.
                Rbmp.Save(pic1)

                Rbmp.Dispose()
            Catch ex As Exception

            End Try
            FPCopy()

        Catch ex As Exception
            ' Exceptions thrown from FPCopy outside its own Try blocks, such as CInt(Pin) on a
            ' non-numeric ID_NO, are shown here. The button is then enabled again below.
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Failed")
        End Try
        SimpleButtonFPCopy.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies the form's values into fields and then opens XtraVisitorPrint, which is created only
    ''' after every field is set.
    ''' </summary>
    Private Sub printVisitor()

        Vimage = VisitorPictureEdit.Image
        VName = TextEditName.Text.Trim
        VCom = TextEditVComp.Text.Trim
        ' ToString throws when no employee or department is selected, and the print form is then
        ' not opened.
        VToMeet = LookUpEditEmp.EditValue.ToString
        VDept = LookUpEditDept.EditValue.ToString
        VDate = Now.ToString("yyyy-MM-dd")
        VTime = TextEditInTime.Text.Trim
        VSrNo = TextEditSlNo.Text.Trim
        VCovistor2 = TextEditCoVisi2.Text.Trim
        VPhone = TextEditPhone.Text.Trim
        Call New XtraVisitorPrint().Show()

    End Sub

    ''' <summary>
    ''' Saves the form's picture at 352x432 under EmpImages, named by the serial number. Any
    ''' failure, including an empty picture, is ignored without a message.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim pic1 As String = ""
        Dim img As Image = VisitorPictureEdit.Image
        Try
            Dim Rbmp As New Bitmap(img, 352, 432)
            Dim bmp As New Bitmap(CType(Rbmp, Image))
            pic1 = "./EmpImages/" & TextEditSlNo.Text.Trim & ".jpg"
            Rbmp.Save(pic1)

            Rbmp.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextEditPhone_EditValueChanged(sender As Object, e As EventArgs) Handles TextEditPhone.EditValueChanged

    End Sub
    Public Delegate Sub invokeDelegate()
End Class
