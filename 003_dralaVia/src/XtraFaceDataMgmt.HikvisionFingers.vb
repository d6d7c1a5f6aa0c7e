' Pulls fingerprint templates for one enrolled user from a networked access-control device and
' stores them in the fptable table, and separately fills a grid with the stored rows. GetHFp opens
' a JSON remote-config session on the shared field m_lGetFingerPrintCfgHandle and requests finger
' IDs 1 through 10 one at a time. Each template it gets back is written as an update or an insert,
' through OLE DB when servername is "Access" and through SQL Server otherwise. The shared handle
' is stopped before a new session opens and again once all ten fingers have been read. LoadFPGrid
' may be called from any thread, because it moves to the UI thread before binding.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports System.Threading
Imports System.Runtime.InteropServices
Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''FP MANAGEMENT
    Enum EM_OperateType
        Add = 0
        Modify = 1
    End Enum
#Region "GET FP TEMPLATE"
    ''' <summary>
    ''' EnrollNumber is the device's employee number and is stored as EnrollNumber. serialNo is
    ''' stored as EMachineNumber. name and Privilege are copied onto every row written.
    ''' </summary>
    Private Sub GetHFp(ByVal EnrollNumber As String, ByVal name As String, ByVal Privilege As Integer, ByVal serialNo As String)
        ' A session left open by an earlier call is stopped first, so its handle is not lost when
        ' the field is overwritten below.
        If m_lGetFingerPrintCfgHandle <> -1 Then
            AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFingerPrintCfgHandle)
        End If
        Dim strFingerPrintCondition As String = "POST /ISAPI/AccessControl/FingerPrintUpload?format=json"
        Dim lpFingerPrintCondition As IntPtr = Marshal.StringToHGlobalAnsi(strFingerPrintCondition)
        Dim dwFingerPrintConditionSize As Int32 = strFingerPrintCondition.Length
        Dim ncount As Integer = 0
        ' The outer loop exists only for retries: every path that gets a session ends with Exit
        ' While, so the body runs once after a session opens.
        While True
            m_lGetFingerPrintCfgHandle = AscDemo.CHCNetSDK.NET_DVR_StartRemoteConfig(m_lUserID, AscDemo.CHCNetSDK.NET_DVR_JSON_CONFIG, lpFingerPrintCondition, dwFingerPrintConditionSize, Nothing, IntPtr.Zero)
            ' A negative handle means the session did not open. After each failure the code waits
            ' m_WaitTime: ncount reaches 1, then 2, and on the third failure (ncount = 3) the
            ' buffer is freed and nothing is written.
            If m_lGetFingerPrintCfgHandle < 0 Then
                Threading.Thread.Sleep(m_WaitTime)
                ncount += 1
                If ncount < 3 Then
                    Continue While
                End If
                Marshal.FreeHGlobal(lpFingerPrintCondition)
                Exit While
            End If
            Dim struFingerPrintCond As New AscDemo.CFingerPrintCondCfg
            struFingerPrintCond.FingerPrintCond = New AscDemo.CFingerPrintCond
            struFingerPrintCond.FingerPrintCond.searchID = "1"
            struFingerPrintCond.FingerPrintCond.employeeNo = EnrollNumber
            Dim ReadNo As Integer = 1
            struFingerPrintCond.FingerPrintCond.cardReaderNo = ReadNo
            ' Finger slots 1 to 10 are queried separately, and i is both the fingerPrintID sent to
            ' the device and the FingerNumber column stored.
            For i As Integer = 1 To 10
                struFingerPrintCond.FingerPrintCond.fingerPrintID = i
                ' Because of DefaultValueHandling.Ignore, fields left at their default values are
                ' left out of the JSON body.
                Dim strPostData As String = Newtonsoft.Json.JsonConvert.SerializeObject(struFingerPrintCond, Newtonsoft.Json.Formatting.Indented,
                    New Newtonsoft.Json.JsonSerializerSettings With {.DefaultValueHandling = Newtonsoft.Json.DefaultValueHandling.Ignore})
                Dim ptrUrl As IntPtr = Marshal.StringToHGlobalAnsi(strPostData)
                ' The 1024-byte reply buffer is zeroed so that PtrToStringAnsi finds a terminator
                ' right after whatever the device writes.
                Dim ptrOutByte As IntPtr = Marshal.AllocHGlobal(1024)
                For ioutbyte As Integer = 0 To 1023
                    Marshal.WriteByte(ptrOutByte, ioutbyte, Convert.ToByte(0))
                Next
                Dim Status As Integer = 0
                Dim dwReturned As UInt32 = 0
                While True
                    ' The same request is resent, with a 10 ms pause, while the device answers
                    ' NEED_WAIT. FAILED or any other unlisted status ends this finger, and SUCCESS
                    ' is handled once before the loop exits.
                    Status = AscDemo.CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lGetFingerPrintCfgHandle, ptrUrl, strPostData.Length, ptrOutByte, 1024, dwReturned)
                    Dim strOutByte As String = Marshal.PtrToStringAnsi(ptrOutByte)
                    If Status = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_NEED_WAIT Then
                        Thread.Sleep(10)
                        Continue While
                    ElseIf Status = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED Then
                        Exit While
                    ElseIf Status = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS Then
                        Dim FingerPrintInfo As New AscDemo.CFingerPrintInfoCfg
                        FingerPrintInfo = Newtonsoft.Json.JsonConvert.DeserializeObject(Of AscDemo.CFingerPrintInfoCfg)(strOutByte)
                        ' A reply without FingerPrintInfo is read as a plain status response
                        ' instead.
                        If (FingerPrintInfo.FingerPrintInfo Is Nothing) Then
                            Dim Resp As New AscDemo.CResponseStatus
                            Resp = Newtonsoft.Json.JsonConvert.DeserializeObject(Of AscDemo.CResponseStatus)(strOutByte)
                            If (Resp.statusCode = 1) Then
                            Else
                            End If
                        Else
                            ' NoFP marks an empty slot on the device, so nothing is stored for
                            ' this finger.
                            If (FingerPrintInfo.FingerPrintInfo.status = "NoFP") Then
                                Exit While
                            Else
                                Dim myConnection As OleDbConnection
                                Dim msSqlConn As SqlConnection
                                If servername = "Access" Then
                                    myConnection = New OleDbConnection(ConnectionString)
                                Else
                                    msSqlConn = New SqlConnection(ConnectionString)
                                End If
                                Dim data As New DataSet
                                Try
                                    Dim Str As String = ""
                                    ' Only the first entry of FingerPrintList is stored, and its
                                    ' base64 fingerData is decoded to raw bytes for the
                                    ' Template_Tw column.
                                    Dim FmrData12() As Byte = System.Convert.FromBase64String(FingerPrintInfo.FingerPrintInfo.FingerPrintList(0).fingerData)
                                    ' NUL characters are trimmed from both ends, so a serial
                                    ' padded from a fixed-size buffer still matches the stored
                                    ' EMachineNumber values.
                                    Dim sdwEnrollNumber As String = serialNo.Trim(New Char() {Chr(0)})
                                    ' This select chooses between update and insert by looking for
                                    ' an existing row with the same device, user and finger
                                    ' number.
                                    Str = "select * from fptable Where  [EMachineNumber] = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & i & ""
                                    data = New DataSet
                                    If servername = "Access" Then
                                        Dim sSDA12 As New OleDbDataAdapter(Str, myConnection)
                                        sSDA12.SelectCommand.Parameters.AddWithValue("@EMachineNumber", sdwEnrollNumber)
                                        sSDA12.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                        sSDA12.Fill(data)
                                    Else
                                        Dim sSDA12 As New SqlDataAdapter(Str, msSqlConn)
                                        sSDA12.SelectCommand.Parameters.AddWithValue("@EMachineNumber", sdwEnrollNumber)
                                        sSDA12.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                        sSDA12.Fill(data)
                                    End If
                                    ' An existing row is updated in place; otherwise a new
                                    ' HKSeries row is inserted with an empty CardNumber.
                                    If data.Tables(0).Rows.Count > 0 Then
                                        Str = "update fptable set UserName=@UserName, Template_Tw=@Template_Tw, Privilege=" & Privilege & " where EMachineNumber = @EMachineNumber and EnrollNumber =@EnrollNumber and FingerNumber=" & i & " and DeviceType='HKSeries'"
                                    Else
                                        Str = "insert into fptable (UserName, Template_Tw, Emachinenumber, EnrollNumber, CardNumber, FingerNumber, Privilege, DeviceType) values (@UserName, @Template_Tw, @EMachineNumber, @EnrollNumber, '', " & i & ", " & Privilege & ",'HKSeries')"
                                    End If
                                    If servername = "Access" Then
                                        If myConnection.State <> ConnectionState.Open Then
                                            myConnection.Open()
                                        End If
                                        ' OLE DB binds parameters by position, so they must be
                                        ' added in placeholder order. Both the update and the
                                        ' insert text use the order UserName, Template_Tw,
                                        ' EMachineNumber, EnrollNumber.
                                        Dim msSqlCmd As OleDbCommand = New OleDbCommand(Str, myConnection)
                                        msSqlCmd.Parameters.AddWithValue("@UserName", If(name, ""))
                                        msSqlCmd.Parameters.AddWithValue("@Template_Tw", FmrData12)
                                        msSqlCmd.Parameters.AddWithValue("@EMachineNumber", sdwEnrollNumber)
                                        msSqlCmd.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                        msSqlCmd.ExecuteNonQuery()
                                        If myConnection.State <> ConnectionState.Closed Then
                                            myConnection.Close()
                                        End If
                                    Else
                                        If msSqlConn.State <> ConnectionState.Open Then
                                            msSqlConn.Open()
                                        End If
                                        Dim msSqlCmd As SqlCommand = New SqlCommand(Str, msSqlConn)
                                        msSqlCmd.Parameters.AddWithValue("@UserName", If(name, ""))
                                        msSqlCmd.Parameters.AddWithValue("@Template_Tw", FmrData12)
                                        msSqlCmd.Parameters.AddWithValue("@EMachineNumber", sdwEnrollNumber)
                                        msSqlCmd.Parameters.AddWithValue("@EnrollNumber", If(EnrollNumber, ""))
                                        msSqlCmd.ExecuteNonQuery()
                                        If msSqlConn.State <> ConnectionState.Closed Then
                                            msSqlConn.Close()
                                        End If
                                    End If
                                Catch ex As Exception

                                Finally
                                    ' Both connection variables are checked because only the one
                                    ' matching servername was created.
                                    If myConnection IsNot Nothing Then
                                        myConnection.Dispose()
                                    End If
                                    If msSqlConn IsNot Nothing Then
                                        msSqlConn.Dispose()
                                    End If
                                End Try

                            End If
                        End If
                        Exit While
                    Else
                        Exit While
                    End If
                End While
                ' The request and reply buffers are unmanaged memory and are freed after each
                ' finger, whatever status ended the inner loop.
                Marshal.FreeHGlobal(ptrUrl)
                Marshal.FreeHGlobal(ptrOutByte)
            Next
            ' The session is stopped and the field reset to -1, which the opening check of the
            ' next call relies on.
            If m_lGetFingerPrintCfgHandle <> -1 Then
                AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lGetFingerPrintCfgHandle)
                m_lGetFingerPrintCfgHandle = -1
            End If
            Marshal.FreeHGlobal(lpFingerPrintCondition)
            Exit While
        End While
    End Sub

#End Region
    Delegate Sub LoadFPGridCallback()
    ''' <summary>
    ''' When called from a worker thread, it calls itself again on the UI thread through Invoke,
    ''' which blocks until the grid is bound.
    ''' </summary>
    Private Sub LoadFPGrid()
        If GridControl2.InvokeRequired Then
            Dim d As New LoadFPGridCallback(AddressOf LoadFPGrid)
            Me.Invoke(d, New Object() {})
        Else
            Dim m2 As New DataTable("fptable")
            Dim data As DataSet = New DataSet
            ' Only HKSeries and TrueFace rows are listed. Password and CardNumber are loaded, but
            ' the template bytes are not.
            Dim Str As String = "select RowId,EMachineNumber,EnrollNumber,UserName,FingerNumber,DeviceType,Privilege,Password,Cardnumber from fptable where DeviceType in ('HKSeries','TrueFace') "
            If servername = "Access" Then
                ' Fill opens and closes the connection itself when it is closed, so con1 and con
                ' need no explicit Open here.
                Dim sSDA11 As New OleDbDataAdapter(Str, con1)
                sSDA11.Fill(m2)
            Else
                Dim sSDA11 As New SqlDataAdapter(Str, con)
                sSDA11.Fill(m2)
            End If
            GridControl2.DataSource = m2
        End If
    End Sub
    Delegate Sub invokeDelegate()
End Class
