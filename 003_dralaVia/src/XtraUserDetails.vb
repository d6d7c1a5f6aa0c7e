' Shows a read-only details dialog for one access-control user, filling its labels from the
' passed-in user record and from face, card and fingerprint queries sent to the device through
' NetSDK. The constructor stores the login handle, operate type, user record and channel, and the
' Load handler then calls ViewDetails, which runs the device queries only in Modify mode. Each
' query builds SDK input and output structs, puts them in unmanaged memory where needed, calls
' NETClient with a 5000 ms timeout, copies the result back and frees the buffers. CardInfo and
' GetFP report through the public Crd and FPCount strings, which ViewDetails copies to labels
' after each call returns. Exceptions are caught by empty Catch blocks, so a failed step leaves
' its labels and fields at their earlier values.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports NetSDKCS
Public Class XtraUserDetails
    Private ulf As DevExpress.LookAndFeel.UserLookAndFeel

    Dim cmd As New SqlClient.SqlCommand
    Dim cmd1 As New OleDbCommand
    Private m_LoginID As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Defaults to Add, and ViewDetails fills nothing unless the constructor passes Modify.
    ''' </summary>
    Private m_OperateType As XtraFaceDataMgmt.EM_OperateType = XtraFaceDataMgmt.EM_OperateType.Add
    Private m_UserInfo As NET_ACCESS_USER_INFO = New NET_ACCESS_USER_INFO()
    Private m_Channel As Integer = 0
    ''' <summary>
    ''' Raw bytes of the first face photo the device returns, decoded into pictureBox_face.
    ''' </summary>
    Private m_ImageData As Byte()
    ''' <summary>
    ''' Collects every card record from every page of the card search; nothing in this class clears
    ''' it.
    ''' </summary>
    Dim cardInfoList As List(Of NET_ACCESS_CARD_INFO) = New List(Of NET_ACCESS_CARD_INFO)()
    ''' <summary>
    ''' Output struct copied back after the fingerprint query; only its returned fingerprint count
    ''' is read afterwards.
    ''' </summary>
    Private m_FingerprintInfo As NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET = New NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET()
    Dim ListViewCount As Integer = 50

    ''' <summary>
    ''' Set by CardInfo to the last card number found; stays empty when no card is returned.
    ''' </summary>
    Public Crd As String = ""
    Public FPCount As String = ""

    Public Sub New(ByVal loginid As IntPtr, ByVal type As XtraFaceDataMgmt.EM_OperateType, ByVal info As NET_ACCESS_USER_INFO, ByVal channel As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

        ' Add any initialization after the InitializeComponent() call.
        LabelControl1.Text = "User Details"
        m_LoginID = loginid
        m_OperateType = type
        m_UserInfo = info
        m_Channel = channel
        Crd = ""
        ' Both indicators start hidden; GetFP shows PictureEdit1 when fingerprints exist, and
        ' ViewDetails shows PictureEdit2 when a password is set.
        PictureEdit1.Visible = False
        PictureEdit2.Visible = False
    End Sub
    Private Sub XtraUserDetails_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
            ulf.SetSkinStyle("iMaginary")
            DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
            DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
            ViewDetails()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GetFaceInfo()
        Me.pictureBox_face.Image = Nothing
        Me.pictureBox_face.Refresh()
        Dim inParam As NET_IN_ACCESS_FACE_SERVICE_GET = New NET_IN_ACCESS_FACE_SERVICE_GET()
        ' Each SDK struct carries its own marshalled size in dwSize before it is handed to the
        ' device call.
        inParam.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_GET)))

        ' Asks for one user: the array has 100 entries, but only entry 0 is filled and nUserNum
        ' limits the request to it.
        inParam.nUserNum = 1
        inParam.szUserID = New NET_IN_ACCESS_FACE_SERVICE_UserID(99) {}
        inParam.szUserID(0) = New NET_IN_ACCESS_FACE_SERVICE_UserID()

        inParam.szUserID(0).userID = m_UserInfo.szUserID

        Dim outParam As NET_OUT_ACCESS_FACE_SERVICE_GET = New NET_OUT_ACCESS_FACE_SERVICE_GET()
        outParam.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_GET)))

        ' Reserves unmanaged room for one face record and one fail code, which the call writes
        ' into.
        outParam.nMaxRetNum = 1
        outParam.pFaceInfo = IntPtr.Zero
        outParam.pFaceInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_FACE_INFO)))
        outParam.pFailCode = IntPtr.Zero
        outParam.pFailCode = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_EM_FAILCODE)))

        Dim info As NET_ACCESS_FACE_INFO = New NET_ACCESS_FACE_INFO()

        ' Gives five photo slots of 102400 bytes each, zero-filled, with nInFacePhotoLen passing
        ' each slot's capacity: 5 × 102400 = 512000 bytes in all.
        info.nInFacePhotoLen = New Integer(4) {}

        info.pFacePhoto = New IntPtr(4) {}

        For j As Integer = 0 To 4
            info.nInFacePhotoLen(j) = 102400

            Dim tmp As IntPtr = IntPtr.Zero
            tmp = Marshal.AllocHGlobal(102400)

            For k As Integer = 0 To 102399
                Marshal.WriteByte(tmp, k, 0)
            Next
            info.pFacePhoto(j) = tmp

        Next
        ' Keeps the five buffer addresses so the Finally block can free them even after info is
        ' overwritten with the returned struct.
        Dim photoPtrs As IntPtr() = info.pFacePhoto

        ' Copies the struct, with its photo pointers, into pFaceInfo so the device call sees the
        ' buffers it must fill.
        Marshal.StructureToPtr(info, outParam.pFaceInfo, True)

        Dim code As NET_EM_FAILCODE = New NET_EM_FAILCODE()
        Marshal.StructureToPtr(code, outParam.pFailCode, True)

        Dim intPtrInParam As IntPtr = IntPtr.Zero
        intPtrInParam = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_GET)))
        Marshal.StructureToPtr(inParam, intPtrInParam, True)

        Dim intPtrOutParam As IntPtr = IntPtr.Zero
        intPtrOutParam = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_GET)))

        ' The unmanaged output struct must carry the pFaceInfo and pFailCode pointers before the
        ' call, so it is copied in after they are set.
        Marshal.StructureToPtr(outParam, intPtrOutParam, True)
        Try

        Dim res As Boolean = NETClient.OperateAccessFaceService(m_LoginID, EM_NET_ACCESS_CTL_FACE_SERVICE.GET, intPtrInParam, intPtrOutParam, 5000)

        ' Reads the output struct back; its pointers are unchanged, so pFaceInfo and pFailCode
        ' still address the blocks allocated above.
        Dim lstPtr As NET_OUT_ACCESS_FACE_SERVICE_GET = CType(Marshal.PtrToStructure(intPtrOutParam, GetType(NET_OUT_ACCESS_FACE_SERVICE_GET)), NET_OUT_ACCESS_FACE_SERVICE_GET)


        If Not res Then
            ' On failure the fail code is read back, and a message box appears only when the code
            ' is NOERROR; the early Return still runs the Finally block.
            code = CType(Marshal.PtrToStructure(lstPtr.pFailCode, GetType(NET_EM_FAILCODE)), NET_EM_FAILCODE)
            If code.emCode = EM_FAILCODE.NOERROR Then
                MessageBox.Show(NETClient.GetLastError())
            ElseIf code.emCode = EM_FAILCODE.UNKNOWN Then
            End If
            Return
        Else
            info = CType(Marshal.PtrToStructure(lstPtr.pFaceInfo, GetType(NET_ACCESS_FACE_INFO)), NET_ACCESS_FACE_INFO)
            ' Only the first photo is used, sized by its returned length: for example, 34000 bytes
            ' gives an array indexed 0 to 33999.
            If info.nFacePhoto > 0 Then

                m_ImageData = New Byte(info.nOutFacePhotoLen(0) - 1) {}
                Marshal.Copy(info.pFacePhoto(0), m_ImageData, 0, info.nOutFacePhotoLen(0))

                Using ms6 As System.IO.MemoryStream = New System.IO.MemoryStream(m_ImageData)

                    Using src6 As Image = Image.FromStream(ms6)
                        ' Copying into a new Bitmap lets the stream and source image be disposed,
                        ' because an image from Image.FromStream needs its stream kept open.
                        Dim img6 As Image = New Bitmap(src6)
                        pictureBox_face.Image = img6
                        pictureBox_face.Refresh()
                    End Using
                End Using
            End If
        End If
        Finally
            ' Frees every block allocated above: the face record, the fail code, both parameter
            ' structs and the five photo buffers.
            Marshal.FreeHGlobal(outParam.pFaceInfo)
            Marshal.FreeHGlobal(outParam.pFailCode)
            Marshal.FreeHGlobal(intPtrInParam)
            Marshal.FreeHGlobal(intPtrOutParam)
            For Each p As IntPtr In photoPtrs
                Marshal.FreeHGlobal(p)
            Next
        End Try
    End Sub
    Private Sub CardInfo()
        Try
            ' Overwritten by each card returned, so Crd ends up holding the last card number on
            ' the last page.
            Dim cardno As String = "" '[View Card No]

            Dim inParamFind As NET_IN_CARDINFO_START_FIND = New NET_IN_CARDINFO_START_FIND()
            inParamFind.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_CARDINFO_START_FIND)))

            inParamFind.szUserID = m_UserInfo.szUserID
            Dim outParamFind As NET_OUT_CARDINFO_START_FIND = New NET_OUT_CARDINFO_START_FIND()
            outParamFind.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_CARDINFO_START_FIND)))

            outParamFind.nTotalCount = 0 ' max return 10
            outParamFind.nCapNum = 10

            ' A zero handle means the search did not start, and Crd is then set to an empty
            ' string.
            Dim lFindID As IntPtr = NETClient.StartFindCardInfo(m_LoginID, inParamFind, outParamFind, 5000)

            If IntPtr.Zero <> lFindID Then
                Dim doFindedNum As Integer = 0
                Dim bFinded As Boolean = True

                While bFinded
                    ' Get card info in pages of 10.
                    Dim realNum As Integer = 0

                    Dim inParamNext As NET_IN_CARDINFO_DO_FIND = New NET_IN_CARDINFO_DO_FIND()
                    inParamNext.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_CARDINFO_DO_FIND)))

                    ' Pages start at the count gathered so far: with 23 cards the pages return 10,
                    ' 10 and 3, and the short third page ends the loop; with exactly 20, a third
                    ' call returns 0 and ends it.
                    inParamNext.nStartNo = doFindedNum
                    inParamNext.nCount = 10

                    Dim outParamNext As NET_OUT_CARDINFO_DO_FIND = New NET_OUT_CARDINFO_DO_FIND()
                    outParamNext.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_CARDINFO_DO_FIND)))

                    outParamNext.nMaxNum = 10

                    outParamNext.pstuInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_CARD_INFO)) * outParamNext.nMaxNum)
                    Try

                    ' Writes ten default structs into the unmanaged block so every slot is
                    ' initialised before the device fills it.
                    Dim cardInfoArray(outParamNext.nMaxNum - 1) As NET_ACCESS_CARD_INFO

                    For i As Integer = 0 To outParamNext.nMaxNum - 1
                        Dim icardInfoAddr As IntPtr = IntPtr.Add(outParamNext.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_CARD_INFO)) * i)
                        Marshal.StructureToPtr(cardInfoArray(i), icardInfoAddr, True)
                    Next

                    ' nRetNum in outParamNext tells how many of the ten slots were filled.
                    Dim bRet As Boolean = NETClient.DoFindCardInfo(lFindID, inParamNext, outParamNext, 5000)

                    If bRet Then
                        If outParamNext.nRetNum > 0 Then
                            realNum = outParamNext.nRetNum
                            For i As Integer = 0 To realNum - 1
                                Dim iUserInfoAddr As IntPtr = IntPtr.Add(outParamNext.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_CARD_INFO)) * i)
                                Dim iCardInfo As NET_ACCESS_CARD_INFO = CType(Marshal.PtrToStructure(iUserInfoAddr, GetType(NET_ACCESS_CARD_INFO)), NET_ACCESS_CARD_INFO)
                                cardInfoList.Add(iCardInfo)
                                cardno = iCardInfo.szCardNo.Trim
                            Next
                        End If

                        If realNum < 10 Then
                            Exit While
                        Else
                            doFindedNum += realNum
                        End If
                    Else
                        ' A failed page ends the search, and cards collected from earlier pages
                        ' are kept.
                        Exit While
                    End If
                    Finally
                        ' The page buffer is freed on every pass, including the passes that leave
                        ' through Exit While.
                        Marshal.FreeHGlobal(outParamNext.pstuInfo)
                    End Try
                End While

                ' Releases the search handle once paging ends.
                NETClient.StopFindCardInfo(lFindID)
            Else
            End If
            Crd = cardno.ToString.Trim

        Catch ex As Exception

        End Try
    End Sub
    Private Sub GetFP()
        Try
            Dim Blacklist As Boolean = True
            Dim uID As String = m_UserInfo.szUserID

            Dim inParam As NET_IN_ACCESS_FINGERPRINT_SERVICE_GET = New NET_IN_ACCESS_FINGERPRINT_SERVICE_GET()
            inParam.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_ACCESS_FINGERPRINT_SERVICE_GET)))
            inParam.szUserID = m_UserInfo.szUserID
            Dim outParam As NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET = New NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET()

            outParam.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)))

            ' A 10000-byte buffer receives the fingerprint data, and nMaxFingerDataLength tells
            ' the call its capacity.
            outParam.nMaxFingerDataLength = 10000
            outParam.pbyFingerData = IntPtr.Zero
            outParam.pbyFingerData = Marshal.AllocHGlobal(10000)

            Dim intPtrInParam As IntPtr = IntPtr.Zero
            intPtrInParam = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FINGERPRINT_SERVICE_GET)))
            Marshal.StructureToPtr(inParam, intPtrInParam, True)

            Dim intPtrOutParam As IntPtr = IntPtr.Zero
            intPtrOutParam = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)))

            Marshal.StructureToPtr(outParam, intPtrOutParam, True)

            Dim res As Boolean = NETClient.OperateAccessFingerprintService(m_LoginID, EM_ACCESS_CTL_FINGERPRINT_SERVICE.GET, intPtrInParam, intPtrOutParam, 5000)

            ' The result is copied back before the unmanaged blocks are freed, because only
            ' managed fields are read afterwards.
            m_FingerprintInfo = CType(Marshal.PtrToStructure(intPtrOutParam, GetType(NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)), NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET)
            Marshal.FreeHGlobal(outParam.pbyFingerData)
            Marshal.FreeHGlobal(intPtrInParam)
            Marshal.FreeHGlobal(intPtrOutParam)
            ' With no fingerprints, FPCount keeps its earlier value, which is empty at first.
            If m_FingerprintInfo.nRetFingerPrintCount > 0 Then
                PictureEdit1.Visible = True
                FPCount = m_FingerprintInfo.nRetFingerPrintCount.ToString.Trim
            Else
                PictureEdit1.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ViewDetails()
        Try
            ' Only Modify mode fills the labels; in any other mode they keep their designer
            ' values.
            If m_OperateType = XtraFaceDataMgmt.EM_OperateType.Modify Then
                lblUserID.Text = m_UserInfo.szUserID
                lblName.Text = m_UserInfo.szName.ToUpper
                lblPass.Text = m_UserInfo.szPsw
                lblValidFrom.Text = m_UserInfo.stuValidBeginTime.ToString
                lblValidTo.Text = m_UserInfo.stuValidEndTime.ToString
                ' Guarded on its own so a face-query or image-decode error does not skip the card
                ' and fingerprint steps under the outer Catch.
                Try
                    GetFaceInfo()
                Catch ex As Exception
                End Try
                ' CardInfo must run before the label reads Crd, and GetFP before the label reads
                ' FPCount.
                CardInfo()
                lblCard.Text = Crd.ToString.Trim
                GetFP()
                lblFPCount.Text = FPCount
                ' The password indicator shows only when the stored password is not blank after
                ' trimming.
                If m_UserInfo.szPsw.ToString.Trim = "" Then
                    PictureEdit2.Visible = False
                Else
                    PictureEdit2.Visible = True
                End If
            Else
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes the dialog without changing any device data.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
