' Reads one person's card numbers and face picture from a device through CHCNetSDK remote-config
' sessions that carry ISAPI JSON. It stores them in fptable, using Access through OleDb or SQL
' Server through SqlClient depending on Common.servername. GetCard searches by employee number and
' writes one FingerNumber 11 row. GetHFace searches the face library by card number and passes the
' SDK's reply buffer to ProcessFaceData, which writes a FingerNumber 50 row. Each session handle
' lives in a form field and follows the same order: stop any leftover session, start, send, then
' stop and reset the field to -1. SendNextCard walks m_struCardInfo over m_lSetCardCfgHandle, and
' GetTreeSel resets the fingerprint selection structures.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports dralaVia.AxFP_CLOCKLib
Imports dralaVia.AscDemo
Imports System.Text
Imports Newtonsoft.Json
Imports Oracle.ManagedDataAccess.Client
Imports System.Net.Http
Imports System.Web
Imports System.Runtime.InteropServices

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    'Biometric

    Private Sub GetHFace(CardNo As String, Name As String, Privilege As Integer, Password As String, serialNo As String)
        ' Any leftover face session is stopped first, because m_lGetFaceCfgHandle is one shared
        ' field and -1 is the value that means no session is open.
        If m_lGetFaceCfgHandle <> -1 Then
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFaceCfgHandle)
            m_lGetFaceCfgHandle = -1
        End If

        ' The URL reaches the SDK as an ANSI string in unmanaged memory; its length is passed in
        ' characters, which matches the byte count for this ASCII text.
        Dim strUrl As String = "POST /ISAPI/Intelligent/FDLib/FDSearch?format=json"
        Dim ptrURL As IntPtr = Marshal.StringToHGlobalAnsi(strUrl)
        ' The session is opened with command code 2552 as written; a return of -1 means no session
        ' was opened.
        m_lGetFaceCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(m_lUserID, 2552, ptrURL, strUrl.Length, Nothing, IntPtr.Zero)

        ' Only the URL buffer has been allocated at this point, so freeing it before returning
        ' leaves no unmanaged memory behind.
        If m_lGetFaceCfgHandle = -1 Then
            Marshal.FreeHGlobal(ptrURL)
            Exit Sub
        End If

        ' The URL is needed only to start the session, so it is freed as soon as the start
        ' succeeds.
        Marshal.FreeHGlobal(ptrURL)

        ' The condition asks for at most one record, starting at position 0, in face library "1"
        ' of type "blackFD", with FPID equal to CardNo. The face is therefore found by the card
        ' number passed in.
        Dim ObjSearchFaceDataCond As New CSearchFaceDataCond
        ObjSearchFaceDataCond.searchResultPosition = 0
        ObjSearchFaceDataCond.maxResults = 1
        ObjSearchFaceDataCond.faceLibType = "blackFD"
        ObjSearchFaceDataCond.FDID = "1"
        ObjSearchFaceDataCond.FPID = CardNo
        ' NullValueHandling.Ignore leaves unset properties out of the JSON, so the device receives
        ' only the fields assigned above.
        Dim strInBuffer As String = JsonConvert.SerializeObject(ObjSearchFaceDataCond, Formatting.Indented, New JsonSerializerSettings() With {.NullValueHandling = NullValueHandling.Ignore})
        Dim ptrInBuffer As IntPtr = Marshal.StringToHGlobalAnsi(strInBuffer)

        Dim uOutBuffer As New CHCNetSDK.NET_DVR_JSON_DATA_CFG
        ' Assigning Nothing to the structure resets every field to its default. dwSize is then set
        ' to the marshalled size so the SDK sees the layout size it expects.
        uOutBuffer = Nothing
        uOutBuffer.dwSize = CType(Runtime.InteropServices.Marshal.SizeOf(uOutBuffer), UInteger)
        ' The reply buffer is exactly one NET_DVR_JSON_DATA_CFG in size. The SDK fills in its
        ' pointer and size fields, and ProcessFaceData reads them.
        Dim ptrOutBuffer As IntPtr = Marshal.AllocHGlobal(CInt(uOutBuffer.dwSize))
        Marshal.StructureToPtr(uOutBuffer, ptrOutBuffer, False)

        Dim dwState As Integer = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS 'Return success

        Dim dwReturned As UInteger = 0
        ' Every branch exits, so only one send/receive takes place. Only SUCCESS leads to storing
        ' data; any other state ends the search with nothing saved.
        While True
            dwState = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lGetFaceCfgHandle,
            ptrInBuffer, strInBuffer.Length, ptrOutBuffer, CType(Marshal.SizeOf(uOutBuffer), UInteger), dwReturned)

            If (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS) Then
                ProcessFaceData(ptrOutBuffer, CardNo, Name, Privilege, Password, serialNo)
                Exit While
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED) Then
                Exit While
            Else
                Exit While
            End If
        End While
        ' The session is stopped and the field reset whether or not a face was found, so the next
        ' call starts from -1.
        If m_lGetFaceCfgHandle <> -1 Then
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFaceCfgHandle)
            m_lGetFaceCfgHandle = -1
        End If

        ' Both buffers are freed only after ProcessFaceData returns, because it reads the JSON and
        ' picture through pointers held in the reply buffer.
        Marshal.FreeHGlobal(ptrInBuffer)
        Marshal.FreeHGlobal(ptrOutBuffer)
    End Sub

    ''' <summary>
    ''' Searches the device's card records for one employee number and writes each returned card
    ''' number into that employee's FingerNumber 11 row for the given device serial.
    ''' </summary>
    Private Sub GetCard(ByVal EmployeeNo As String, ByVal name As String, ByVal Privilege As Integer, ByVal serialNo As String)

        'Check 
        If (m_lGetCardCfgHandle <> -1) Then
            ' The result of the stop call is ignored, and the handle is cleared in either case.
            If (CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetCardCfgHandle) = False) Then
            End If
            m_lGetCardCfgHandle = -1
        End If

        Dim strUrl As String = "POST /ISAPI/AccessControl/CardInfo/Search?format=json"
        Dim ptrURL As IntPtr = Marshal.StringToHGlobalAnsi(strUrl)
        ' Any negative handle counts as failure. In that case the URL buffer is freed here,
        ' because the Finally block below has not been entered yet.
        m_lGetCardCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(m_lUserID, CHCNetSDK.NET_DVR_JSON_CONFIG, ptrURL, strUrl.Length, Nothing, IntPtr.Zero)
        If (m_lGetCardCfgHandle < 0) Then
            Marshal.FreeHGlobal(ptrURL)
            Exit Sub
        End If

        ' The search uses searchID "1", position 0 and at most 10 results. It is filtered by a
        ' one-element EmployeeNoList, so one employee's cards come back in a single reply.
        Dim struCardInfoSearchCond As CCardInfoSearchCondCfg = New CCardInfoSearchCondCfg
        struCardInfoSearchCond.CardInfoSearchCond = New CCardInfoSearchCond
        struCardInfoSearchCond.CardInfoSearchCond.searchID = "1"
        struCardInfoSearchCond.CardInfoSearchCond.searchResultPosition = 0
        struCardInfoSearchCond.CardInfoSearchCond.maxResults = 10

        struCardInfoSearchCond.CardInfoSearchCond.EmployeeNoList = New List(Of CEmployeeNoList)

        Dim staff As New CEmployeeNoList()
        staff.employeeNo = EmployeeNo
        struCardInfoSearchCond.CardInfoSearchCond.EmployeeNoList.Add(staff)

        Dim strInBuffer As String = JsonConvert.SerializeObject(struCardInfoSearchCond, Formatting.Indented, New JsonSerializerSettings() With {.NullValueHandling = NullValueHandling.Ignore})
        Dim ptrInBuffer As IntPtr = Marshal.StringToHGlobalAnsi(strInBuffer)

        ' The fixed 1024-byte reply buffer is zeroed because the reply is read as a
        ' null-terminated ANSI string, and the zeroes end any shorter reply.
        Dim ptrOutBuffer As IntPtr = Marshal.AllocHGlobal(1024)

        For index As Integer = 0 To 1023
            Marshal.WriteByte(ptrOutBuffer, index, 0)
        Next

        Dim dwState As Integer = 0
        Dim dwReturned As UInteger = 0
        Try
        ' Only NEEDWAIT keeps the loop running, retrying every 10 ms. SUCCESS handles the reply
        ' and exits; FAILED, EXCEPTION and any other state exit with nothing written.
        While True
            dwState = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lGetCardCfgHandle, ptrInBuffer,
            CType(strInBuffer.Length, UInteger), ptrOutBuffer, 1024, dwReturned)

            Dim strOutBuffer As String = Marshal.PtrToStringAnsi(ptrOutBuffer)

            If dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT Then
                Threading.Thread.Sleep(10)
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED) Then
                Exit While
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS) Then
                Dim struCardInfoSearchCfg As CCardInfoSearchCfg = New CCardInfoSearchCfg
                ' The reply is first parsed as a card search result. If CardInfoSearch is missing,
                ' the device sent a status object instead, which is parsed but leads to no action
                ' for either status code.
                struCardInfoSearchCfg = JsonConvert.DeserializeObject(Of CCardInfoSearchCfg)(strOutBuffer)

                If struCardInfoSearchCfg.CardInfoSearch Is Nothing Then
                    Dim struStatusCfg As CResponseStatus = New CResponseStatus
                    struStatusCfg = JsonConvert.DeserializeObject(Of CResponseStatus)(strOutBuffer)
                    If struStatusCfg.statusCode = 1 Then
                    Else

                    End If
                ElseIf struCardInfoSearchCfg.CardInfoSearch.totalMatches <> 0 Then

                    Dim SerialNo_Renamed As String
                    ' NUL characters are trimmed from both ends of the serial, so EMachineNumber
                    ' is stored and queried without padding.
                    SerialNo_Renamed = (serialNo.Trim(New Char() {ControlChars.NullChar}))


                    ' The loop runs over numOfMatches, the records actually in this reply. Each
                    ' record targets the same row (same machine, employee, FingerNumber 11).
                    ' Example: two cards returned means the first is inserted and the second
                    ' updates that row, so the last card number is the one kept.
                    For i As Integer = 0 To struCardInfoSearchCfg.CardInfoSearch.numOfMatches - 1
                        Dim cnadminFP As OleDbConnection
                        Dim cnadminMSSQLFP As SqlConnection

                        ' The value "Access" selects OleDb. Any other server name uses SqlClient
                        ' with the same connection string.
                        If Common.servername = "Access" Then
                            cnadminFP = New OleDbConnection(Common.ConnectionString)
                        Else
                            cnadminMSSQLFP = New SqlConnection(Common.ConnectionString)
                        End If
                        Dim ds As DataSet
                        ds = New DataSet
                        Dim Sqlstring As String
                        Dim da As SqlDataAdapter
                        Dim daOLD As OleDbDataAdapter
                        ' A row is identified by machine serial, employee number, FingerNumber 11
                        ' and DeviceType 'HKSeries'. A null EmployeeNo is bound as an empty
                        ' string.
                        Sqlstring = "select * from fptable where [EMachineNumber]=@EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=11" & " and DeviceType='HKSeries'"
                        Dim Adap As OleDbDataAdapter
                        Dim Adapsql As SqlDataAdapter
                        Dim datasetFP As New DataSet

                        If Common.servername = "Access" Then
                            ' OleDb binds parameters by position, not by name, so the order of
                            ' AddWithValue calls must follow the order of the placeholders in the
                            ' SQL text.
                            Adap = New OleDbDataAdapter(Sqlstring, cnadminFP)
                            Adap.SelectCommand.Parameters.AddWithValue("@EMachineNumber", SerialNo_Renamed)
                            Adap.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                            Adap.Fill(datasetFP)
                        Else
                            Adapsql = New SqlDataAdapter(Sqlstring, cnadminMSSQLFP)
                            Adapsql.SelectCommand.Parameters.AddWithValue("@EMachineNumber", SerialNo_Renamed)
                            Adapsql.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                            Adapsql.Fill(datasetFP)
                        End If

                        Dim cardNumber As String = struCardInfoSearchCfg.CardInfoSearch.CardInfo(i).cardNo
                        ' If no row matches, a new row is inserted with FingerNumber '11';
                        ' otherwise the existing row's card, name and privilege are updated.
                        ' Privilege is placed into the SQL text as an integer.
                        If datasetFP.Tables(0).Rows.Count = 0 Then
                            Sqlstring = "insert into fptable (Emachinenumber, EnrollNumber, UserName, " _
                                & "CardNumber, FingerNumber, Privilege,DeviceType) values (@EMachineNumber,@EnrollNumber, @UserName,@CardNumber, '11', " & Privilege & ",'HKSeries')"
                        Else
                            ' The update filters on DeviceType='HKSeries', as the select above
                            ' does.
                            Sqlstring = "update fptable set CardNumber=@CardNumber , UserName=@UserName, Privilege=" & Privilege & " where EnrollNumber=@EnrollNumber and Emachinenumber =@EMachineNumber and FingerNumber=11" & " and DeviceType='HKSeries'"
                        End If

                        If Common.servername = "Access" Then
                            If cnadminFP.State <> ConnectionState.Open Then cnadminFP.Open()
                            Try
                            Dim cmdFP As OleDbCommand
                            cmdFP = New OleDbCommand(Sqlstring, cnadminFP)
                            ' The two orders follow the positional binding: the insert uses
                            ' machine, employee, name, card; the update uses card, name, employee,
                            ' machine.
                            If datasetFP.Tables(0).Rows.Count = 0 Then
                                cmdFP.Parameters.AddWithValue("@EMachineNumber", SerialNo_Renamed)
                                cmdFP.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                                cmdFP.Parameters.AddWithValue("@UserName", If(name, ""))
                                cmdFP.Parameters.AddWithValue("@CardNumber", cardNumber.Trim(New Char() {ControlChars.NullChar}))
                            Else
                                cmdFP.Parameters.AddWithValue("@CardNumber", cardNumber.Trim(New Char() {ControlChars.NullChar}))
                                cmdFP.Parameters.AddWithValue("@UserName", If(name, ""))
                                cmdFP.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                                cmdFP.Parameters.AddWithValue("@EMachineNumber", SerialNo_Renamed)
                            End If
                            cmdFP.ExecuteNonQuery()
                            Finally
                            ' A ConnectionState other than Closed converts to True, so the
                            ' connection is closed unless it is already closed.
                            If cnadminFP.State Then cnadminFP.Close()
                            End Try


                        Else
                            If cnadminMSSQLFP.State <> ConnectionState.Open Then cnadminMSSQLFP.Open()
                            Try
                            Dim cmdFP As SqlCommand
                            cmdFP = New SqlCommand(Sqlstring, cnadminMSSQLFP)
                            ' SqlClient binds by name, so this single parameter order works for
                            ' both the insert and the update text.
                            cmdFP.Parameters.AddWithValue("@EMachineNumber", SerialNo_Renamed)
                            cmdFP.Parameters.AddWithValue("@EnrollNumber", If(EmployeeNo, ""))
                            cmdFP.Parameters.AddWithValue("@UserName", If(name, ""))
                            cmdFP.Parameters.AddWithValue("@CardNumber", cardNumber.Trim(New Char() {ControlChars.NullChar}))
                            cmdFP.ExecuteNonQuery()
                            Finally
                            If cnadminMSSQLFP.State Then cnadminMSSQLFP.Close()
                            End Try

                        End If
                    Next
                End If
                ' After the returned matches are written, the loop ends without asking for further
                ' result positions.
                Exit While
            ElseIf (dwState = CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION) Then
                Exit While
            Else
                Exit While
            End If
        End While
        Finally
        'Free Resources
        If m_lGetCardCfgHandle <> -1 Then
            ' Once the Try has been entered, every path stops the session, resets the field and
            ' frees all three unmanaged buffers, including the URL.
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetCardCfgHandle)
            m_lGetCardCfgHandle = -1
        End If

        Marshal.FreeHGlobal(ptrInBuffer)
        Marshal.FreeHGlobal(ptrOutBuffer)
        Marshal.FreeHGlobal(ptrURL)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the NET_DVR_JSON_DATA_CFG that the SDK wrote at lpBuffer, parses its JSON part, and
    ''' if there are matches stores the picture bytes as the FingerNumber 50 row for this device
    ''' serial and card number.
    ''' </summary>
    Private Sub ProcessFaceData(lpBuffer As IntPtr, CardNo As String, name As String, Privilege As Integer, Password As String, serialNo As String)
        Dim m_struJsonData As CHCNetSDK.NET_DVR_JSON_DATA_CFG = CType(Marshal.PtrToStructure(lpBuffer, GetType(CHCNetSDK.NET_DVR_JSON_DATA_CFG)), CHCNetSDK.NET_DVR_JSON_DATA_CFG)
        ' The JSON is read with its explicit length dwJsonDataSize, not up to a NUL, because the
        ' SDK gives a pointer and a size.
        Dim strOutBuffer As String = Marshal.PtrToStringAnsi(m_struJsonData.lpJsonData, CInt(m_struJsonData.dwJsonDataSize))

        Dim ObjSearchFace As CSearchFaceDataReturn
        ObjSearchFace = JsonConvert.DeserializeObject(Of CSearchFaceDataReturn)(strOutBuffer)

        ' With zero matches nothing is written and the session stays open for GetHFace to stop.
        If ObjSearchFace.totalMatches = 0 Then
            Exit Sub
        End If

        Try
            Dim SerialNo_Renamed As String
            ' SerialNo_Renamed holds the NUL-trimmed card number, which becomes EnrollNumber. The
            ' device serial is kept separately in MachineSerialNo.
            SerialNo_Renamed = CardNo.Trim(New Char() {ControlChars.NullChar})
            SerialNo_Renamed = SerialNo_Renamed.Trim(New Char() {ControlChars.NullChar})

            Dim aryFace As Integer = CInt(m_struJsonData.dwPicDataSize)
            Dim aryRetPic(aryFace - 1) As Byte
            ' The picture is copied from SDK memory into a managed array of dwPicDataSize bytes,
            ' and that array is bound as Template_Face.
            Marshal.Copy(m_struJsonData.lpPicData, aryRetPic, 0, aryFace)
            Dim pic As String = (System.Text.Encoding.ASCII.GetString(aryRetPic))

            Try
                Dim cnadminMSSQL As SqlConnection
                Dim cnadmin As OleDbConnection

                If Common.servername = "Access" Then
                    cnadmin = New OleDbConnection(Common.ConnectionString)
                Else
                    cnadminMSSQL = New SqlConnection(Common.ConnectionString)
                End If

                Dim ds As DataSet
                ds = New DataSet
                ' The status label on XtraMasterTest shows which card is being stored, and
                ' DoEvents lets the form repaint during this blocking work.
                My.Forms.XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & SerialNo_Renamed
                Application.DoEvents()
                Dim Sqlstring As String
                Dim da As SqlDataAdapter
                Dim daOLD As OleDbDataAdapter
                Dim Templateindex As Integer
                ' FingerNumber 50 marks face rows in fptable, which keeps them apart from the
                ' FingerNumber 11 card rows written by GetCard for the same machine and enroll
                ' number.
                Templateindex = 50
                Dim MachineSerialNo As String = serialNo.Trim(New Char() {ControlChars.NullChar})
                Sqlstring = "select * from fptable Where  [EMachineNumber] = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & Templateindex & "" & " and DeviceType='HKSeries'"

                If Common.servername = "Access" Then
                    daOLD = New OleDbDataAdapter(Sqlstring, cnadmin)
                    daOLD.SelectCommand.Parameters.AddWithValue("@EMachineNumber", MachineSerialNo)
                    daOLD.SelectCommand.Parameters.AddWithValue("@EnrollNumber", SerialNo_Renamed)
                    daOLD.Fill(ds)
                Else
                    da = New SqlDataAdapter(Sqlstring, cnadminMSSQL)
                    da.SelectCommand.Parameters.AddWithValue("@EMachineNumber", MachineSerialNo)
                    da.SelectCommand.Parameters.AddWithValue("@EnrollNumber", SerialNo_Renamed)
                    da.Fill(ds)
                End If

                ' If a row matches, it is updated; otherwise a row is inserted with an empty
                ' CardNumber. These statements include Password and are the ones the SQL Server
                ' branch runs.
                If ds.Tables(0).Rows.Count > 0 Then
                    Sqlstring = "update fptable set UserName=@UserName, Template_Face=@Template_Face, Privilege=" & Privilege & " , Password=@Password where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & Templateindex & " and DeviceType='HKSeries'"
                Else
                    Sqlstring = "insert into fptable (Emachinenumber, EnrollNumber, UserName, CardNumber, FingerNumber, Template_Face,Privilege, Password, DeviceType) values (@EMachineNumber,@EnrollNumber, @UserName,'', " & Templateindex & ",@Template_Face, " & Privilege & ",@Password,'HKSeries')"
                End If

                If Common.servername = "Access" Then
                    If cnadmin.State <> ConnectionState.Open Then cnadmin.Open()
                    Try
                    If ds.Tables(0).Rows.Count > 0 Then
                        ' The Access branch rebuilds the statement without the Password column, so
                        ' on Access no password is written.
                        Sqlstring = "update fptable set UserName=@UserName, Template_Face=@Template_Face, Privilege=" & Privilege & " where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & Templateindex & " and DeviceType='HKSeries'"
                    Else
                        Sqlstring = "insert into fptable (Emachinenumber, EnrollNumber, UserName, CardNumber, FingerNumber, Template_Face,Privilege, DeviceType) values (@EMachineNumber,@EnrollNumber, @UserName,'', " & Templateindex & ",@Template_Face, " & Privilege & ",'HKSeries')"
                    End If

                    Dim cmd As OleDbCommand
                    cmd = New OleDbCommand(Sqlstring, cnadmin)
                    ' The parameter order follows the placeholders for positional OleDb binding:
                    ' name, template, machine, employee for the update; machine, employee, name,
                    ' template for the insert.
                    If ds.Tables(0).Rows.Count > 0 Then
                        cmd.Parameters.AddWithValue("@UserName", If(name, ""))
                        cmd.Parameters.AddWithValue("@Template_Face", aryRetPic)
                        cmd.Parameters.AddWithValue("@EMachineNumber", MachineSerialNo)
                        cmd.Parameters.AddWithValue("@EnrollNumber", SerialNo_Renamed)
                    Else
                        cmd.Parameters.AddWithValue("@EMachineNumber", MachineSerialNo)
                        cmd.Parameters.AddWithValue("@EnrollNumber", SerialNo_Renamed)
                        cmd.Parameters.AddWithValue("@UserName", If(name, ""))
                        cmd.Parameters.AddWithValue("@Template_Face", aryRetPic)
                    End If
                    cmd.ExecuteNonQuery()
                    Finally
                    If cnadmin.State Then cnadmin.Close()
                    End Try
                Else
                    If cnadminMSSQL.State <> ConnectionState.Open Then cnadminMSSQL.Open()
                    Try
                    Dim cmd As SqlCommand
                    cmd = New SqlCommand(Sqlstring, cnadminMSSQL)
                    ' With named binding, these five parameters serve both the update and the
                    ' insert text built above.
                    cmd.Parameters.AddWithValue("@Template_Face", aryRetPic)
                    cmd.Parameters.AddWithValue("@UserName", If(name, ""))
                    cmd.Parameters.AddWithValue("@Password", If(Password, ""))
                    cmd.Parameters.AddWithValue("@EMachineNumber", MachineSerialNo)
                    cmd.Parameters.AddWithValue("@EnrollNumber", SerialNo_Renamed)
                    cmd.ExecuteNonQuery()
                    Finally
                    If cnadminMSSQL.State Then cnadminMSSQL.Close()
                    End Try
                End If
            Catch ex As Exception
                ' A database failure is shown in a message box with the card number and is not
                ' rethrown, so GetHFace continues and stops the session normally.
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Template not saved " & SerialNo_Renamed & ": " & ex.Message & "</size>", "Failed")
            End Try
        Catch ex As Exception
            ' Failures outside the database work, such as copying the picture, stop the face
            ' session here instead of propagating to GetHFace.
            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFaceCfgHandle)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next entry of m_struCardInfo and sends it on m_lSetCardCfgHandle. It returns
    ''' True when the list is finished or a send succeeds, and False when there is no session or the
    ''' send fails.
    ''' </summary>
    Private Function SendNextCard() As Boolean
        If -1 = m_lSetCardCfgHandle Then
            Return False
        End If

        ' The index is incremented before it is used. For example, an index of -1 sends entry 0 on
        ' the next call.
        m_dwSendIndex = m_dwSendIndex + 1

        ' Example: with m_dwCardNum 3, the call that raises the index to 3 sends nothing and
        ' builds the text "Send 3 card(s) over".
        If m_dwSendIndex >= m_dwCardNum Then
            Dim lvi As New ListViewItem
            lvi.Text = "SUCC"
            Dim strInfo As String = Nothing
            strInfo = String.Format("Send {0} card(s) over", m_dwCardNum)
            lvi.SubItems.Add(strInfo)
            Return True
        End If

        m_struNowSendCard = m_struCardInfo(m_dwSendIndex)
        ' The current card structure is marshalled into an unmanaged block of its own size. The
        ' block is freed on both the failure and the success path once the send returns.
        Dim dwSize As UInteger = CType(Runtime.InteropServices.Marshal.SizeOf(m_struNowSendCard), UInteger)
        Dim ptrNowSendCard As IntPtr = Runtime.InteropServices.Marshal.AllocHGlobal(CInt(dwSize))
        Runtime.InteropServices.Marshal.StructureToPtr(m_struNowSendCard, ptrNowSendCard, False)

        ' The send uses data type code 3 as written. On a False return, the card number is decoded
        ' from byCardNo as UTF-8 with trailing NULs removed for the failure text.
        If Not CHCNetSDK.NET_DVR_SendRemoteConfig(m_lSetCardCfgHandle, 3, ptrNowSendCard, dwSize) Then
            Runtime.InteropServices.Marshal.FreeHGlobal(ptrNowSendCard)
            Dim lvi As New ListViewItem
            lvi.Text = "FAIL"
            Dim strInfo As String = Nothing
            strInfo = String.Format("Send Fail,CardNO:{0}", System.Text.Encoding.UTF8.GetString(m_struNowSendCard.byCardNo).TrimEnd(New Char() {ControlChars.NullChar}))
            lvi.SubItems.Add(strInfo)
            Return False
        End If

        'Release memory  
        Runtime.InteropServices.Marshal.FreeHGlobal(ptrNowSendCard)

        Return True
    End Function

    ''' <summary>
    ''' Resets the fingerprint selections: of 512 card reader flags only index 0 is enabled, all 256
    ''' leader flags are cleared, and the first 10 fingerprint ID bytes of the delete-by-card
    ''' structure are set to 0.
    ''' </summary>
    Private Sub GetTreeSel()
        Dim i As Integer = 0

        For i = 0 To 512 - 1
            If i = 0 Then
                m_struFingerPrintOne.byEnableCardReader(i) = 1
            Else
                m_struFingerPrintOne.byEnableCardReader(i) = 0
            End If
        Next i

        For i = 0 To 256 - 1
            m_struFingerPrintOne.byLeaderFP(i) = 0
        Next i

        For i = 0 To 10 - 1
            m_struDelFingerPrint.struByCard.byFingerPrintID(i) = 0
        Next i
    End Sub

End Class
