Imports System.Data.SqlClient
Imports System.Text
Imports System.Runtime.InteropServices
Imports dralaVia.Software_Date_Security
Imports dralaVia.sbxpc
Imports dralaVia.AscDemo
Imports dralaVia.Common
Imports DevExpress.XtraPrinting

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GetBio2Template(ByVal mMachineNumber As Integer)
        Dim lRetVal As Integer
        Dim lngResult As Integer
        Dim lngErrorCode As Integer
        Dim ErrorMsg As String = ""
        Dim sdwEnrollNumber As Integer
        Dim sdwMachineNumber As Integer
        Dim idwVerifyMode As Integer
        Dim idwFingerIndex As Integer
        Dim lnganviTenEnrollData1 As Integer
        Dim i As Integer
        Dim dtEnroll As DataTable
        Dim drEnroll As DataRow
        Dim dsEnroll As DataSet

        Dim TemplatePvHandle As IntPtr

        Dim lngTMachineNumber As Integer = mMachineNumber
        Dim pinnedArray As GCHandle = GCHandle.Alloc(gTemplngEnrollData, GCHandleType.Pinned)
        TemplatePvHandle = pinnedArray.AddrOfPinnedObject()


        Try
            Me.ascii = New System.Text.ASCIIEncoding()

            Dim upload_download As String = Me.Text

            Application.DoEvents()

            lRetVal = SBXPCDLL.EnableDevice(lngTMachineNumber, 0)
            If lRetVal = False Then
                Exit Sub
            Else

            End If


            lRetVal = SBXPCDLL.ReadAllUserID(lngTMachineNumber) ' read all the user information to the memory
            If lRetVal = True Then
                XtraMasterTest.LabelControlStatus.Text = "Downloading Template From Device No. " & lngTMachineNumber
                Application.DoEvents()
            Else
                SBXPCDLL.GetLastError(lngTMachineNumber, lngErrorCode)
                SBXPCDLL.EnableDevice(lngTMachineNumber, 1)
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor

            Dim flag1 As Boolean = False
            While True
                lRetVal = SBXPCDLL.GetAllUserID(mMachineNumber, _
                                                sdwEnrollNumber, sdwMachineNumber, idwFingerIndex, _
                                                idwVerifyMode, lnganviTenEnrollData1)

                If lRetVal = False Then
                    Exit While
                End If
                XtraMasterTest.LabelControlStatus.Text = "Downloading Template From Device No. " & lngTMachineNumber & " For User: " & sdwEnrollNumber.ToString.Trim
                System.Windows.Forms.Application.DoEvents()

                flag1 = True
                If idwFingerIndex = 10 Then idwFingerIndex = BACKUP_PALMVEIN_2
                If idwFingerIndex = 50 Then idwFingerIndex = 0
                Dim TempID As String = ""
                lngResult = SBXPCDLL.GetEnrollData1(mMachineNumber, sdwEnrollNumber, idwFingerIndex, idwVerifyMode, CType(TemplatePvHandle.ToInt32(), IntPtr), glngEnrollPData)
                If lngResult = False Then
                    flag1 = False
                    ErrorMsg = "GetEnrollData"
                    Exit While
                End If
                Try

                    Dim userNametext As String = ""
                    lngResult = SBXPCDLL.GetUserName1(mMachineNumber, sdwEnrollNumber, userNametext)
                    If lngResult = True Then
                        TempID = Replace(userNametext, "'", "''")
                    End If

                Catch ex As System.Exception
                End Try
                If idwFingerIndex = 10 Then

                ElseIf idwFingerIndex = BACKUP_PALMVEIN_2 Then
                    Dim varichartcard As Integer = glngEnrollPData


                    Dim ziti As Integer
                    Dim password As String
                    password = ""
                    While glngEnrollPData > 0
                        ziti = glngEnrollPData Mod BACKUP_PALMVEIN_3 - 1
                        password = password & System.Convert.ToString(ziti)
                        glngEnrollPData = glngEnrollPData \ BACKUP_PALMVEIN_3
                    End While

                    Dim query As String


                    query = "select * from fptable where [Enrollnumber]='" & sdwEnrollNumber.ToString("000000000000") & "' and " & _
                            " [FingerNumber]=15 and  " & _
                            " [DeviceType] ='Bio-2' "

                    Dim ds As New DataSet
                    If servername = "Access" Then
                        Dim Da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(query, con1)
                        Da.Fill(ds)
                    Else

                        Dim Da As SqlDataAdapter = New SqlDataAdapter(query, con)
                        Da.Fill(ds)
                    End If

                    Dim FingerValue As Integer = BACKUP_PALMVEIN_2  ' for finger type

                    If ds.Tables(0).Rows.Count = 0 Then
                        query = "insert into fptable([EnrollNumber],[EMachineNumber],[UserName], [DeviceType],[Password],[Privilege],[FingerNumber]) values ('" _
                                    & sdwEnrollNumber.ToString("000000000000") & "'," _
                                    & sdwMachineNumber & ",'" & TempID & "', '" & "Bio-2" & "','" & password & "', 0, 15)"
                    Else
                        query = "Update fptable set [EMachineNumber]='" & mMachineNumber & "',  " & _
                                " [UserName]='" & TempID & "' , " & _
                                "[Password]='" & password & "'  " & _
                                "where [EnrollNumber]='" & sdwEnrollNumber.ToString("000000000000") & "'  and  [DeviceType]='" & "Bio-2" & "'  and  [FingerNumber]='15'  "
                    End If

                    If servername = "Access" Then
                        If con1.State = ConnectionState.Open Then

                        Else
                            con1.Open()
                        End If

                        cmd1 = New OleDb.OleDbCommand(query, con1)
                        Dim m As Integer = cmd1.ExecuteNonQuery()
                        If con1.State <> ConnectionState.Closed Then
                            con1.Close()
                        End If

                    Else
                        If con.State = ConnectionState.Open Then

                        Else
                            con.Open()
                        End If


                        cmd = New SqlCommand(query, con)
                        cmd.CommandTimeout = 1800
                        cmd.CommandType = CommandType.Text
                        Dim m As Integer = cmd.ExecuteNonQuery()
                        If con.State <> ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If

                ElseIf idwFingerIndex = BACKUP_CARD Then
                    Dim copy_EnrollPData = glngEnrollPData

                    Dim query = "select * from fptable where [Enrollnumber]='" & sdwEnrollNumber.ToString("000000000000") & "' and [DeviceType] ='Bio-2' and " & _
                            " [FingerNumber]=11  "

                    Dim ds As New DataSet
                    If servername = "Access" Then
                        Dim Da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(query, con1)
                        Da.Fill(ds)
                    Else
                        Dim Da As SqlDataAdapter = New SqlDataAdapter(query, con)
                        Da.Fill(ds)
                    End If

                    Dim FingerValue As Integer = BACKUP_CARD  ' for finger type

                    If ds.Tables(0).Rows.Count = 0 Then
                        query = "insert into fptable([EnrollNumber],[EMachineNumber],[UserName], [DeviceType],[Cardnumber],[Password],[Privilege],[FingerNumber]) values ('" _
                                  & sdwEnrollNumber.ToString("000000000000") & "'," & sdwMachineNumber & ",'" & TempID & "', '" & "Bio-2" & "','" & copy_EnrollPData & "','', 0, 11)"
                    Else
                        query = "Update fptable set  [EMachineNumber]='" & mMachineNumber & "', " & _
                                "[UserName]='" & TempID & "' , [Cardnumber]='" & copy_EnrollPData & "'  where [EnrollNumber]='" & sdwEnrollNumber.ToString("000000000000") & "' and  [FingerNumber]='11' and    [DeviceType]='" & "Bio-2" & "' "

                    End If

                    If servername = "Access" Then
                        If con1.State = ConnectionState.Open Then

                        Else
                            con1.Open()
                        End If

                        cmd1 = New OleDb.OleDbCommand(query, con1)
                        Dim m As Integer = cmd1.ExecuteNonQuery()
                        If con1.State <> ConnectionState.Closed Then
                            con1.Close()
                        End If

                    Else

                        If con.State = ConnectionState.Open Then

                        Else
                            con.Open()
                        End If


                        cmd = New SqlCommand(query, con)
                        cmd.CommandTimeout = 1800
                        cmd.CommandType = CommandType.Text
                        Dim m As Integer = cmd.ExecuteNonQuery()
                        If con.State <> ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If


                ElseIf idwFingerIndex = 17 Then

                    For i = 0 To 6916
                        gbytEnrollData(i * 5) = 1
                        If gTemplngEnrollData(i) = &H80000000L Then
                            gbytEnrollData(i * 5) = 0
                            gTemplngEnrollData(i) = 0
                        ElseIf gTemplngEnrollData(i) < 0 Then
                            gbytEnrollData(i * 5) = 0
                            gTemplngEnrollData(i) = -gTemplngEnrollData(i)
                        End If
                        gbytEnrollData(i * 5 + 1) = gTemplngEnrollData(i) \ 256 \ 256 \ 256
                        gbytEnrollData(i * 5 + 2) = gTemplngEnrollData(i) \ 256 \ 256 Mod 256
                        gbytEnrollData(i * 5 + 3) = gTemplngEnrollData(i) \ 256 Mod 256
                        gbytEnrollData(i * 5 + 4) = gTemplngEnrollData(i) Mod 256
                    Next i
                    Dim backupbytEnrollData(34584) As Byte
                    For i = 0 To 34584
                        backupbytEnrollData(i) = Me.gbytEnrollData(i)
                    Next


                    Dim query As String


                    query = "select * from fptable where Enrollnumber='" & sdwEnrollNumber.ToString("000000000000") & "' " & _
                            "and DeviceType ='Bio-2'  and FingerNumber=50"

                    Dim ds As New DataSet
                    If servername = "Access" Then
                        Dim Da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(query, con1)
                        Da.Fill(ds)
                    Else

                        Dim Da As SqlDataAdapter = New SqlDataAdapter(query, con)
                        Da.Fill(ds)
                    End If

                    If ds.Tables(0).Rows.Count = 0 Then
                        query = "insert into fptable([EnrollNumber],[EMachineNumber],[UserName], [DeviceType],[Cardnumber],[Password],[Privilege],[FingerNumber],[Template_Face]) values ('" _
                                & sdwEnrollNumber.ToString("000000000000") & "'," & sdwMachineNumber & ",'" _
                                 & TempID & "', '" & "Bio-2" & "','','', 0, 50,@Template_Face)"
                    Else
                        query = "Update fptable set    Template_Face=@Template_Face where EnrollNumber='" & sdwEnrollNumber.ToString("000000000000") & "'  and [DeviceType]='" & "Bio-2" & "' and FingerNumber=50 "
                    End If

                    If servername = "Access" Then
                        If con1.State = ConnectionState.Open Then

                        Else
                            con1.Open()
                        End If

                        cmd1 = New OleDb.OleDbCommand(query, con1)
                        cmd1.Parameters.Add("@Template_Face", OleDb.OleDbType.VarBinary, backupbytEnrollData.Length).Value = backupbytEnrollData
                        Dim m1 As Integer = cmd1.ExecuteNonQuery()
                        If con1.State <> ConnectionState.Closed Then
                            con1.Close()
                        End If

                    Else
                        If con.State = ConnectionState.Open Then

                        Else
                            con.Open()
                        End If

                        cmd = New SqlCommand(query, con)
                        cmd.CommandTimeout = 1800
                        cmd.Parameters.AddWithValue("@Template_Face", backupbytEnrollData)
                        cmd.CommandType = CommandType.Text
                        Dim m As Integer = cmd.ExecuteNonQuery()
                        If con.State <> ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If

                Else


                    For i = 0 To 353
                        gbytEnrollData(i * 5) = 1
                        If gTemplngEnrollData(i) = &H80000000L Then
                            gbytEnrollData(i * 5) = 0
                            gTemplngEnrollData(i) = 0
                        ElseIf gTemplngEnrollData(i) < 0 Then
                            gbytEnrollData(i * 5) = 0
                            gTemplngEnrollData(i) = -gTemplngEnrollData(i)
                        End If
                        gbytEnrollData(i * 5 + 1) = gTemplngEnrollData(i) \ 256 \ 256 \ 256
                        gbytEnrollData(i * 5 + 2) = gTemplngEnrollData(i) \ 256 \ 256 Mod 256
                        gbytEnrollData(i * 5 + 3) = gTemplngEnrollData(i) \ 256 Mod 256
                        gbytEnrollData(i * 5 + 4) = gTemplngEnrollData(i) Mod 256
                    Next i
                    Dim backupbytEnrollData(1769) As Byte
                    For i = 0 To 1769
                        backupbytEnrollData(i) = Me.gbytEnrollData(i)
                    Next


                    Dim query As String


                    query = "select * from fptable where [Enrollnumber]='" & sdwEnrollNumber.ToString("000000000000") & "' and [DeviceType] ='Bio-2' and " & _
                            " [FingerNumber]=" & idwFingerIndex & "   "

                    Dim ds As New DataSet

                    If servername = "Access" Then
                        Dim Da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(query, con1)
                        Da.Fill(ds)
                    Else
                        Dim Da As SqlDataAdapter = New SqlDataAdapter(query, con)
                        Da.Fill(ds)
                    End If

                    If ds.Tables(0).Rows.Count = 0 Then
                        query = "insert into fptable([EnrollNumber],[EMachineNumber],[UserName], [DeviceType],[Cardnumber],[Password],[Privilege],[FingerNumber],[Template_TW]) values ('" _
                                & sdwEnrollNumber.ToString("000000000000") & "'," & sdwMachineNumber & ",'" & TempID & "', '" & "Bio-2" & "','','', 0, " & idwFingerIndex & ",@Template_TW)"
                    Else
                        query = "Update fptable set  [EMachineNumber]='" & mMachineNumber & "', " & _
                        "[UserName]='" & TempID & "' ,  [Template_TW]=@Template_TW where [EnrollNumber]='" & sdwEnrollNumber.ToString("000000000000") & _
                        "' and  [FingerNumber] =" & idwFingerIndex & " and [DeviceType] ='" & "Bio-2" & "' "
                    End If

                    If servername = "Access" Then

                        If con1.State = ConnectionState.Open Then

                        Else
                            con1.Open()
                        End If

                        cmd1 = New OleDb.OleDbCommand(query, con1)
                        cmd1.Parameters.Add("@Template_TW", OleDb.OleDbType.VarBinary, backupbytEnrollData.Length).Value = backupbytEnrollData
                        Dim m As Integer = cmd1.ExecuteNonQuery()
                        If con1.State <> ConnectionState.Closed Then
                            con1.Close()
                        End If

                    Else
                        If con.State = ConnectionState.Open Then

                        Else
                            con.Open()
                        End If

                        cmd = New SqlCommand(query, con)
                        cmd.CommandTimeout = 1800
                        cmd.Parameters.AddWithValue("@Template_TW", backupbytEnrollData)
                        cmd.CommandType = CommandType.Text
                        Dim m As Integer = cmd.ExecuteNonQuery()
                        If con.State <> ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If


                End If


                Application.DoEvents()

            End While


            upload_download = Me.Text
            Me.Cursor = Cursors.Default

            If flag1 = False Then

            Else

            End If

            Application.DoEvents()
            SBXPCDLL.EnableDevice(lngTMachineNumber, 1)
        Catch ex As System.Exception
            Application.DoEvents()
            SBXPCDLL.EnableDevice(lngTMachineNumber, 1)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        Finally
            pinnedArray.Free()
        End Try

    End Sub


    Private Sub AddToCardList(ByVal struCardInfo As CHCNetSDK.NET_DVR_CARD_CFG_V50, ByVal strCardNo As String)
        Dim listIndex As Integer = 0
        If -1 = listIndex Then
            listIndex = 0
        End If
        m_struCardInfo(listIndex) = struCardInfo
    End Sub


    Private Sub SaveTrueFaceData(ByVal EnrollID As String, ByVal EnrollName As String, ByVal serialNo As String, ByVal Pass As String, ByVal Auth As Integer)


        Dim clsCommon As Common = New Common

        Dim OleDbcn As System.Data.OleDb.OleDbConnection
        Dim sqlcn As System.Data.SqlClient.SqlConnection


        If servername = "Access" Then
            OleDbcn = New System.Data.OleDb.OleDbConnection(ConnectionString)
        Else
            sqlcn = New System.Data.SqlClient.SqlConnection(ConnectionString)
        End If


        Dim fingerNumber As Integer = 0
        fingerNumber += 1
        Dim CardString As String = ""
        Dim CurrEnrollNumber As String = EnrollID


        Dim CurrAuth As Integer = Auth

        XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & CurrEnrollNumber
        Application.DoEvents()
        LogPost("Download User " + CurrEnrollNumber + " from " + serialNo.Trim(vbNullChar))
        If CheckFace.Checked = True Then
            GetFaceInfo(EnrollID, serialNo, EnrollName)
        End If

        If CheckFP.Checked = True Then
            GetFingerInfo(EnrollID, serialNo, EnrollName)
        End If

        Dim EmployeeList As New List(Of String)
        Dim FingertemplateList As New List(Of CUserInfoSearchCfg)


        Dim mCardNumber As String = GetAllCardInfo(EnrollID, serialNo, EnrollName)
        Dim InfoCard As String() = mCardNumber.Split(","c)
        Try
            If Pass.Trim(vbNullChar) <> "" Then
                Dim Data As String = "select * from fptable where  EnrollNumber ='" & Replace(CurrEnrollNumber.ToString, "'", "''") & "' and DeviceType='TrueFace' and [FingerNumber]='15' and [Emachinenumber] = @Emachinenumber "
                Dim Da As SqlDataAdapter
                Dim Da1 As OleDb.OleDbDataAdapter
                Dim Ds As DataSet = New DataSet
                If servername = "Access" Then
                    Da1 = New OleDb.OleDbDataAdapter(Data, OleDbcn)
                    Da1.SelectCommand.Parameters.AddWithValue("@Emachinenumber", serialNo.Trim(vbNullChar))
                    Da1.Fill(Ds)
                Else
                    Da = New SqlDataAdapter(Data, sqlcn)
                    Da.SelectCommand.Parameters.AddWithValue("@Emachinenumber", serialNo.Trim(vbNullChar))
                    Da.Fill(Ds)
                End If


                Dim sqlstr As String = ""
                Dim useMachineParam As Boolean = False

                If Ds.Tables(0).Rows.Count = 0 Then

                    sqlstr = "insert into fptable ([Emachinenumber], [EnrollNumber], [UserName], [Password], [Privilege], [DeviceType],[FingerNumber]) values ('" & Replace(serialNo.Trim(vbNullChar), "'", "''") & "','" & Replace(CurrEnrollNumber, "'", "''") & "', '" & Replace(EnrollName.Trim(vbNullChar), "'", "''") & "','" & Replace(Pass.Trim(vbNullChar), "'", "''") & "',  " & CurrAuth & ",'" & "TrueFace" & "',15)"
                Else
                    sqlstr = "update fptable set [Password]='" & Replace(Pass.Trim(vbNullChar), "'", "''") & "' , [UserName]='" & Replace(EnrollName.Trim(vbNullChar), "'", "''") & "' where [EnrollNumber]='" & Replace(CurrEnrollNumber, "'", "''") & "' and [Emachinenumber] = @Emachinenumber  and [FingerNumber]='15' and DeviceType='TrueFace'"
                    useMachineParam = True
                End If

                If servername = "Access" Then
                    If OleDbcn.State = ConnectionState.Open Then
                    Else
                        OleDbcn.Open()
                    End If
                    Try

                        Dim Cmd2 As OleDb.OleDbCommand = New OleDb.OleDbCommand(sqlstr, OleDbcn)
                        If useMachineParam Then
                            Cmd2.Parameters.AddWithValue("@Emachinenumber", serialNo.Trim(vbNullChar))
                        End If
                        Cmd2.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try

                    If OleDbcn.State <> ConnectionState.Closed Then
                        OleDbcn.Close()
                    End If
                Else
                    If sqlcn.State = ConnectionState.Open Then
                    Else
                        sqlcn.Open()
                    End If
                    Dim Cmd1 As SqlCommand = New SqlCommand(sqlstr, sqlcn)
                    If useMachineParam Then
                        Cmd1.Parameters.AddWithValue("@Emachinenumber", serialNo.Trim(vbNullChar))
                    End If
                    Cmd1.ExecuteNonQuery()
                    If sqlcn.State <> ConnectionState.Closed Then
                        sqlcn.Close()
                    End If
                End If
            End If

        Catch ex As Exception
            If sqlcn IsNot Nothing AndAlso sqlcn.State <> ConnectionState.Closed Then
                sqlcn.Close()
            End If
        End Try

        Try
            If mCardNumber.Trim(vbNullChar) <> "" Then
                Dim Data As String = "select * from fptable where  EnrollNumber ='" & Replace(CurrEnrollNumber.ToString, "'", "''") & "' and DeviceType='TrueFace' and FingerNumber=11 and [Emachinenumber] = @Emachinenumber"
                Dim Da As SqlDataAdapter
                Dim Da1 As OleDb.OleDbDataAdapter
                Dim Ds As DataSet = New DataSet
                If servername = "Access" Then
                    Da1 = New OleDb.OleDbDataAdapter(Data, OleDbcn)
                    Da1.SelectCommand.Parameters.AddWithValue("@Emachinenumber", serialNo.Trim(vbNullChar))
                    Da1.Fill(Ds)
                Else
                    Da = New SqlDataAdapter(Data, sqlcn)
                    Da.SelectCommand.Parameters.AddWithValue("@Emachinenumber", serialNo.Trim(vbNullChar))
                    Da.Fill(Ds)
                End If


                Dim sqlstr As String = ""
                Dim useMachineParam As Boolean = False


                If Ds.Tables(0).Rows.Count = 0 Then

                    sqlstr = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Cardnumber, FingerNumber, Privilege, DeviceType) values ('" & Replace(serialNo.Trim(vbNullChar), "'", "''") & "','" & Replace(CurrEnrollNumber, "'", "''") & "', '" & Replace(EnrollName.Trim(vbNullChar), "'", "''") & "','" & Replace(mCardNumber.Trim(vbNullChar), "'", "''") & "', 11, " & CurrAuth & ",'" & "TrueFace" & "')"
                Else
                    sqlstr = "update fptable set [Cardnumber]='" & Replace(mCardNumber.Trim(vbNullChar), "'", "''") & "' , [UserName]='" & Replace(EnrollName.Trim(vbNullChar), "'", "''") & "', [Privilege]=" & CurrAuth & " where [EnrollNumber]='" & Replace(CurrEnrollNumber, "'", "''") & "' and [Emachinenumber] = @Emachinenumber and DeviceType='TrueFace' and [FingerNumber]=11 "
                    useMachineParam = True
                End If

                If servername = "Access" Then
                    If OleDbcn.State = ConnectionState.Open Then
                    Else
                        OleDbcn.Open()
                    End If
                    Try

                        Dim Cmd2 As OleDb.OleDbCommand = New OleDb.OleDbCommand(sqlstr, OleDbcn)
                        If useMachineParam Then
                            Cmd2.Parameters.AddWithValue("@Emachinenumber", serialNo.Trim(vbNullChar))
                        End If
                        Cmd2.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try

                    If OleDbcn.State <> ConnectionState.Closed Then
                        OleDbcn.Close()
                    End If

                Else
                    If sqlcn.State = ConnectionState.Open Then
                    Else
                        sqlcn.Open()
                    End If
                    Dim Cmd1 As SqlCommand = New SqlCommand(sqlstr, sqlcn)
                    If useMachineParam Then
                        Cmd1.Parameters.AddWithValue("@Emachinenumber", serialNo.Trim(vbNullChar))
                    End If
                    Cmd1.ExecuteNonQuery()
                    If sqlcn.State <> ConnectionState.Closed Then
                        sqlcn.Close()
                    End If
                End If
            End If

        Catch ex As Exception
            If sqlcn IsNot Nothing AndAlso sqlcn.State <> ConnectionState.Closed Then
                sqlcn.Close()
            End If
        End Try

        Dim disitnctEmployee As Object = EmployeeList.Distinct.ToArray
        CreateEmployee(disitnctEmployee, "Device")

        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
    End Sub

    Private Function GetAllCardInfo(ByVal EnrollID As String, ByVal DeviceID As String, ByVal EmpName As String) As String
        Dim cardList As String = ""

        Try


            Dim struCfg As New NET_IN_CARDINFO_START_FIND
            struCfg.dwSize = CType(Marshal.SizeOf(GetType(NET_IN_CARDINFO_START_FIND)), UInt32)
            struCfg.szUserID = EnrollID

            Dim struCardInfo As New NET_OUT_CARDINFO_START_FIND
            struCardInfo.dwSize = CType(Marshal.SizeOf(GetType(NET_OUT_CARDINFO_START_FIND)), UInt32)
            struCardInfo.nTotalCount = 0
            struCardInfo.nCapNum = 10
            Dim ptrCardInfo As IntPtr = NETClient.StartFindCardInfo(m_LoginID, struCfg, struCardInfo, m_WaitTime)
            If System.IntPtr.Zero <> ptrCardInfo Then
                Dim lNum As Integer = 0
                Dim bGetCardFlag As Boolean = True

                While bGetCardFlag = True
                    Dim retCardNum As Integer = 0
                    ' 获取卡信息
                    Dim struJsonCfg As New NET_IN_CARDINFO_DO_FIND
                    struJsonCfg.dwSize = CType(Marshal.SizeOf(GetType(NET_IN_CARDINFO_DO_FIND)), UInt32)
                    struJsonCfg.nStartNo = lNum
                    struJsonCfg.nCount = 10

                    Dim struJsonData As New NET_OUT_CARDINFO_DO_FIND
                    struJsonData.dwSize = CType(Marshal.SizeOf(GetType(NET_OUT_CARDINFO_DO_FIND)), UInt32)
                    struJsonData.nMaxNum = 10
                    struJsonData.pstuInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_CARD_INFO)) * struJsonData.nMaxNum)

                    Dim szCardinfo As NET_ACCESS_CARD_INFO() = New NET_ACCESS_CARD_INFO(struJsonData.nMaxNum - 1) {}
                    For i As Integer = 0 To struJsonData.nMaxNum - 1
                        Dim ptrCardinfoItem As IntPtr = IntPtr.Add(struJsonData.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_CARD_INFO)) * i)
                        Marshal.StructureToPtr(szCardinfo(i), ptrCardinfoItem, True)
                    Next

                    Dim bRet As Boolean = NETClient.DoFindCardInfo(ptrCardInfo, struJsonCfg, struJsonData, m_WaitTime)
                    If bRet = True Then

                        If struJsonData.nRetNum > 0 Then
                            retCardNum = struJsonData.nRetNum
                            For index As Integer = 0 To retCardNum - 1

                                Dim ptrCardinfoItem As IntPtr = IntPtr.Add(struJsonData.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_CARD_INFO)) * index)
                                Dim cardInfo As NET_ACCESS_CARD_INFO = CType(Marshal.PtrToStructure(ptrCardinfoItem, GetType(NET_ACCESS_CARD_INFO)), NET_ACCESS_CARD_INFO)
                                cardInfoList.Add(cardInfo)
                                If cardList.Trim <> "" Then
                                    cardList = cardList.Trim + "," + cardInfo.szCardNo.Trim
                                Else
                                    cardList = cardInfo.szCardNo.Trim
                                End If
                            Next

                        End If

                        Marshal.FreeHGlobal(struJsonData.pstuInfo)
                        If retCardNum < 10 Then
                            Exit While
                        End If

                        lNum += retCardNum
                    Else
                        Marshal.FreeHGlobal(struJsonData.pstuInfo)
                        Exit While

                    End If
                End While
                NETClient.StopFindCardInfo(ptrCardInfo)
            Else
            End If


        Catch ex As Exception

        End Try
        Return cardList
    End Function


End Class
