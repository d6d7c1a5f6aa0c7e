' Downloads user credentials from access-control devices and stores them in the fptable table,
' through either an Access (OleDb) or a SQL Server connection chosen by Common.servername. For the
' 'TrueFace' path, SaveTrueFaceData handles one user: it can pull the face photo and fingerprint
' templates through the NetSDK session in m_LoginID and m_WaitTime, then gathers the user's cards
' into one row. The 'HKSeries' routine walks batches of user search results, calls helper
' downloads for each user and stores any password. Rows are keyed by machine serial, enroll number
' and a FingerNumber slot: fingerprints from 0 upward, password 10, cards 11, face 50. Both entry
' points end by registering the distinct collected codes as employees and reloading the grid.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports System.Xml.XPath
Imports System.Text
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports System.Management
Imports TCPNETClass
Imports System.Runtime.InteropServices
Imports NetSDKCS

Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Downloads one enrolled user. Face and fingerprint data are fetched only when their check
    ''' boxes are ticked; then every card is fetched and saved as one row at FingerNumber 11 with
    ''' DeviceType 'TrueFace'. The card row is written only when at least one card came back.
    ''' Whatever happens to that row, the method ends by registering employees and reloading the
    ''' grid, so each call refreshes the grid.
    ''' </summary>
    Private Sub SaveTrueFaceData(ByVal EnrollID As String, ByVal EnrollName As String, ByVal serialNo As String)
        Dim Com As New Common
        Dim myConnection As OleDbConnection
        Dim sqlConn As SqlConnection
        ' Only one of the two connections is created and the other stays Nothing. Every later
        ' branch tests Common.servername again to pick the matching one, so the value must not
        ' change during the call.
        If Common.servername = "Access" Then
            myConnection = New OleDbConnection(Common.ConnectionString)
        Else
            sqlConn = New SqlConnection(Common.ConnectionString)
        End If

        Dim Template1 As OleDbParameter
        Dim iStep As Integer = 0
        iStep += 1
        Dim sCardNumber As String = ""

        Dim uid As String = EnrollID
        Dim iPrivilege As Integer = 0
        ' DoEvents lets the status label repaint. The download runs inside a form method, so
        ' without it the label would not change until the whole call ends.
        XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & uid
        Application.DoEvents()
        Common.LogPost("Download User " & uid & " from " & Trim(serialNo))
        ' The Boolean results of GetFaceInfo and GetFingerInfo are not used here. Their failures
        ' are only logged or shown, and the card step below runs regardless.
        If CheckFace.Checked Then
            GetFaceInfo(EnrollID, serialNo, EnrollName)
        End If
        If CheckFP.Checked Then
            GetFingerInfo(EnrollID, serialNo, EnrollName)
        End If

        ' GetAllCardInfo puts a comma before each card number: cards 123 and 456 give ",123,456".
        ' That joined string, leading comma included, is what goes into Cardnumber. An empty
        ' string means the user has no cards.
        Dim CardNum As String = GetAllCardInfo(EnrollID, serialNo, EnrollName)
        Dim CardNumArr As String() = CardNum.Split(",")
        If Trim(CardNum) <> "" Then
            ' The lookup filters on the same machine, enroll number, slot 11 and DeviceType as the
            ' update, so the insert-or-update choice matches the row the update would touch.
            Dim cmdText As String = "select * from fptable where [EMachineNumber]=@EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=11 and DeviceType='TrueFace'"
            Dim ds As New DataSet
            If Common.servername = "Access" Then
                Dim sdas As New OleDbDataAdapter(cmdText, myConnection)
                sdas.SelectCommand.Parameters.AddWithValue("@EMachineNumber", Trim(serialNo))
                sdas.SelectCommand.Parameters.AddWithValue("@EnrollNumber", uid)
                sdas.Fill(ds)
            Else
                Dim sdas As New SqlDataAdapter(cmdText, sqlConn)
                sdas.SelectCommand.Parameters.AddWithValue("@EMachineNumber", Trim(serialNo))
                sdas.SelectCommand.Parameters.AddWithValue("@EnrollNumber", uid)
                sdas.Fill(ds)
            End If

            ' No existing card row means insert; otherwise update. iPrivilege is 0 here and, being
            ' an Integer, is spliced into the SQL text rather than bound as a parameter.
            If ds.Tables(0).Rows.Count = 0 Then
                cmdText = "insert into fptable (Cardnumber, UserName, EnrollNumber, Emachinenumber, FingerNumber, Privilege, DeviceType) values (@Cardnumber, @UserName, @EnrollNumber, @EMachineNumber, 11, " & iPrivilege & ",'TrueFace')"
            Else
                cmdText = "update fptable set Cardnumber=@Cardnumber , UserName=@UserName, Privilege=" & iPrivilege & " where EnrollNumber=@EnrollNumber and Emachinenumber =@EMachineNumber and FingerNumber=11 and DeviceType='TrueFace'"
            End If

            ' On Access, an exception from the write is swallowed and the connection is closed
            ' afterwards. On SQL Server it propagates to the caller, with Finally still closing
            ' the connection.
            If Common.servername = "Access" Then
                If Not myConnection.State = ConnectionState.Open Then myConnection.Open()
                ' OleDb binds parameters by position, not by name. The four AddWithValue calls
                ' must therefore stay in the order the placeholders appear, which is the same in
                ' both the insert and the update text.
                Try
                    Dim cmd As OleDbCommand = New OleDbCommand(cmdText, myConnection)
                    cmd.Parameters.AddWithValue("@Cardnumber", Trim(CardNum))
                    cmd.Parameters.AddWithValue("@UserName", Trim(EnrollName))
                    cmd.Parameters.AddWithValue("@EnrollNumber", uid)
                    cmd.Parameters.AddWithValue("@EMachineNumber", Trim(serialNo))
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                If myConnection.State <> ConnectionState.Closed Then myConnection.Close()
            Else
                If Not sqlConn.State = ConnectionState.Open Then sqlConn.Open()
                Try
                    Dim cmd As SqlCommand = New SqlCommand(cmdText, sqlConn)
                    cmd.Parameters.AddWithValue("@Cardnumber", Trim(CardNum))
                    cmd.Parameters.AddWithValue("@UserName", Trim(EnrollName))
                    cmd.Parameters.AddWithValue("@EnrollNumber", uid)
                    cmd.Parameters.AddWithValue("@EMachineNumber", Trim(serialNo))
                    cmd.ExecuteNonQuery()
                Finally
                    If sqlConn.State <> ConnectionState.Closed Then sqlConn.Close()
                End Try
            End If


        End If

        ' Distinct drops repeated codes so each is passed to CreateEmployee once, e.g. 101, 102,
        ' 101 becomes 101, 102. LoadFPGrid then shows the rows just written.
        paycodeArray = paycodelist.Distinct().ToArray
        Common.CreateEmployee(paycodeArray, "Device")
        LoadFPGrid()
        Application.DoEvents()
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Pages through every card the device holds for EnrollID, ten at a time. Each record is
    ''' appended to the shared cardInfoList and each card number to the returned string. A zero find
    ''' handle means no search runs and the result is empty. The handle is released with
    ''' StopFindCardInfo however the loop ends.
    ''' </summary>
    Private Function GetAllCardInfo(ByVal EnrollID As String, ByVal DeviceID As String, ByVal EmpName As String) As String
        Dim sCardNumber As String = ""
        Dim InParam As New NET_IN_CARDINFO_START_FIND
        ' Each SDK structure carries its own marshalled size in dwSize, taken from Marshal.SizeOf
        ' before the call.
        InParam.dwSize = Marshal.SizeOf(GetType(NET_IN_CARDINFO_START_FIND))
        InParam.szUserID = EnrollID

        Dim OutParam As New NET_OUT_CARDINFO_START_FIND
        OutParam.dwSize = Marshal.SizeOf(GetType(NET_OUT_CARDINFO_START_FIND))
        ' nCapNum, the page count and nMaxNum below are all 10, and the stop test at the end of
        ' the loop relies on that same number.
        OutParam.nTotalCount = 0
        OutParam.nCapNum = 10

        ' m_LoginID and m_WaitTime are also used by the face and fingerprint calls, so all three
        ' requests go to the same logged-in device with the same timeout.
        Dim findHandle As IntPtr = NETClient.StartFindCardInfo(m_LoginID, InParam, OutParam, m_WaitTime)

        If IntPtr.Zero <> findHandle Then
            Dim index As Integer = 0
            Dim bRet As Boolean = True
            ' Paging example: 23 cards are read as pages of 10, 10 and 3 from index 0, 10 and 20,
            ' and the short third page ends the loop. With exactly 20 cards, a third call returns
            ' 0 records, which also ends it.
            While bRet
                Dim nRetNum As Integer = 0

                Dim doInParam As New NET_IN_CARDINFO_DO_FIND
                doInParam.dwSize = Marshal.SizeOf(GetType(NET_IN_CARDINFO_DO_FIND))
                doInParam.nStartNo = index
                doInParam.nCount = 10

                Dim doOutParam As New NET_OUT_CARDINFO_DO_FIND
                doOutParam.dwSize = Marshal.SizeOf(GetType(NET_OUT_CARDINFO_DO_FIND))
                doOutParam.nMaxNum = 10
                ' The result buffer holds nMaxNum NET_ACCESS_CARD_INFO records laid end to end in
                ' unmanaged memory. Each slot is first filled by marshalling a default-valued
                ' structure into it.
                doOutParam.pstuInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_CARD_INFO)) * doOutParam.nMaxNum)
                Dim datas(0 To (doOutParam.nMaxNum - 1)) As NET_ACCESS_CARD_INFO
                For i As Integer = 0 To doOutParam.nMaxNum - 1
                    Dim member As IntPtr = IntPtr.Add(doOutParam.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_CARD_INFO)) * i)
                    Marshal.StructureToPtr(datas(i), member, True)
                Next

                ' Records are read back at the same stride used to fill the buffer, and only the
                ' first nRetNum of them hold results.
                Dim bFind As Boolean = NETClient.DoFindCardInfo(findHandle, doInParam, doOutParam, m_WaitTime)
                If bFind Then
                    If doOutParam.nRetNum > 0 Then
                        nRetNum = doOutParam.nRetNum
                        For i As Integer = 0 To nRetNum - 1
                            Dim member As IntPtr = IntPtr.Add(doOutParam.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_CARD_INFO)) * i)
                            Dim cardInfo As NET_ACCESS_CARD_INFO = DirectCast(Marshal.PtrToStructure(member, GetType(NET_ACCESS_CARD_INFO)), NET_ACCESS_CARD_INFO)
                            cardInfoList.Add(cardInfo)
                            ' Each number is trimmed and given a leading comma, so a non-empty
                            ' result always starts with a comma.
                            sCardNumber = sCardNumber.Trim() + "," + cardInfo.szCardNo.Trim()
                        Next
                    End If
                    ' The page buffer is freed on both the success and the failure path, because
                    ' each pass of the loop allocates a fresh one.
                    Marshal.FreeHGlobal(doOutParam.pstuInfo)

                    ' A page shorter than 10 means there are no more cards. Otherwise the next
                    ' request starts right after the records already read.
                    If nRetNum < 10 Then
                        Exit While
                    End If

                    index += nRetNum
                Else
                    Marshal.FreeHGlobal(doOutParam.pstuInfo)
                    Exit While
                End If
            End While

            NETClient.StopFindCardInfo(findHandle)
        End If
        Return sCardNumber
    End Function


    ''' <summary>
    ''' Reads one user's face data. Five photo slots of 102,400 bytes (1024 * 100) each are
    ''' prepared, but only the first returned photo is kept, stored raw in Template_Face at
    ''' FingerNumber 50. Returns False when the call fails with a code other than NOERROR or
    ''' UNKNOWN, or when saving the photo fails; a failure that reports NOERROR shows the SDK's
    ''' last error instead.
    ''' </summary>
    Private Function GetFaceInfo(ByVal EnrollID As String, ByVal DeviceID As String, ByVal EmpName As String) As Boolean
        Dim result As Boolean = True
        Dim Privilege As Integer = 0

        Dim getFaceInParam As New NET_IN_ACCESS_FACE_SERVICE_GET
        getFaceInParam.dwSize = Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_GET))
        getFaceInParam.nUserNum = 1
        ' Only element 0 is set and nUserNum is 1, so the request asks for this one user.
        getFaceInParam.szUserID = New NET_IN_ACCESS_FACE_SERVICE_UserID(ListViewCount - 1) {}
        getFaceInParam.szUserID(0) = New NET_IN_ACCESS_FACE_SERVICE_UserID() With {.userID = EnrollID}

        Dim getFaceOutParam As New NET_OUT_ACCESS_FACE_SERVICE_GET
        getFaceOutParam.dwSize = Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_GET))
        getFaceOutParam.nMaxRetNum = 1

        getFaceOutParam.pFaceInfo = IntPtr.Zero
        ' The out block points to unmanaged space for one face record and one fail code, matching
        ' nMaxRetNum = 1. The SDK writes into these buffers, not into managed memory.
        getFaceOutParam.pFaceInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_FACE_INFO)))
        getFaceOutParam.pFailCode = IntPtr.Zero
        getFaceOutParam.pFailCode = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_EM_FAILCODE)))

        Dim pstuInfo As New NET_ACCESS_FACE_INFO()
        pstuInfo.nInFacePhotoLen = New Integer(4) {}
        pstuInfo.pFacePhoto = New IntPtr(4) {}

        ' Each photo buffer is cleared byte by byte before use. nInFacePhotoLen tells the SDK how
        ' much room each slot offers.
        For i As Integer = 0 To 4
            pstuInfo.nInFacePhotoLen(i) = 1024 * 100
            Dim photoPtr As IntPtr = IntPtr.Zero
            photoPtr = Marshal.AllocHGlobal(1024 * 100)
            For j As Integer = 0 To 1024 * 100 - 1
                Marshal.WriteByte(photoPtr, j, CType(0, Byte))
            Next
            pstuInfo.pFacePhoto(i) = photoPtr
        Next
        ' The pointers are saved here because pstuInfo and getFaceOutParam are overwritten by
        ' PtrToStructure after the call. The cleanup at the end frees these saved copies, so it
        ' releases exactly what was allocated here whatever the SDK writes back.
        Dim facePhotoPtrs As IntPtr() = pstuInfo.pFacePhoto
        Dim faceInfoPtr As IntPtr = getFaceOutParam.pFaceInfo
        Dim failCodePtr As IntPtr = getFaceOutParam.pFailCode

        ' The face record and the empty fail code are written into their buffers before the call,
        ' so the SDK starts from the prepared photo pointers and lengths.
        Marshal.StructureToPtr(pstuInfo, getFaceOutParam.pFaceInfo, True)

        Dim failCode As New NET_EM_FAILCODE()
        Marshal.StructureToPtr(failCode, getFaceOutParam.pFailCode, True)

        Dim getFaceInInfo As IntPtr = IntPtr.Zero
        ' The in and out blocks are copied into unmanaged memory because OperateAccessFaceService
        ' takes raw pointers rather than the structures themselves.
        getFaceInInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_GET)))
        Marshal.StructureToPtr(getFaceInParam, getFaceInInfo, True)

        Dim getFaceOutInfo As IntPtr = IntPtr.Zero
        getFaceOutInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_GET)))
        Marshal.StructureToPtr(getFaceOutParam, getFaceOutInfo, True)

        ' The SDK fills the unmanaged out block. Reading it back straight away gives the managed
        ' copy whose pFailCode and pFaceInfo are used below.
        Dim bRet As Boolean = NETClient.OperateAccessFaceService(m_LoginID, EM_NET_ACCESS_CTL_FACE_SERVICE.GET, getFaceInInfo, getFaceOutInfo, m_WaitTime)

        getFaceOutParam = DirectCast(Marshal.PtrToStructure(getFaceOutInfo, GetType(NET_OUT_ACCESS_FACE_SERVICE_GET)), NET_OUT_ACCESS_FACE_SERVICE_GET)
        If Not bRet Then
            failCode = DirectCast(Marshal.PtrToStructure(getFaceOutParam.pFailCode, GetType(NET_EM_FAILCODE)), NET_EM_FAILCODE)
            If failCode.emCode = EM_FAILCODE.NOERROR Then
                MessageBox.Show(NETClient.GetLastError())
            ElseIf (Not failCode.emCode = EM_FAILCODE.UNKNOWN) Then
                result = False
            End If
        Else
            pstuInfo = DirectCast(Marshal.PtrToStructure(getFaceOutParam.pFaceInfo, GetType(NET_ACCESS_FACE_INFO)), NET_ACCESS_FACE_INFO)
            ' nFacePhoto is the number of photos returned. Only slot 0 is read, and its size comes
            ' from nOutFacePhotoLen(0), not from the slot capacity: a 35,000-byte photo yields a
            ' 35,000-byte array.
            If pstuInfo.nFacePhoto > 0 Then
                ' m_ImageData is a form field, so the last downloaded photo stays available to
                ' other members after this call.
                m_ImageData = New Byte(pstuInfo.nOutFacePhotoLen(0) - 1) {}
                Marshal.Copy(pstuInfo.pFacePhoto(0), m_ImageData, 0, pstuInfo.nOutFacePhotoLen(0))
                Using ms2 As New MemoryStream(m_ImageData)
                    ' The bytes are decoded as an image before anything is saved, so photo data
                    ' that cannot be decoded raises an exception here and nothing is saved for it.
                    Dim img As Image = Image.FromStream(ms2)
                    Dim length2 As Integer = pstuInfo.nOutFacePhotoLen(0)
                    Dim Template1 As Byte() = New Byte(length2 - 1) {}
                    ' Template1 is a second copy of the same photo bytes, and it is what goes into
                    ' Template_Face as a binary parameter.
                    Marshal.Copy(pstuInfo.pFacePhoto(0), Template1, 0, length2)
                    Dim Template2 As String = ASCIIEncoding.ASCII.GetString(Template1)

                    ' Database errors for this photo are logged and make the result False.
                    Dim myConnection As OleDbConnection = Nothing
                    Dim sqlConn As SqlConnection = Nothing
                    Try
                        If Common.servername = "Access" Then
                            myConnection = New OleDbConnection(Common.ConnectionString)
                        Else
                            sqlConn = New SqlConnection(Common.ConnectionString)
                        End If

                        Dim ds As New DataSet
                        XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & EnrollID
                        Application.DoEvents()
                        ' The face always uses slot 50, kept apart from the fingerprint slots
                        ' starting at 0, the password slot 10 and the card slot 11 used elsewhere
                        ' in this class.
                        Dim iFingerNo As Integer = 50
                        Dim strDevSN As String = DeviceID.Trim

                        Dim cmdText As String = "select * from fptable Where  [EMachineNumber] = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & iFingerNo & ""
                        If Common.servername = "Access" Then
                            Dim sdas As New OleDbDataAdapter(cmdText, myConnection)
                            sdas.SelectCommand.Parameters.AddWithValue("@EMachineNumber", strDevSN)
                            sdas.SelectCommand.Parameters.AddWithValue("@EnrollNumber", EnrollID)
                            sdas.Fill(ds)
                        Else
                            Dim sdas As New SqlDataAdapter(cmdText, sqlConn)
                            sdas.SelectCommand.Parameters.AddWithValue("@EMachineNumber", strDevSN)
                            sdas.SelectCommand.Parameters.AddWithValue("@EnrollNumber", EnrollID)
                            sdas.Fill(ds)
                        End If
                        If ds.Tables(0).Rows.Count > 0 Then
                            ' On SQL Server, an update also resets Password to '0' and an insert
                            ' stores an empty password. The Access statements below leave Password
                            ' out.
                            cmdText = "update fptable set UserName=@UserName, Template_Face=@Template_Face, Privilege=" & Privilege & " , Password='0' where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & iFingerNo & " and DeviceType='TrueFace'"
                        Else
                            cmdText = "insert into fptable (Emachinenumber, EnrollNumber, UserName, CardNumber, FingerNumber, Template_Face,Privilege, Password, DeviceType) values (@EMachineNumber,@EnrollNumber, @UserName,'', " & iFingerNo & ",@Template_Face, " & Privilege & ",'','TrueFace')"
                        End If
                        If Common.servername = "Access" Then
                            If myConnection.State <> ConnectionState.Open Then myConnection.Open()
                            ' The Access text is rebuilt so its placeholders run UserName,
                            ' Template_Face, EMachineNumber, EnrollNumber, the order the
                            ' parameters are added. OleDb binds by position, while the SQL Server
                            ' insert above lists them in a different order that only named binding
                            ' tolerates.
                            If ds.Tables(0).Rows.Count > 0 Then
                                cmdText = "update fptable set UserName=@UserName, Template_Face=@Template_Face, Privilege=" & Privilege & " where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & iFingerNo & " and DeviceType='TrueFace'"
                            Else
                                cmdText = "insert into fptable (UserName, Template_Face, Emachinenumber, EnrollNumber, CardNumber, FingerNumber, Privilege, DeviceType) values (@UserName, @Template_Face, @EMachineNumber,@EnrollNumber,'', " & iFingerNo & ", " & Privilege & ",'TrueFace')"
                            End If
                            Dim cmd As OleDbCommand = New OleDbCommand(cmdText, myConnection)
                            cmd.Parameters.AddWithValue("@UserName", EmpName)
                            cmd.Parameters.AddWithValue("@Template_Face", Template1)
                            cmd.Parameters.AddWithValue("@EMachineNumber", strDevSN)
                            cmd.Parameters.AddWithValue("@EnrollNumber", EnrollID)
                            cmd.ExecuteNonQuery()
                            If myConnection.State <> ConnectionState.Closed Then myConnection.Close()
                        Else
                            If sqlConn.State <> ConnectionState.Open Then sqlConn.Open()
                            Dim cmd As SqlCommand = New SqlCommand(cmdText, sqlConn)
                            cmd.Parameters.AddWithValue("@UserName", EmpName)
                            cmd.Parameters.AddWithValue("@Template_Face", Template1)
                            cmd.Parameters.AddWithValue("@EMachineNumber", strDevSN)
                            cmd.Parameters.AddWithValue("@EnrollNumber", EnrollID)
                            cmd.ExecuteNonQuery()
                            If sqlConn.State <> ConnectionState.Closed Then sqlConn.Close()
                        End If
                    Catch ex As Exception
                        Common.LogPost("Face template save failed for " & EnrollID & ": " & ex.Message)
                        result = False
                    Finally
                        ' Finally closes whichever connection was created, covering an exception
                        ' thrown between Open and the explicit Close.
                        If myConnection IsNot Nothing AndAlso myConnection.State <> ConnectionState.Closed Then myConnection.Close()
                        If sqlConn IsNot Nothing AndAlso sqlConn.State <> ConnectionState.Closed Then sqlConn.Close()
                    End Try
                End Using
            End If
        End If

        ' Each allocation made above is freed here on every path that reaches this point, using
        ' the pointers saved before the call.
        For Each facePhotoPtr As IntPtr In facePhotoPtrs
            Marshal.FreeHGlobal(facePhotoPtr)
        Next
        Marshal.FreeHGlobal(faceInfoPtr)
        Marshal.FreeHGlobal(failCodePtr)
        Marshal.FreeHGlobal(getFaceInInfo)
        Marshal.FreeHGlobal(getFaceOutInfo)

        Return result
    End Function

    ' Get finger info
    Private Function GetFingerInfo(ByVal EnrollID As String, ByVal DeviceID As String, ByVal EmpName As String) As Boolean
        ' Fetches all of one user's fingerprint templates in a single SDK call into a 10,000-byte
        ' unmanaged buffer. Each template is then saved as its own fptable row in Template_Tw,
        ' with its zero-based position as FingerNumber.
        Dim result As Boolean = True

        Dim uid As String = EnrollID
        Dim DevSN As String = DeviceID

        Dim getFingerInParam As New NET_IN_ACCESS_FINGERPRINT_SERVICE_GET
        getFingerInParam.dwSize = Marshal.SizeOf(GetType(NET_IN_ACCESS_FINGERPRINT_SERVICE_GET))
        getFingerInParam.szUserID = EnrollID

        Dim getFingerOutParam As New NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET
        getFingerOutParam.dwSize = Marshal.SizeOf(GetType(NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET))
        ' nMaxFingerDataLength must match the size allocated on the next lines, since it tells the
        ' SDK how much it may write into pbyFingerData.
        getFingerOutParam.nMaxFingerDataLength = 10000
        getFingerOutParam.pbyFingerData = IntPtr.Zero
        getFingerOutParam.pbyFingerData = Marshal.AllocHGlobal(10000)

        Dim getFingerInInfo As IntPtr = IntPtr.Zero
        getFingerInInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FINGERPRINT_SERVICE_GET)))
        Marshal.StructureToPtr(getFingerInParam, getFingerInInfo, True)

        Dim getFingerOutInfo As IntPtr = IntPtr.Zero
        getFingerOutInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)))
        Marshal.StructureToPtr(getFingerOutParam, getFingerOutInfo, True)

        Dim bRet As Boolean = NETClient.OperateAccessFingerprintService(m_LoginID, EM_ACCESS_CTL_FINGERPRINT_SERVICE.GET, getFingerInInfo, getFingerOutInfo, m_WaitTime)

        ' The out block is read into the m_FingerprintInfo field. getFingerOutParam is never
        ' reread, so its pbyFingerData still holds the pointer allocated above and is the one
        ' freed at the end.
        m_FingerprintInfo = DirectCast(Marshal.PtrToStructure(getFingerOutInfo, GetType(NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)), NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)

        ' A count of zero writes nothing. The function returns False when a template could not be saved.
        For i As Integer = 0 To m_FingerprintInfo.nRetFingerPrintCount - 1
            Dim lv As New ListViewItem()
            lv.Text = (i + 1).ToString()
            ' nDuressIndex counts from 1, so it is compared with i + 1.
            If m_FingerprintInfo.nDuressIndex = (i + 1) Then
                lv.SubItems.Add("Duress(胁迫)")
            Else
                lv.SubItems.Add("Normal(正常)")
            End If

            ' A fresh connection object is created for each template, and the Finally below closes
            ' it.
            Dim myConnection As OleDbConnection
            Dim sqlConn As SqlConnection
            If Common.servername = "Access" Then
                myConnection = New OleDbConnection(Common.ConnectionString)
            Else
                sqlConn = New SqlConnection(Common.ConnectionString)
            End If

            Dim ds As New DataSet
            ' A failed write for one fingerprint is logged, and the loop moves on to the next.
            Try
                Dim iFingerNo As Integer = i
                Dim Template1 As Byte() = New Byte(m_FingerprintInfo.nSinglePacketLength - 1) {}
                ' Templates lie back to back, each nSinglePacketLength bytes long. With a length
                ' of 810, for example, template i = 2 is copied from byte offset 1,620 through
                ' 2,429.
                Marshal.Copy(IntPtr.Add(m_FingerprintInfo.pbyFingerData, m_FingerprintInfo.nSinglePacketLength * i), Template1, 0, m_FingerprintInfo.nSinglePacketLength)
                Dim Template2 As Byte() = Template1
                Dim strDevSN As String = DevSN.Trim
                ' iFingerNo equals i, so the first template goes to FingerNumber 0, the second to
                ' 1, and so on.
                Dim cmdText As String = "select * from fptable Where  [EMachineNumber] = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & iFingerNo & ""
                ds = New DataSet
                If Common.servername = "Access" Then
                    Dim sdas1 As New OleDbDataAdapter(cmdText, myConnection)
                    sdas1.SelectCommand.Parameters.AddWithValue("@EMachineNumber", strDevSN)
                    sdas1.SelectCommand.Parameters.AddWithValue("@EnrollNumber", uid)
                    sdas1.Fill(ds)
                Else
                    Dim sdas1 As New SqlDataAdapter(cmdText, sqlConn)
                    sdas1.SelectCommand.Parameters.AddWithValue("@EMachineNumber", strDevSN)
                    sdas1.SelectCommand.Parameters.AddWithValue("@EnrollNumber", uid)
                    sdas1.Fill(ds)
                End If

                ' Templates get Privilege 0 whether inserted or updated, and an insert leaves
                ' CardNumber empty.
                If ds.Tables(0).Rows.Count > 0 Then
                    cmdText = "update fptable set UserName=@UserName, Template_Tw=@Template_Tw, Privilege=0 where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & iFingerNo & " and DeviceType='TrueFace'"
                Else
                    cmdText = "insert into fptable (UserName, Template_Tw, Emachinenumber, EnrollNumber, CardNumber, FingerNumber, Privilege, DeviceType) values (@UserName, @Template_Tw, @EMachineNumber,@EnrollNumber,'', " & iFingerNo & ",0,'TrueFace')"
                End If
                ' Both the update and the insert text list UserName, Template_Tw, EMachineNumber,
                ' EnrollNumber in the order the parameters are added, which OleDb's positional
                ' binding needs.
                If Common.servername = "Access" Then
                    If myConnection.State <> ConnectionState.Open Then myConnection.Open()
                    Dim cmd As OleDbCommand = New OleDbCommand(cmdText, myConnection)
                    cmd.Parameters.AddWithValue("@UserName", EmpName)
                    cmd.Parameters.AddWithValue("@Template_Tw", Template2)
                    cmd.Parameters.AddWithValue("@EMachineNumber", strDevSN)
                    cmd.Parameters.AddWithValue("@EnrollNumber", uid)
                    cmd.ExecuteNonQuery()
                    If myConnection.State <> ConnectionState.Closed Then myConnection.Close()
                Else
                    If sqlConn.State <> ConnectionState.Open Then sqlConn.Open()
                    Dim cmd As SqlCommand = New SqlCommand(cmdText, sqlConn)
                    cmd.Parameters.AddWithValue("@UserName", EmpName)
                    cmd.Parameters.AddWithValue("@Template_Tw", Template2)
                    cmd.Parameters.AddWithValue("@EMachineNumber", strDevSN)
                    cmd.Parameters.AddWithValue("@EnrollNumber", uid)
                    cmd.ExecuteNonQuery()
                    If sqlConn.State <> ConnectionState.Closed Then sqlConn.Close()
                End If

            Catch ex As Exception
                Common.LogPost("Fingerprint template save failed for " & uid & ": " & ex.Message)
                result = False
            Finally
                If myConnection IsNot Nothing AndAlso myConnection.State <> ConnectionState.Closed Then myConnection.Close()
                If sqlConn IsNot Nothing AndAlso sqlConn.State <> ConnectionState.Closed Then sqlConn.Close()
            End Try

        Next
        ' Frees the template buffer and both parameter blocks after every template has been
        ' handled.
        Marshal.FreeHGlobal(getFingerOutParam.pbyFingerData)
        Marshal.FreeHGlobal(getFingerInInfo)
        Marshal.FreeHGlobal(getFingerOutInfo)
        Return result
    End Function

    ''' <summary>
    ''' Stores users from a set of search results. For each matched user it runs the fingerprint,
    ''' card and face downloads, then saves a non-blank password as a row at FingerNumber 10 with
    ''' DeviceType 'HKSeries'. The employee and grid refresh happens once, after every user has been
    ''' handled.
    ''' </summary>
    Private Sub saveHikvision(ByVal userInfoArr As AscDemo.CUserInfoSearchCfg(), ByVal serialNo As String)
        Dim Com As New Common
        Dim myConnection As OleDbConnection
        Dim sqlConn As SqlConnection
        If Common.servername = "Access" Then
            myConnection = New OleDbConnection(Common.ConnectionString)
        Else
            sqlConn = New SqlConnection(Common.ConnectionString)
        End If

        Dim Template1 As OleDbParameter


        Dim iPrivilege As Integer
        Dim fpIndex As Integer = 0
        ' fpIndex counts users across every result set: if the first set held 30 users, the third
        ' user of the second set is number 33. Only the first numOfMatches entries of each
        ' UserInfo array are read.
        For Each userInfoList As AscDemo.CUserInfoSearchCfg In userInfoArr
            For i As Integer = 0 To userInfoList.UserInfoSearch.numOfMatches - 1
                fpIndex += 1

                Dim sCardNumber As String = ""

                Dim uid As String = userInfoList.UserInfoSearch.UserInfo(i).employeeNo.ToString()

                ' localUIRight maps to privilege 1 and anything else to 0. The same value goes to
                ' every helper and is written with the password.
                If userInfoList.UserInfoSearch.UserInfo(i).localUIRight = True Then
                    iPrivilege = 1
                Else
                    iPrivilege = 0
                End If

                XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & uid
                XtraMasterTest.LabelControlCount.Text = "Downloading " & fpIndex & " of " & userInfoList.UserInfoSearch.totalMatches.ToString
                Application.DoEvents()
                Common.LogPost("Download User " & uid & " from " & Trim(serialNo))
                If CheckFP.Checked Then
                    GetHFp(uid, userInfoList.UserInfoSearch.UserInfo(i).name, iPrivilege, serialNo)
                End If
                ' Cards are fetched for every user, while fingerprints and faces depend on the
                ' form's check boxes. The face helper also receives the user's password.
                GetCard(uid, userInfoList.UserInfoSearch.UserInfo(i).name, iPrivilege, serialNo)
                If CheckFace.Checked Then
                    GetHFace(uid, userInfoList.UserInfoSearch.UserInfo(i).name, iPrivilege, userInfoList.UserInfoSearch.UserInfo(i).password, serialNo)
                End If

                Dim DeviceType As String = "HKSeries"
                Dim sCode As String = userInfoList.UserInfoSearch.UserInfo(i).password
                Dim sName As String = userInfoList.UserInfoSearch.UserInfo(i).name

                ' A user whose password is blank after trimming gets no password row.
                If Trim(sCode) <> "" Then
                    Dim cmdText As String = "select * from fptable where [EMachineNumber]=@EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=10 and DeviceType='HKSeries'"
                    Dim ds As New DataSet
                    If Common.servername = "Access" Then
                        Dim sdas As New OleDbDataAdapter(cmdText, myConnection)
                        sdas.SelectCommand.Parameters.AddWithValue("@EMachineNumber", Trim(serialNo))
                        sdas.SelectCommand.Parameters.AddWithValue("@EnrollNumber", uid)
                        sdas.Fill(ds)
                    Else
                        Dim sdas As New SqlDataAdapter(cmdText, sqlConn)
                        sdas.SelectCommand.Parameters.AddWithValue("@EMachineNumber", Trim(serialNo))
                        sdas.SelectCommand.Parameters.AddWithValue("@EnrollNumber", uid)
                        sdas.Fill(ds)
                    End If

                    ' The insert and the update both list Password, UserName, EnrollNumber,
                    ' EMachineNumber in the order the parameters are added, as OleDb's positional
                    ' binding needs.
                    If ds.Tables(0).Rows.Count = 0 Then
                        cmdText = "insert into fptable (Password, UserName, EnrollNumber, Emachinenumber, FingerNumber, Privilege, DeviceType) values (@Password, @UserName, @EnrollNumber, @EMachineNumber, 10, " & iPrivilege & ",'HKSeries')"
                    Else
                        cmdText = "update fptable set Password=@Password , UserName=@UserName, Privilege=" & iPrivilege & " where EnrollNumber=@EnrollNumber and Emachinenumber =@EMachineNumber and FingerNumber=10 and DeviceType='HKSeries'"
                    End If

                    ' As in the card save, an Access write error is logged and skipped, while a
                    ' SQL Server error propagates after the connection is closed.
                    If Common.servername = "Access" Then
                        If Not myConnection.State = ConnectionState.Open Then myConnection.Open()
                        Try
                            Dim cmd As OleDbCommand = New OleDbCommand(cmdText, myConnection)
                            cmd.Parameters.AddWithValue("@Password", Trim(sCode))
                            cmd.Parameters.AddWithValue("@UserName", Trim(sName))
                            cmd.Parameters.AddWithValue("@EnrollNumber", uid)
                            cmd.Parameters.AddWithValue("@EMachineNumber", Trim(serialNo))
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            Common.LogPost("Password save failed for " & uid & ": " & ex.Message)
                        End Try
                        If myConnection.State <> ConnectionState.Closed Then myConnection.Close()
                    Else
                        If Not sqlConn.State = ConnectionState.Open Then sqlConn.Open()
                        Try
                            Dim cmd As SqlCommand = New SqlCommand(cmdText, sqlConn)
                            cmd.Parameters.AddWithValue("@Password", Trim(sCode))
                            cmd.Parameters.AddWithValue("@UserName", Trim(sName))
                            cmd.Parameters.AddWithValue("@EnrollNumber", uid)
                            cmd.Parameters.AddWithValue("@EMachineNumber", Trim(serialNo))
                            cmd.ExecuteNonQuery()
                        Finally
                            If sqlConn.State <> ConnectionState.Closed Then sqlConn.Close()
                        End Try
                    End If

                End If
            Next

        Next

        ' Runs once after all result sets, so employees for the whole batch are created from one
        ' deduplicated list.
        paycodeArray = paycodelist.Distinct().ToArray
        Common.CreateEmployee(paycodeArray, "Device")
        LoadFPGrid()
        Application.DoEvents()
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
    End Sub

End Class
