' Downloads user credentials from access-control devices and upserts them into the fptable table
' of an Access database through OleDb, or of SQL Server through SqlClient, as chosen by
' Common.servername. NETClient calls on m_LoginID fetch one user's face photo or fingerprint block
' in a single request, while an AscDemo.CHCNetSDK remote-config session on m_lUserID fetches
' fingerprints one ID at a time as JSON. Each stored item follows the same steps: select the row
' by machine number, enrollment number and FingerNumber, then run a parameterized update if it
' exists or an insert if not. A loop over user search results drives the per-user downloads and
' then hands the collected pay codes to Common.CreateEmployee. Native buffers are allocated with
' AllocHGlobal before each device call and freed at the end of each method's normal path.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports NetSDKCS
Imports Newtonsoft.Json
Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ' ** Download Face Information from device
    Private Function GetFaceInfo(ByVal EnrollID As String, ByVal DeviceID As String, ByVal EmpName As String) As Boolean
        ' Downloads the first face photo of one user and upserts it into fptable with FingerNumber
        ' 50, DeviceType 'TrueFace' and Privilege 0. The result is False only when the device call
        ' fails with a code other than NOERROR or UNKNOWN, or when the database write fails. Any
        ' other exception still returns True.
        Dim bRet As Boolean = True
        ' Privilege is fixed at 0 and concatenated into both the update and the insert text, so
        ' every face row written here gets privilege 0.
        Dim Privilege As Integer = 0
        Try
            ' Thread.Sleep takes milliseconds, so the pause lasts ListViewCount ms; the same value
            ' also sizes the user ID array below.
            Threading.Thread.Sleep(ListViewCount)
            '////通过index找到对应数据结构
            Dim struFingerInfoSeq As New NET_IN_ACCESS_FACE_SERVICE_GET
            struFingerInfoSeq.dwSize = Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_GET))

            ' Only one user is requested. The szUserID array has ListViewCount slots but only
            ' index 0 is filled; with ListViewCount at 0 the array is empty, the assignment
            ' throws, and the outer Catch returns True with nothing downloaded.
            struFingerInfoSeq.nUserNum = 1
            struFingerInfoSeq.szUserID = New NET_IN_ACCESS_FACE_SERVICE_UserID(ListViewCount - 1) {}
            struFingerInfoSeq.szUserID(0) = New NET_IN_ACCESS_FACE_SERVICE_UserID() With { _
                    .userID = EnrollID _
            }

            ' nMaxRetNum 1 matches the single user. pFaceInfo and pFailCode are unmanaged blocks
            ' sized for one NET_ACCESS_FACE_INFO and one NET_EM_FAILCODE, for the device call to
            ' fill.
            Dim struFingerInfo As New NET_OUT_ACCESS_FACE_SERVICE_GET
            struFingerInfo.dwSize = Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_GET))
            struFingerInfo.nMaxRetNum = 1
            struFingerInfo.pFaceInfo = IntPtr.Zero
            struFingerInfo.pFaceInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_FACE_INFO)))
            struFingerInfo.pFailCode = IntPtr.Zero
            struFingerInfo.pFailCode = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_EM_FAILCODE)))

            ' New Integer(4) and New IntPtr(4) each give five slots (indices 0 to 4), which
            ' matches the loop bound 5 - 1 below.
            Dim struFaceInfo As New NET_ACCESS_FACE_INFO
            struFaceInfo.nInFacePhotoLen = New Integer(4) {}
            struFaceInfo.pFacePhoto = New IntPtr(4) {} ' Image no more than 100k


            ' Each pass allocates 100 * 1024 = 102400 bytes, records that capacity in
            ' nInFacePhotoLen, zeroes the buffer one byte at a time and stores its pointer.
            For i As Integer = 0 To 5 - 1
                struFaceInfo.nInFacePhotoLen(i) = 100 * 1024
                Dim pFacePhoto As IntPtr = IntPtr.Zero
                pFacePhoto = Marshal.AllocHGlobal(100 * 1024)
                For nloop As Integer = 0 To 100 * 1024 - 1
                    Marshal.WriteByte(pFacePhoto, nloop, 0)
                Next
                struFaceInfo.pFacePhoto(i) = pFacePhoto
            Next
            ' This keeps a managed copy of the five photo pointers, because struFaceInfo is
            ' overwritten by PtrToStructure after the call and the buffers still have to be freed
            ' at the end.
            Dim pFacePhotos As IntPtr() = struFaceInfo.pFacePhoto
            ' The face info, with its photo pointers and capacities, is copied into the pFaceInfo
            ' block so the device writes photos into the buffers allocated above.
            Marshal.StructureToPtr(struFaceInfo, struFingerInfo.pFaceInfo, True)
            Dim struFailCode As NET_EM_FAILCODE = New NET_EM_FAILCODE()
            Marshal.StructureToPtr(struFailCode, struFingerInfo.pFailCode, True)

            ' The request struct goes into its own unmanaged block, because the SDK call takes
            ' pointers and not managed structs.
            Dim pUserInfo As IntPtr = IntPtr.Zero
            pUserInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_GET)))
            Marshal.StructureToPtr(struFingerInfoSeq, pUserInfo, True)

            ' The output struct is marshalled after pFaceInfo and pFailCode are set, so the block
            ' passed to the call carries those two nested pointers.
            Dim pFingerInfo As IntPtr = IntPtr.Zero
            pFingerInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_GET)))
            Marshal.StructureToPtr(struFingerInfo, pFingerInfo, True)

            '//调用其中一条接口获取信息
            Dim bResult As Boolean = NETClient.OperateAccessFaceService(m_LoginID, EM_NET_ACCESS_CTL_FACE_SERVICE.GET, pUserInfo, pFingerInfo, m_WaitTime)
            ' Reading the output block back gives the pointers and counts as the call left them.
            Dim OutUserInfo = New NET_OUT_ACCESS_FACE_SERVICE_GET()
            OutUserInfo = CType(Marshal.PtrToStructure(pFingerInfo, GetType(NET_OUT_ACCESS_FACE_SERVICE_GET)), NET_OUT_ACCESS_FACE_SERVICE_GET)

            If bResult = False Then
                ' The fail code is read only when the call reports failure. The NOERROR and
                ' UNKNOWN branches are empty, so they keep bRet True and skip saving.
                struFailCode = CType(Marshal.PtrToStructure(OutUserInfo.pFailCode, GetType(NET_EM_FAILCODE)), NET_EM_FAILCODE)
                If struFailCode.emCode = EM_FAILCODE.NOERROR Then
                ElseIf struFailCode.emCode = EM_FAILCODE.UNKNOWN Then
                Else
                    bRet = False

                End If
            Else
                ' The face info block is read again to get nFacePhoto and nOutFacePhotoLen; the
                ' pFacePhoto entries point at the buffers marshalled in.
                struFaceInfo = CType(Marshal.PtrToStructure(OutUserInfo.pFaceInfo, GetType(NET_ACCESS_FACE_INFO)), NET_ACCESS_FACE_INFO)
                If struFaceInfo.nFacePhoto > 0 Then ' Get only the first photo
                    ' The array is sized to the length returned for photo 0. For example, 35000
                    ' bytes gives indices 0 to 34999, and exactly that many bytes are copied from
                    ' the first buffer, so any further photos are ignored.
                    Dim bImageData As Byte() = New Byte(struFaceInfo.nOutFacePhotoLen(0) - 1) {}
                    Marshal.Copy(struFaceInfo.pFacePhoto(0), bImageData, 0, struFaceInfo.nOutFacePhotoLen(0))
                    'assign value to m_ImageData
                    m_ImageData = bImageData

                    'Save Image Directly to Database 
                    'Start Code to insert to Template Face 
                    Dim template As Integer = 50
                    Dim outtest As Integer = struFaceInfo.nOutFacePhotoLen(0)
                    Dim Photo1 As Byte() = New Byte(outtest - 1) {}
                    Dim insertCmd, updateCmd As String
                    Dim myconn As OleDbConnection = Nothing
                    Dim myconn1 As SqlConnection = Nothing
                    Try

                        ' Only the provider named "Access" uses OleDb; any other servername uses
                        ' SqlClient, so just one of myconn and myconn1 is non-Nothing.
                        If Common.servername = "Access" Then
                            myconn = New OleDbConnection(Common.ConnectionString)
                        Else
                            myconn1 = New SqlConnection(Common.ConnectionString)
                        End If

                        Dim ds As New DataSet
                        ' DoEvents processes pending window messages so the status label repaints
                        ' while the download runs on the UI thread.
                        XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & EnrollID
                        Application.DoEvents()
                        Dim sSql As String
                        Dim dFileLength As Integer = 0

                        Dim da As SqlDataAdapter
                        Dim dt As OleDbDataAdapter
                        Dim delSQL As String
                        Dim Template2 As String = template
                        Dim DeviceIDS = DeviceID.Trim()
                        ' FingerNumber 50 is concatenated as a literal while machine and
                        ' enrollment numbers are parameters. OleDb binds parameters by position,
                        ' not by name, so the AddWithValue order must follow the placeholder order
                        ' in the SQL text.
                        sSql = "select * from fptable Where  [EMachineNumber] = @EMachineNumber and EnrollNumber =@EnrollNumber and DeviceType='TrueFace' and FingerNumber=" & template

                        If Common.servername = "Access" Then
                            dt = New OleDb.OleDbDataAdapter(sSql, myconn)
                            dt.SelectCommand.Parameters.AddWithValue("@EMachineNumber", DeviceIDS)
                            ' If(EnrollID, "") turns a Nothing ID into an empty string rather than
                            ' a null parameter.
                            dt.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EnrollID, ""))
                            dt.Fill(ds)
                        Else
                            da = New SqlDataAdapter(sSql, myconn1)
                            da.SelectCommand.Parameters.AddWithValue("@EMachineNumber", DeviceIDS)
                            da.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EnrollID, ""))
                            da.Fill(ds)
                        End If

                        ' A data adapter's Fill opens and closes a closed connection by itself, so
                        ' no Open is needed before the lookup. The row count then picks update or
                        ' insert.
                        If ds.Tables(0).Rows.Count > 0 Then
                            Dim eno As String

                            ' These two statements reach the database only on the SQL Server
                            ' branch. The Access branch rebuilds them below without the Password
                            ' column.
                            sSql = "update fptable set UserName=@UserName, Template_Face=@Template_Face, Privilege=" & Privilege & "  where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and DeviceType='TrueFace' and FingerNumber=" & template
                        Else
                            sSql = "insert into fptable (UserName, Template_Face, Emachinenumber, EnrollNumber, CardNumber, FingerNumber, Privilege, Password, DeviceType) values (@UserName, @Template_Face, @EMachineNumber, @EnrollNumber, '', " & template & ", " & Privilege & ",'','TrueFace')"
                        End If

                        If Common.servername = "Access" Then
                            If myconn.State <> ConnectionState.Open Then
                                myconn.Open()
                            End If
                            If ds.Tables(0).Rows.Count > 0 Then
                                sSql = "update fptable set UserName=@UserName, Template_Face=@Template_Face, Privilege=" & Privilege & " where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber  and DeviceType='TrueFace' and FingerNumber=" & template
                            Else
                                sSql = "insert into fptable (UserName, Template_Face, Emachinenumber, EnrollNumber, CardNumber, FingerNumber, Privilege, DeviceType) values (@UserName, @Template_Face, @EMachineNumber, @EnrollNumber, '', " & template & ", " & Privilege & ",'TrueFace')"
                            End If

                            ' Both the update and the insert list the placeholders as UserName,
                            ' Template_Face, EMachineNumber, EnrollNumber, so a single positional
                            ' parameter order serves either statement under OleDb.
                            Dim cmd2 As New OleDbCommand(sSql, myconn)
                            cmd2.Parameters.AddWithValue("@UserName", If(EmpName, ""))
                            ' m_ImageData is the form field set just above from the first photo,
                            ' so it holds this user's bytes at this point.
                            cmd2.Parameters.AddWithValue("@Template_Face", m_ImageData)
                            cmd2.Parameters.AddWithValue("@EMachineNumber", DeviceIDS)
                            cmd2.Parameters.AddWithValue("@EnrollNumber", If(EnrollID, ""))
                            cmd2.ExecuteNonQuery()
                            ' The ConnectionState value converts to Boolean: Closed (0) is False
                            ' and Open (1) is True, so Close runs for any non-closed state.
                            If myconn.State Then
                                myconn.Close()
                            End If
                        Else
                            If myconn1.State <> ConnectionState.Open Then
                                myconn1.Open()
                            End If
                            Dim cmd2 As New SqlCommand(sSql, myconn1)
                            cmd2.Parameters.AddWithValue("@UserName", If(EmpName, ""))
                            cmd2.Parameters.AddWithValue("@Template_Face", m_ImageData)
                            cmd2.Parameters.AddWithValue("@EMachineNumber", DeviceIDS)
                            cmd2.Parameters.AddWithValue("@EnrollNumber", If(EnrollID, ""))
                            cmd2.ExecuteNonQuery()
                            If myconn1.State Then
                                myconn1.Close()
                            End If
                        End If
                        'End Code to insert to Database
                    Catch ex As Exception
                        ' Any exception while opening, selecting or writing lands here, sets bRet
                        ' to False and leaves the Finally to dispose whichever connection was
                        ' created.
                        bRet = False
                    Finally
                        If myconn IsNot Nothing Then
                            myconn.Dispose()
                        End If
                        If myconn1 IsNot Nothing Then
                            myconn1.Dispose()
                        End If
                    End Try

                End If
            End If
            ' The five photo buffers are freed through the saved pointer array, then the nested
            ' blocks and then the outer blocks. None of this runs if an exception jumped to the
            ' outer Catch first.
            For Each pPhoto As IntPtr In pFacePhotos
                Marshal.FreeHGlobal(pPhoto)
            Next
            Marshal.FreeHGlobal(struFingerInfo.pFaceInfo)
            Marshal.FreeHGlobal(struFingerInfo.pFailCode)
            Marshal.FreeHGlobal(pUserInfo)
            Marshal.FreeHGlobal(pFingerInfo)
        Catch ex As Exception

        End Try
        Return bRet
    End Function
    ' ** Download Finger Information from device
    Private Function GetFingerInfo(ByVal EnrollID As String, ByVal DeviceID As String, ByVal EmpName As String) As Boolean
        ' Reads all fingerprint templates of one user in a single call. Each is upserted into
        ' fptable with its 0-based index as FingerNumber, DeviceType 'TrueFace' and Privilege 0.
        ' Returns False when saving a template fails; any other failure only means fewer or no rows.
        Dim bRet As Boolean = True
        Try
            Dim EnrollNumber = EnrollID
            Dim DeviceNumber = DeviceID


            ' The request carries only the user ID; every template of that user comes back in one
            ' call.
            Dim m_InFingerPrintGateID As New NET_IN_ACCESS_FINGERPRINT_SERVICE_GET
            m_InFingerPrintGateID.dwSize = Marshal.SizeOf(GetType(NET_IN_ACCESS_FINGERPRINT_SERVICE_GET))
            m_InFingerPrintGateID.szUserID = EnrollID
            Dim m_OutFingerPrintInfo As New NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET
            m_OutFingerPrintInfo.dwSize = Marshal.SizeOf(GetType(NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET))
            ' The receive buffer is 1000 * 10 = 10000 bytes, and nMaxFingerDataLength tells the
            ' call that capacity.
            m_OutFingerPrintInfo.nMaxFingerDataLength = 1000 * 10
            m_OutFingerPrintInfo.pbyFingerData = IntPtr.Zero
            m_OutFingerPrintInfo.pbyFingerData = Marshal.AllocHGlobal(1000 * 10)

            Dim ptrGateID As IntPtr = IntPtr.Zero
            ptrGateID = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FINGERPRINT_SERVICE_GET)))
            ' The in and out structs are each marshalled into their own unmanaged block for the
            ' pointer-based SDK call.
            Marshal.StructureToPtr(m_InFingerPrintGateID, ptrGateID, True)

            Dim ptrFingerInfo As IntPtr = IntPtr.Zero
            ptrFingerInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)))
            Marshal.StructureToPtr(m_OutFingerPrintInfo, ptrFingerInfo, True)

            '1、调用 GET 接口

            Dim bRet1 As Boolean = NETClient.OperateAccessFingerprintService(m_LoginID, EM_ACCESS_CTL_FINGERPRINT_SERVICE.GET, ptrGateID, ptrFingerInfo, m_WaitTime)
            ' The output is read back into the form field m_FingerprintInfo, and the loop below
            ' depends only on its nRetFingerPrintCount, not on the call's Boolean result.
            m_FingerprintInfo = CType(Marshal.PtrToStructure(ptrFingerInfo, GetType(NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)), NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)


            If m_FingerprintInfo.nRetFingerPrintCount > 0 Then
                Dim I As Integer = 0
                ' Templates sit back to back in pbyFingerData. With 3 templates of 810 bytes, the
                ' offsets are 0, 810 and 1620, and each one is saved only if offset + 810 fits
                ' within nRetFingerDataLength, for example 1620 + 810 = 2430.
                While I <= m_FingerprintInfo.nRetFingerPrintCount - 1
                    Dim nSinglePacketLength As Integer = m_FingerprintInfo.nSinglePacketLength

                    Dim lFingerDataOffset As Integer = I * nSinglePacketLength
                    If lFingerDataOffset + nSinglePacketLength <= m_FingerprintInfo.nRetFingerDataLength Then
                        Dim bFingerData As Byte() = New Byte(nSinglePacketLength - 1) {}
                        Marshal.Copy(CType(m_FingerprintInfo.pbyFingerData, IntPtr) + I * nSinglePacketLength, bFingerData, 0, nSinglePacketLength)
                        Dim GetTemplateLength As Integer = bFingerData.Length
                        Dim subfinger As String = "1"
                        ' EmpID holds the device ID and is what gets written as EMachineNumber.
                        Dim EmpID = DeviceID

                        If bFingerData IsNot Nothing Then
                            Dim myconn As OleDbConnection = Nothing
                            Dim myconn1 As SqlConnection = Nothing
                            Try

                                If Common.servername = "Access" Then
                                    myconn = New OleDbConnection(Common.ConnectionString)
                                Else
                                    myconn1 = New SqlConnection(Common.ConnectionString)
                                End If

                                Dim ds As New DataSet
                                Dim sSql As String
                                Dim dFileLength As Integer = 0

                                Dim da As SqlDataAdapter
                                Dim dt As OleDbDataAdapter
                                Dim delSQL As String

                                Dim Template2 As String
                                Dim fingerindex As Integer = I
                                sSql = "select * from fptable Where  [EMachineNumber] = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & I & "" & ""
                                ds = New DataSet


                                If Common.servername = "Access" Then
                                    dt = New OleDb.OleDbDataAdapter(sSql, myconn)
                                    dt.SelectCommand.Parameters.AddWithValue("@EMachineNumber", If(EmpID, ""))
                                    dt.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                    dt.Fill(ds)
                                Else
                                    da = New SqlDataAdapter(sSql, myconn1)
                                    da.SelectCommand.Parameters.AddWithValue("@EMachineNumber", If(EmpID, ""))
                                    da.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                    da.Fill(ds)
                                End If

                                Dim Template1 As String
                                fingerindex = I

                                If ds.Tables(0).Rows.Count > 0 Then

                                    sSql = "update fptable set  UserName=@UserName, Template_Tw=@Template_Tw, Privilege=0 where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & I.ToString().Trim() & " and DeviceType='TrueFace'"
                                Else

                                    ' The insert also records the total template count from this
                                    ' download in calid as text.
                                    sSql = "insert into fptable (UserName, Template_Tw, Emachinenumber, EnrollNumber, CardNumber, FingerNumber, Privilege, DeviceType,calid) values (@UserName, @Template_Tw, @EMachineNumber, @EnrollNumber, '', " & I.ToString.Trim() & ",0,'TrueFace','" & m_FingerprintInfo.nRetFingerPrintCount.ToString().Trim() & "')"
                                End If
                                If Common.servername = "Access" Then
                                    If myconn.State <> ConnectionState.Open Then
                                        myconn.Open()
                                    End If
                                    Dim cmd2 As OleDbCommand = New OleDbCommand(sSql, myconn)
                                    cmd2.Parameters.AddWithValue("@UserName", If(EmpName, ""))
                                    ' The parameters follow the placeholder order UserName,
                                    ' Template_Tw, EMachineNumber, EnrollNumber, as the positional
                                    ' OleDb binding requires.
                                    cmd2.Parameters.AddWithValue("@Template_Tw", bFingerData)
                                    cmd2.Parameters.AddWithValue("@EMachineNumber", If(EmpID, ""))
                                    cmd2.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                    cmd2.ExecuteNonQuery()
                                    If myconn.State Then
                                        myconn.Close()
                                    End If

                                Else
                                    If myconn1.State <> ConnectionState.Open Then
                                        myconn1.Open()
                                    End If

                                    Dim cmd2 As SqlCommand = New SqlCommand(sSql, myconn1)
                                    cmd2.Parameters.AddWithValue("@UserName", If(EmpName, ""))
                                    cmd2.Parameters.AddWithValue("@Template_Tw", bFingerData)
                                    cmd2.Parameters.AddWithValue("@EMachineNumber", If(EmpID, ""))
                                    cmd2.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                    cmd2.ExecuteNonQuery()
                                    If myconn1.State Then
                                        myconn1.Close()
                                    End If

                                End If
                            Catch ex As Exception
                                ' A failure on one template sets bRet to False, but the While loop
                                ' still goes on to the next index.
                                bRet = False
                            Finally
                                If myconn IsNot Nothing Then
                                    myconn.Dispose()
                                End If
                                If myconn1 IsNot Nothing Then
                                    myconn1.Dispose()
                                End If
                            End Try


                        End If
                        ' Clearing the reference lets the template array be collected before the
                        ' next iteration allocates another.
                        bFingerData = Nothing
                    End If

                    I += 1
                End While

            End If
            ' The data buffer and both struct blocks are freed once all templates are processed.
            ' An earlier exception reaches the empty Catch and skips these frees.
            Marshal.FreeHGlobal(m_OutFingerPrintInfo.pbyFingerData)
            Marshal.FreeHGlobal(ptrGateID)
            Marshal.FreeHGlobal(ptrFingerInfo)
        Catch ex As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' For each batch of search results and each matched user in it, downloads the selected
    ''' credential types, then upserts a nonblank password as FingerNumber 10 with the device type
    ''' set below.
    ''' </summary>
    Private Sub saveHikvision(userInfoArr As AscDemo.CUserInfoSearchCfg(), serialNo As String)
        Dim cn As New Common()
        Dim myconn As OleDbConnection
        Dim myconn1 As SqlConnection
        ' One connection object is made for the whole run and reused for every user; each write
        ' opens it and closes it again.
        If Common.servername = "Access" Then
            myconn = New OleDbConnection(Common.ConnectionString)
        Else
            myconn1 = New SqlConnection(Common.ConnectionString)
        End If
        Dim count As Integer = 0
        For Each employee As AscDemo.CUserInfoSearchCfg In userInfoArr
            ' count runs across all batches and is shown against totalMatches of the current
            ' batch. For example, the first user of a second batch of 30 shows "Downloading 31 of"
            ' followed by that batch's totalMatches.
            For i As Integer = 0 To employee.UserInfoSearch.numOfMatches - 1
                count = count + 1
                Dim EmpId As String = ""
                Dim empno As String = employee.UserInfoSearch.UserInfo(i).employeeNo.ToString()
                Dim firstname As String = ""
                Dim lastname As String = ""
                Dim empname As String = employee.UserInfoSearch.UserInfo(i).name
                Dim pass As String = ""
                Dim priv As Integer
                ' localUIRight True maps to privilege 1 and anything else to 0. This value is
                ' passed to the downloads below and written with the password row.
                If employee.UserInfoSearch.UserInfo(i).localUIRight = True Then
                    priv = 1
                Else
                    priv = 0
                End If

                XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & empno
                XtraMasterTest.LabelControlCount.Text = "Downloading " & count & " of " & employee.UserInfoSearch.totalMatches.ToString()
                Application.DoEvents()

                'Function Log
                Common.LogPost("Download User " & empno & " from " & serialNo.Trim())

                ' Fingerprints are fetched only when CheckFP is ticked and faces only when
                ' CheckFace is ticked, while GetCard runs for every user. All of these run before
                ' the password row is written.
                If CheckFP.Checked = True Then
                    GetHFp(empno, employee.UserInfoSearch.UserInfo(i).name, priv, serialNo)
                End If
                GetCard(empno, employee.UserInfoSearch.UserInfo(i).name, priv, serialNo)

                If CheckFace.Checked = True Then
                    GetHFace(empno, employee.UserInfoSearch.UserInfo(i).name, priv, employee.UserInfoSearch.UserInfo(i).password, serialNo)
                End If
                Dim DeviceType = "HKSeries"
                pass = employee.UserInfoSearch.UserInfo(i).password
                empname = employee.UserInfoSearch.UserInfo(i).name
                ' A blank password writes nothing. A nonblank one is stored trimmed, under the
                ' fixed FingerNumber 10, by the same select-then-update-or-insert steps.
                If pass.Trim() <> "" Then
                    Dim da As SqlDataAdapter
                    Dim dt As OleDbDataAdapter
                    Dim sSql As String = "select * from fptable where [EMachineNumber]=@EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=10 and DeviceType='" & DeviceType & "'"
                    Dim ds As DataSet = New DataSet
                    If Common.servername = "Access" Then
                        dt = New OleDbDataAdapter(sSql, myconn)
                        dt.SelectCommand.Parameters.AddWithValue("@EMachineNumber", serialNo.Trim())
                        dt.SelectCommand.Parameters.AddWithValue("@EnrollNumber", empno)
                        dt.Fill(ds)
                    Else
                        da = New SqlDataAdapter(sSql, myconn1)
                        da.SelectCommand.Parameters.AddWithValue("@EMachineNumber", serialNo.Trim())
                        da.SelectCommand.Parameters.AddWithValue("@EnrollNumber", empno)
                        da.Fill(ds)
                    End If
                    ' The insert and the update both list @Password, @UserName, @EnrollNumber,
                    ' @EMachineNumber in that order, matching the order in which the parameters
                    ' are added.
                    If ds.Tables(0).Rows.Count = 0 Then
                        sSql = "insert into fptable (Password, UserName, EnrollNumber, Emachinenumber, FingerNumber, Privilege, DeviceType) values (@Password, @UserName, @EnrollNumber, @EMachineNumber, 10, " & priv & ",'" & DeviceType & "')"
                    Else
                        sSql = "update fptable set Password=@Password , UserName=@UserName, Privilege=" & priv & " where EnrollNumber=@EnrollNumber and Emachinenumber =@EMachineNumber and FingerNumber=10 and DeviceType='" & DeviceType & "'"
                    End If
                    If Common.servername = "Access" Then
                        If myconn.State <> ConnectionState.Open Then
                            myconn.Open()
                        End If
                        Dim cmd As OleDbCommand

                        ' On Access, errors from the write are swallowed and the loop continues.
                        ' The SQL Server branch has no Try, so its exceptions leave this method.
                        Try
                            cmd = New OleDbCommand(sSql, myconn)
                            cmd.Parameters.AddWithValue("@Password", pass.Trim())
                            cmd.Parameters.AddWithValue("@UserName", empname.Trim())
                            cmd.Parameters.AddWithValue("@EnrollNumber", empno)
                            cmd.Parameters.AddWithValue("@EMachineNumber", serialNo.Trim())
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception

                        End Try
                        If myconn.State Then
                            myconn.Close()
                        End If
                    Else
                        If myconn1.State <> ConnectionState.Open Then
                            myconn1.Open()
                        End If
                        Dim cmd As SqlCommand
                        cmd = New SqlCommand(sSql, myconn1)
                        cmd.Parameters.AddWithValue("@Password", pass.Trim())
                        cmd.Parameters.AddWithValue("@UserName", empname.Trim())
                        cmd.Parameters.AddWithValue("@EnrollNumber", empno)
                        cmd.Parameters.AddWithValue("@EMachineNumber", serialNo.Trim())
                        cmd.ExecuteNonQuery()

                        If myconn1.State Then
                            myconn1.Close()
                        End If
                    End If

                End If
            Next
        Next
        ' Distinct removes repeated pay codes from paycodelist before Common.CreateEmployee is
        ' called with the source "Device".
        paycodeArray = paycodelist.Distinct().ToArray()
        Common.CreateEmployee(paycodeArray, "Device")
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Downloads fingerprint IDs 1 to 10 of one employee over a JSON remote-config session and
    ''' upserts each found template under its ID as FingerNumber.
    ''' </summary>
    Private Sub GetHFp(EnrollNumber As String, name As String, Privilege As Integer, serialNo As String)

        ' A handle other than -1 means a session is still open, and it is stopped before a new one
        ' starts.
        If Me.m_lGetFingerPrintCfgHandle <> -1 Then
            AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFingerPrintCfgHandle)
        End If

        Dim szFingerPrintCfgURL As String = "POST /ISAPI/AccessControl/FingerPrintUpload?format=json"

        ' The request URL is copied to unmanaged ANSI memory, and its character count is passed as
        ' the length.
        Dim ptrFingerPrintCfgURL As IntPtr = Marshal.StringToHGlobalAnsi(szFingerPrintCfgURL)

        Dim nGetRetryCount As Integer = 0
' The session start is tried up to 3 times, sleeping m_WaitTime ms after each failure: the retry
' count goes 1, 2 and then stops at 3. After the third failure the URL memory is freed and nothing
' is downloaded.
get_again:
        m_lGetFingerPrintCfgHandle = AscDemo.CHCNetSDK.NET_DVR_StartRemoteConfig(m_lUserID, AscDemo.CHCNetSDK.NET_DVR_JSON_CONFIG, ptrFingerPrintCfgURL, szFingerPrintCfgURL.Length, Nothing, IntPtr.Zero)
        If m_lGetFingerPrintCfgHandle < 0 Then
            Threading.Thread.Sleep(m_WaitTime)
            nGetRetryCount += 1
            If nGetRetryCount < 3 Then
                GoTo get_again
            End If
            Marshal.FreeHGlobal(ptrFingerPrintCfgURL)
            Return
        End If

        Dim struFingerPrintCfgCond As New AscDemo.CFingerPrintCondCfg
        struFingerPrintCfgCond.FingerPrintCond = New AscDemo.CFingerPrintCond
        ' searchID and cardReaderNo stay fixed at "1" and 1 for every request; only fingerPrintID
        ' changes inside the loop.
        struFingerPrintCfgCond.FingerPrintCond.searchID = "1"
        struFingerPrintCfgCond.FingerPrintCond.employeeNo = EnrollNumber

        Dim cardReaderNo As Integer = 1
        struFingerPrintCfgCond.FingerPrintCond.cardReaderNo = cardReaderNo

        For fingerPrintID As Integer = 1 To 10
            struFingerPrintCfgCond.FingerPrintCond.fingerPrintID = fingerPrintID

            ' DefaultValueHandling.Ignore leaves out properties that hold default values, so unset
            ' fields do not appear in the JSON request.
            Dim dwStatusString As String = JsonConvert.SerializeObject(struFingerPrintCfgCond, Formatting.Indented, New JsonSerializerSettings() With { _
            .DefaultValueHandling = DefaultValueHandling.Ignore _
                })

            Dim ptrFingerPrintCfg As IntPtr = Marshal.StringToHGlobalAnsi(dwStatusString)

            ' The 1024-byte reply buffer is zeroed so that PtrToStringAnsi, which reads up to the
            ' first zero byte, stops at the end of a shorter reply.
            Dim ptrFingerPrintInfo As IntPtr = Marshal.AllocHGlobal(1024)
            For j As Integer = 0 To 1024 - 1
                Marshal.WriteByte(ptrFingerPrintInfo, j, &H0)
            Next

            Dim dwReturn As Integer = 0
            Dim dwState As UInteger = 0

            While True
                dwReturn = AscDemo.CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lGetFingerPrintCfgHandle, ptrFingerPrintCfg, dwStatusString.Length, ptrFingerPrintInfo, 1024, dwState)

                Dim strFingerPrintInfo As String = Marshal.PtrToStringAnsi(ptrFingerPrintInfo)

                ' NEEDWAIT sleeps 10 ms and sends the same request again. FAILED also loops back
                ' and sends again, but without a pause.
                If AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT = dwReturn Then
                    System.Threading.Thread.Sleep(10)
                    Continue While
                ElseIf AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED = dwReturn Then
                    Continue While
                ElseIf AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS = dwReturn Then

                    Dim struFingerPrintUploadCfg As New AscDemo.CFingerPrintInfoCfg
                    struFingerPrintUploadCfg = JsonConvert.DeserializeObject(Of AscDemo.CFingerPrintInfoCfg)(strFingerPrintInfo)
                    ' A reply without FingerPrintInfo is parsed as a response status instead. Both
                    ' statusCode branches are empty, so nothing is saved for this ID.
                    If struFingerPrintUploadCfg.FingerPrintInfo Is Nothing Then

                        Dim struResponseStatus As New AscDemo.CResponseStatus
                        struResponseStatus = JsonConvert.DeserializeObject(Of AscDemo.CResponseStatus)(strFingerPrintInfo)

                        If 1 = struResponseStatus.statusCode Then

                        Else

                        End If

                    Else
                        ' Status "NoFP" means this ID has no template, so the loop moves on to the
                        ' next ID without writing.
                        If "NoFP" = struFingerPrintUploadCfg.FingerPrintInfo.status Then
                            Exit While
                        Else

                            ' ** Database Code

                            Dim myconn As OleDbConnection
                            Dim myconn1 As SqlConnection

                            If Common.servername = "Access" Then
                                myconn = New OleDbConnection(Common.ConnectionString)
                            Else
                                myconn1 = New SqlConnection(Common.ConnectionString)
                            End If


                            Dim ds As DataSet = New DataSet
                            Try

                                Dim sSql As String
                                Dim template2 As Object
                                Dim dFileLength As Integer = 0

                                ' Only the first entry of FingerPrintList is decoded from Base64,
                                ' and those bytes are stored as Template_Tw.
                                Dim arrImage As Byte() = Convert.FromBase64String(struFingerPrintUploadCfg.FingerPrintInfo.FingerPrintList(0).fingerData)
                                Dim deviceIdS = serialNo.Trim()
                                ' Here FingerNumber is the device's fingerprint ID from 1 to 10,
                                ' filtered to this method's device type.
                                sSql = "select * from fptable Where  [EMachineNumber] = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & fingerPrintID & "" & " and DeviceType='HKSeries'"

                                ds = New DataSet
                                Dim da As SqlDataAdapter
                                Dim dt As OleDbDataAdapter
                                If Common.servername = "Access" Then
                                    dt = New OleDbDataAdapter(sSql, myconn)
                                    dt.SelectCommand.Parameters.AddWithValue("@EMachineNumber", deviceIdS)
                                    dt.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                    dt.Fill(ds)
                                Else
                                    da = New SqlDataAdapter(sSql, myconn1)
                                    da.SelectCommand.Parameters.AddWithValue("@EMachineNumber", deviceIdS)
                                    da.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                    da.Fill(ds)
                                End If

                                Dim iadmin As Integer
                                Dim eno As String
                                Dim fingerindex As Integer
                                eno = EnrollNumber
                                fingerindex = fingerPrintID
                                If ds.Tables(0).Rows.Count > 0 Then
                                    ' The privilege passed in by the caller is concatenated into
                                    ' both the update and the insert for this finger.
                                    sSql = "update fptable set UserName=@UserName, Template_Tw=@Template_Tw, Privilege=" & Privilege & " where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & fingerPrintID & " and DeviceType='HKSeries'"
                                Else
                                    sSql = "insert into fptable (UserName, Template_Tw, Emachinenumber, EnrollNumber, CardNumber, FingerNumber, Privilege, DeviceType) values (@UserName, @Template_Tw, @EMachineNumber, @EnrollNumber, '', " & fingerPrintID & ", " & Privilege & ",'HKSeries')"
                                End If

                                Dim pwd As String
                                If Common.servername = "Access" Then
                                    If myconn.State <> ConnectionState.Open Then
                                        myconn.Open()
                                    End If
                                    Dim cmd2 As OleDbCommand = New OleDbCommand(sSql, myconn)
                                    cmd2.Parameters.AddWithValue("@UserName", If(name, ""))
                                    cmd2.Parameters.AddWithValue("@Template_Tw", arrImage)
                                    cmd2.Parameters.AddWithValue("@EMachineNumber", deviceIdS)
                                    cmd2.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                    cmd2.ExecuteNonQuery()

                                    If myconn.State Then
                                        myconn.Close()
                                    End If
                                Else
                                    If myconn1.State <> ConnectionState.Open Then
                                        myconn1.Open()
                                    End If
                                    Dim cmd2 As SqlCommand = New SqlCommand(sSql, myconn1)
                                    cmd2.Parameters.AddWithValue("@UserName", If(name, ""))
                                    cmd2.Parameters.AddWithValue("@Template_Tw", arrImage)
                                    cmd2.Parameters.AddWithValue("@EMachineNumber", deviceIdS)
                                    cmd2.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                    cmd2.ExecuteNonQuery()

                                    If myconn1.State Then
                                        myconn1.Close()
                                    End If
                                End If

                            Catch ex As Exception
                            Finally
                                If myconn IsNot Nothing Then
                                    myconn.Dispose()
                                End If
                                If myconn1 IsNot Nothing Then
                                    myconn1.Dispose()
                                End If
                            End Try

                        End If
                    End If

                    ' After a SUCCESS reply has been handled, the loop exits to move on to the
                    ' next fingerprint ID.
                    Exit While
                ElseIf AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION = dwReturn Then

                    ' EXCEPTION and any unrecognized return code also end the attempt for this ID.
                    Exit While
                Else

                    Exit While
                End If
            End While

            ' The request JSON and the reply buffer are freed on every pass, because both are
            ' allocated again for the next ID.
            Marshal.FreeHGlobal(ptrFingerPrintCfg)
            Marshal.FreeHGlobal(ptrFingerPrintInfo)
        Next 'Loop Download 10 Finger Template
        ' Stopping the session and resetting the handle to -1 means the next call will not try to
        ' stop it again.
        If Me.m_lGetFingerPrintCfgHandle <> -1 Then
            AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFingerPrintCfgHandle)
            Me.m_lGetFingerPrintCfgHandle = -1
        End If

        ' The URL memory is freed only after the session has been used for all ten IDs.
        Marshal.FreeHGlobal(ptrFingerPrintCfgURL)

    End Sub
End Class
