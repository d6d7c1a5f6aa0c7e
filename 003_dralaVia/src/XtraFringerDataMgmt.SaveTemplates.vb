Imports System.Data.OleDb
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.SqlClient
Imports Oracle.ManagedDataAccess.Client
Imports Oracle.ManagedDataAccess.Types
Imports System.Data
Imports tcpServer

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub saveEnrollDataToDB_Atf686n(ByVal vEnrollNumber As String, ByVal anEnrollNumber As Integer, ByVal anBackupNumber As Integer, ByVal anPrivilege As Integer, ByVal astrEnrollName As String, ByVal mbytCurEnrollData() As Byte, ByVal mMachine_ID As String)
        '   ATF686n

        Dim lnStartPalmEnrollDataPos, lnStartPalmEnrollDataPos_us As Integer,
            lnStartFullPasswordDataPos, lnStartFullPasswordDataPos_us As Integer,
            lnStartFullFaceDataPos_us As Integer, lnEndFaceDataPos_us As Integer,
            lnStartBioEcoFaceDataPos_us As Integer, lnEndBioEcoFaceDataPos_us As Integer
        lnStartPalmEnrollDataPos = 2120
        lnStartPalmEnrollDataPos_us = 0
        lnStartFullPasswordDataPos = 4120
        lnStartFullPasswordDataPos_us = 8
        lnStartFullFaceDataPos_us = 20080
        lnEndFaceDataPos_us = 40080
        lnStartBioEcoFaceDataPos_us = 40080
        lnEndBioEcoFaceDataPos_us = 1280080

        Dim strSql As String
        Dim lastID As Long

        Dim bytEnrollData() As Byte

        Dim lbytTw_Total As Byte()
        strSql = "select * from fptable where Enrollnumber=@p0 and FingerNumber=" & anBackupNumber & " and DeviceType ='ATF686n' and EMachineNumber=@p1"
        Dim dsCount As New DataSet
        Dim oAdp As SqlDataAdapter
        Dim oAdp1 As OleDbDataAdapter

        If servername = "Access" Then
            oAdp1 = New OleDbDataAdapter(strSql, con1)
            addSqlArgs(oAdp1.SelectCommand, vEnrollNumber, mMachine_ID)
            oAdp1.Fill(dsCount)
        Else
            oAdp = New SqlDataAdapter(strSql, con)
            addSqlArgs(oAdp.SelectCommand, vEnrollNumber, mMachine_ID)
            oAdp.Fill(dsCount)
        End If

        If dsCount.Tables(0).Rows.Count > 0 Then
            ' check existence
            strSql = "DELETE FROM FPTABLE WHERE Enrollnumber=@p0 and FingerNumber=" & anBackupNumber & " and DeviceType ='ATF686n' and EMachineNumber=@p1"
            If servername = "Access" Then
                If con1.State <> ConnectionState.Open Then
                    con1.Open()
                End If
                cmd1 = New OleDbCommand(strSql, con1)
                addSqlArgs(cmd1, vEnrollNumber, mMachine_ID)
                cmd1.ExecuteNonQuery()
                If con1.State Then
                    con1.Close()
                End If
            Else
                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If
                cmd = New SqlCommand(strSql, con)
                addSqlArgs(cmd, vEnrollNumber, mMachine_ID)
                cmd.ExecuteNonQuery()
                If con.State Then
                    con.Close()
                End If
            End If
        End If

        Dim lbytFpData() As Byte
        ReDim lbytFpData(0)
        If anBackupNumber = BACKUP_VEIN_0 OrElse anBackupNumber = 21 Then
            ' password
            ReDim bytEnrollData(PWD_DATA_SIZE - 1)
            Array.Copy(mbytCurEnrollData, bytEnrollData, PWD_DATA_SIZE) ' for password
        ElseIf anBackupNumber < BACKUP_VEIN_0 AndAlso anBackupNumber >= 0 Then
            ' fingerprint
            ReDim bytEnrollData(FP_DATA_SIZE - 1)
            Array.Copy(mbytCurEnrollData, bytEnrollData, FP_DATA_SIZE) ' for fingerprint
            Call convFpDataToSaveInDbForCompatibility_ATF686n(bytEnrollData, lbytFpData)
        ElseIf anBackupNumber = 22 Then
            ' face 
            ReDim bytEnrollData(lnStartFullFaceDataPos_us - 1)
            Array.Copy(mbytCurEnrollData, bytEnrollData, lnStartFullFaceDataPos_us) ' for face
        ElseIf anBackupNumber >= 23 AndAlso anBackupNumber <= 26 Then
            ' Full Password
            ReDim bytEnrollData(lnEndFaceDataPos_us - 1)
            Array.Copy(mbytCurEnrollData, bytEnrollData, lnEndFaceDataPos_us)
        ElseIf anBackupNumber >= 50 Then
            ' BioEco Face 
            ReDim bytEnrollData(lnEndBioEcoFaceDataPos_us - 1)
            Array.Copy(mbytCurEnrollData, bytEnrollData, lnEndBioEcoFaceDataPos_us) ' for face
        End If

        strSql = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template_Tw, FingerNumber, Privilege, DeviceType) " &
              "values (@p0, @p1, @p2" &
              ", @Template_Tw, '" & anBackupNumber & "', '" & anPrivilege & "','ATF686n')"

        If servername = "Access" Then
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            cmd1 = New OleDbCommand(strSql, con1)
            addSqlArgs(cmd1, mMachine_ID, vEnrollNumber, astrEnrollName)
            Using mstream As New MemoryStream
                If anBackupNumber < BACKUP_VEIN_0 Then
                    cmd1.Parameters.Add("@Template_Tw", OleDbType.VarBinary).Value = lbytFpData
                Else
                    cmd1.Parameters.Add("@Template_Tw", OleDbType.VarBinary).Value = bytEnrollData
                End If

                cmd1.ExecuteNonQuery()
            End Using
            If con1.State Then
                con1.Close()
            End If
        Else
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            cmd = New SqlCommand(strSql, con)
            addSqlArgs(cmd, mMachine_ID, vEnrollNumber, astrEnrollName)
            Using mstream As New MemoryStream
                If anBackupNumber < BACKUP_VEIN_0 Then
                    cmd.Parameters.Add("@Template_Tw", SqlDbType.VarBinary).Value = lbytFpData
                Else
                    cmd.Parameters.Add("@Template_Tw", SqlDbType.VarBinary).Value = bytEnrollData
                End If

                cmd.ExecuteNonQuery()
            End Using
            If con.State Then
                con.Close()
            End If
        End If
        Application.DoEvents()

    End Sub
    Private Sub saveTemplate(ByVal iMachineNumber As Integer, ByVal sdwEnrollNumber As String, ByVal sName As String, ByVal sPassword As String, ByVal iPrivilege As Integer, ByVal bEnabled As Boolean, ByVal axCZKEM1 As zkemkeeper.CZKEM, ByVal lvItem As ListViewItem, ByVal lvDownload As ListView, ByVal Emachinenumber As Integer) 'TFT FP download
        Dim sSql As String = ""
        Dim j As Integer
        Dim sTmpData As String = ""
        Dim idwFingerIndex As Integer
        Dim Length As Integer = 0
        Dim Flag As Integer
        Dim oAdp As SqlDataAdapter
        Dim oAdp1 As OleDbDataAdapter
        Dim ds As New DataSet
        Dim str As String = ""
        Dim mmm As Integer = 50
        Dim sname_face As String = ""
        Dim mm As String = 0
        Dim mm2 As Integer = 50
        Dim temp1 As Integer = 0 'added on 26-12-2011
        Dim cardnumber As String = ""
        axCZKEM1.GetStrCardNumber(cardnumber)

        If IsNumeric(sdwEnrollNumber) Then
            Dim id As Double = Convert.ToDouble(sdwEnrollNumber)
            sdwEnrollNumber = id.ToString("000000000000")
        End If

        If Val(cardnumber) <> 0 Then
            sSql = "select CardNumber from fptable where Enrollnumber='" & Replace(sdwEnrollNumber, "'", "''") & "' and FingerNumber=" & 11 & " and DeviceType ='ZK(TFT)' and EMachineNumber=" & Emachinenumber & ""
            ds = New DataSet
            If servername = "Access" Then
                oAdp1 = New OleDbDataAdapter(sSql, con1)
                oAdp1.Fill(ds)
            Else
                oAdp = New SqlDataAdapter(sSql, con)
                oAdp.Fill(ds)
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                sSql = "update FPTABLE set CardNumber='" & Replace(cardnumber, "'", "''") & "', UserName='" & Replace(sName, "'", "''") & "', Privilege=" & iPrivilege & " where Enrollnumber= '" & Replace(sdwEnrollNumber, "'", "''") & "' and FingerNumber=" & 11 & " and DeviceType ='ZK(TFT)' and EMachineNumber=" & Emachinenumber & ""
            Else
                sSql = "insert into fptable (Emachinenumber, EnrollNumber, UserName, CardNumber, FingerNumber, Privilege, DeviceType) " & _
                            "values (" & Emachinenumber & ", " & _
                                    "'" & Replace(sdwEnrollNumber, "'", "''") & "', " & _
                                    "'" & Replace(sName, "'", "''") & "','" & Replace(cardnumber, "'", "''") & "', " & _
                                         11 & ", " & _
                                    "'" & iPrivilege.ToString & "'" & ",'ZK(TFT)')"

            End If

            If servername = "Access" Then
                cmd1 = New OleDbCommand(sSql, con1)
                cmd1.ExecuteNonQuery()
            Else
                cmd = New SqlCommand(sSql, con)
                cmd.ExecuteNonQuery()
            End If

        End If

        If sPassword <> "" Then

            sSql = "select Password from fptable where Enrollnumber='" & Replace(sdwEnrollNumber, "'", "''") & "' and FingerNumber=" & 10 & " and DeviceType ='ZK(TFT)' and EMachineNumber=" & Emachinenumber & ""
            ds = New DataSet
            If servername = "Access" Then
                oAdp1 = New OleDbDataAdapter(sSql, con1)
                oAdp1.Fill(ds)
            Else
                oAdp = New SqlDataAdapter(sSql, con)
                oAdp.Fill(ds)
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                sSql = "update FPTABLE set Password='" & Replace(sPassword, "'", "''") & "', UserName='" & Replace(sName, "'", "''") & "', Privilege=" & iPrivilege & " where Enrollnumber= '" & Replace(sdwEnrollNumber, "'", "''") & "' and FingerNumber=" & 10 & " and DeviceType ='ZK(TFT)' and EMachineNumber=" & Emachinenumber & ""
            Else
                sSql = "insert into fptable ([Emachinenumber], [EnrollNumber], [UserName], [Password], [FingerNumber], [Privilege],[DeviceType] ) " & _
                            "values (" & Emachinenumber & ", " & _
                                    "'" & Replace(sdwEnrollNumber, "'", "''") & "', " & _
                                    "'" & Replace(sName, "'", "''") & "'," & _
                                    "'" & Replace(sPassword, "'", "''") & "', " & _
                                         10 & ", " & _
                                         iPrivilege & ",'ZK(TFT)')"
            End If

            If servername = "Access" Then
                cmd1 = New OleDbCommand(sSql, con1)
                cmd1.ExecuteNonQuery()
            Else
                cmd = New SqlCommand(sSql, con)
                cmd.ExecuteNonQuery()
            End If

        End If

        temp1 = 0 'added on 27-12-2011
        str = "" 'added on 27-12-2011 (referred from TFT,TA)
        mmm = 50 'added on 27-12-2011
        sname_face = ""
        mm = 0
        If IsNumeric(sdwEnrollNumber) Then
            Dim id As Double = Convert.ToDouble(sdwEnrollNumber)
            sdwEnrollNumber = id
        End If

        For idwFingerIndex = 0 To 10
            If axCZKEM1.GetUserTmpExStr(iMachineNumber, sdwEnrollNumber, idwFingerIndex, Flag, sTmpData, Length) Then
                If sTmpData.ToString.Trim = "" Then Continue For
                If IsNumeric(sdwEnrollNumber) Then
                    Dim id As Double = Convert.ToDouble(sdwEnrollNumber)
                    sdwEnrollNumber = id.ToString("000000000000")
                End If

                If bEnabled = True Then
                    str = "true"
                Else
                    str = "false"
                End If

                lvItem.SubItems.Add(Flag.ToString)
                Dim ds12 As New DataSet

                sSql = "select Enrollnumber from fptable where Enrollnumber='" & Replace(sdwEnrollNumber, "'", "''") & "' and FingerNumber=" & idwFingerIndex.ToString & " and DeviceType ='ZK(TFT)' and EMachineNumber=" & Emachinenumber & ""

                ds12 = New DataSet
                If servername = "Access" Then
                    sSql = "select Enrollnumber from fptable where Enrollnumber='" & Replace(sdwEnrollNumber, "'", "''") & "' and FingerNumber=" & idwFingerIndex & " and DeviceType ='ZK(TFT)' and EMachineNumber=" & Emachinenumber & ""
                    oAdp1 = New OleDbDataAdapter(sSql, con1)
                    oAdp1.Fill(ds12)
                Else
                    oAdp = New SqlDataAdapter(sSql, con)
                    oAdp.Fill(ds12)
                End If

                If ds12.Tables(0).Rows.Count > 0 Then
                    sSql = "update FPTABLE set Template='" & Replace(sTmpData, "'", "''") & "', UserName='" & Replace(sName, "'", "''") & "', Privilege=" & iPrivilege & " WHERE Enrollnumber='" & Replace(sdwEnrollNumber, "'", "''") & "' and FingerNumber=" & idwFingerIndex & " and DeviceType ='ZK(TFT)' and EMachineNumber=" & Emachinenumber & ""
                Else
                    sSql = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template, FingerNumber, Privilege, DeviceType) " & _
                                 "values (" & Emachinenumber & ", " & _
                                         "'" & Replace(sdwEnrollNumber, "'", "''") & "', " & _
                                         "'" & Replace(sName, "'", "''") & "','" & Replace(sTmpData, "'", "''") & "', " & _
                                              idwFingerIndex & ", " & _
                                         "" & iPrivilege & ",'ZK(TFT)')"

                End If

                If servername = "Access" Then
                    cmd1 = New OleDbCommand(sSql, con1)
                    cmd1.ExecuteNonQuery()
                Else
                    cmd = New SqlCommand(sSql, con)
                    cmd.ExecuteNonQuery()
                End If


            End If
            Try
                sdwEnrollNumber = Convert.ToDouble(sdwEnrollNumber)
            Catch ex As Exception
                sdwEnrollNumber = sdwEnrollNumber
            End Try

        Next

        'code for saving face template added on 27-12-2011(referred from TFT,TA)
        str = ""
        mmm = 50
        idwFingerIndex = mmm
        sname_face = ""
        mm = 0
        If IsNumeric(sdwEnrollNumber) Then
            Dim id As Double = Convert.ToDouble(sdwEnrollNumber)
            sdwEnrollNumber = id
        End If

        If axCZKEM1.GetUserFaceStr(iMachineNumber, sdwEnrollNumber, mmm, sname_face, mm) Then
            If IsNumeric(sdwEnrollNumber) Then
                Dim id As Double = Convert.ToDouble(sdwEnrollNumber)
                sdwEnrollNumber = id.ToString("000000000000")
            End If
            If bEnabled = True Then
                str = "true"
            Else
                str = "false"
            End If
            sSql = "select Enrollnumber from fptable where Enrollnumber='" & Replace(sdwEnrollNumber, "'", "''") & "' and FingerNumber=" & idwFingerIndex & " and DeviceType ='ZK(TFT)' and EMachineNumber=" & Emachinenumber & ""
            ds = New DataSet
            If servername = "Access" Then
                oAdp1 = New OleDbDataAdapter(sSql, con1)
                oAdp1.Fill(ds)
            Else
                oAdp = New SqlDataAdapter(sSql, con)
                oAdp.Fill(ds)
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                sSql = "Update FPTABLE set Template = '" & Replace(sname_face, "'", "''") & "', UserName='" & Replace(sName, "'", "''") & "', Privilege=" & iPrivilege & " where Enrollnumber = '" & Replace(sdwEnrollNumber, "'", "''") & "' and FingerNumber=" & idwFingerIndex.ToString & " and DeviceType ='ZK(TFT)' and EMachineNumber=" & Emachinenumber & ""
            Else
                sSql = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template, FingerNumber, Privilege, DeviceType) " & _
                          "values (" & Emachinenumber & ", " & _
                                  "'" & Replace(sdwEnrollNumber, "'", "''") & "', " & _
                                  "'" & Replace(sName, "'", "''") & "','" & Replace(sname_face, "'", "''") & "', " & _
                                       idwFingerIndex & ", " & _
                                  "" & iPrivilege & ",'ZK(TFT)')"

            End If

            If servername = "Access" Then
                cmd1 = New OleDbCommand(sSql, con1)
                cmd1.ExecuteNonQuery()
            Else
                cmd = New SqlCommand(sSql, con)
                cmd.ExecuteNonQuery()
            End If

        End If 'End added on 27-12-2011
    End Sub

    Private Sub SaveBio1EcoFPData(ByVal uie As HSeriesSampleCSharp.SyUserInfoExt, ByVal Emachinenumber As String, ByVal mMK8001Device As Boolean)

        Dim strSql As String
        Dim sqlArgs() As Object
        Dim Bio1EcoUserId As String
        Dim b1ecoTemplate As HSeriesSampleCSharp.SyFingerTemplate
        Dim b1ecoTemplateex As HSeriesSampleCSharp.SyFingerTemplateEx
        Dim retStr As New StringBuilder
        Dim dsCheck As New DataSet
        Dim oAdp As SqlDataAdapter
        Dim oAdp1 As OleDbDataAdapter
        Dim iFpCount As Integer
        Dim code As Integer

        Bio1EcoUserId = uie.sUserInfo.wUserID
        If IsNumeric(Bio1EcoUserId) Then
            Dim id As Double = Convert.ToDouble(Bio1EcoUserId)
            Bio1EcoUserId = id.ToString("000000000000")
        End If
        XtraMasterTest.LabelControlStatus.Text = "Downloading Template " & Bio1EcoUserId
        Application.DoEvents()

        If uie.dwCardID.ToString <> "" And uie.dwCardID <> 0 Then
            ' save cardNo
            strSql = "select EMachineNumber from fptable where EMachineNumber = @p0 and EnrollNumber =@p1 " & _
                " and Cardnumber <> '' and DeviceType='Bio1Eco'"

            If servername = "Access" Then
                oAdp1 = New OleDbDataAdapter(strSql, con1)
                addSqlArgs(oAdp1.SelectCommand, Emachinenumber, Bio1EcoUserId)
                oAdp1.Fill(dsCheck)
            Else
                oAdp = New SqlDataAdapter(strSql, con)
                addSqlArgs(oAdp.SelectCommand, Emachinenumber, Bio1EcoUserId)
                oAdp.Fill(dsCheck)
            End If

            If dsCheck.Tables(0).Rows.Count > 0 Then
                strSql = "update fptable set Cardnumber =@p0, UserName=@p1 " & _
                 " where EMachineNumber = @p2 and EnrollNumber =@p3 and FingerNumber = 11 and DeviceType='Bio1Eco'"
                sqlArgs = New Object() {uie.dwCardID.ToString, uie.sUserInfo.name, Emachinenumber, Bio1EcoUserId}
            Else
                strSql = "insert into fptable (Emachinenumber, EnrollNumber, UserName, CardNumber, FingerNumber, Privilege, " & _
                                " DeviceType) values (@p0,@p1, " & _
                                                "@p2,@p3, '11', '" & uie.sUserInfo.sUserType & "','Bio1Eco')"
                sqlArgs = New Object() {Emachinenumber, Bio1EcoUserId, uie.sUserInfo.name, uie.dwCardID.ToString}
            End If

            If servername = "Access" Then
                cmd1 = New OleDbCommand(strSql, con1)
                addSqlArgs(cmd1, sqlArgs)
                cmd1.ExecuteNonQuery()
            Else
                cmd = New SqlCommand(strSql, con)
                addSqlArgs(cmd, sqlArgs)
                cmd.ExecuteNonQuery()
            End If
        End If

        If uie.dwPws <> 0 And uie.dwPws.ToString <> "" Then
            ' save password
            strSql = "select EMachineNumber from fptable where EMachineNumber = @p0 and EnrollNumber =@p1 " & _
                " and Password <> '' and DeviceType='Bio1Eco'"

            dsCheck = New DataSet
            If servername = "Access" Then
                oAdp1 = New OleDbDataAdapter(strSql, con1)
                addSqlArgs(oAdp1.SelectCommand, Emachinenumber, Bio1EcoUserId)
                oAdp1.Fill(dsCheck)
            Else
                oAdp = New SqlDataAdapter(strSql, con)
                addSqlArgs(oAdp.SelectCommand, Emachinenumber, Bio1EcoUserId)
                oAdp.Fill(dsCheck)
            End If

            If dsCheck.Tables(0).Rows.Count > 0 Then
                strSql = "update fptable set  UserName=@p0,[Password]=@p1 " & _
                 " where EMachineNumber = @p2 and EnrollNumber =@p3 and FingerNumber = 10 and DeviceType='Bio1Eco'"
                sqlArgs = New Object() {uie.sUserInfo.name, uie.dwPws.ToString, Emachinenumber, Bio1EcoUserId}
            Else
                strSql = "insert into fptable (Emachinenumber, EnrollNumber, UserName, FingerNumber, Privilege, [Password]," & _
                                " DeviceType) values (@p0,@p1, " & _
                                                "@p2, 10, " & uie.sUserInfo.sUserType & ",@p3,'Bio1Eco')"
                sqlArgs = New Object() {Emachinenumber, Bio1EcoUserId, uie.sUserInfo.name, uie.dwPws.ToString}
            End If

            If servername = "Access" Then
                cmd1 = New OleDbCommand(strSql, con1)
                addSqlArgs(cmd1, sqlArgs)
                cmd1.ExecuteNonQuery()
            Else
                cmd = New SqlCommand(strSql, con)
                addSqlArgs(cmd, sqlArgs)
                cmd.ExecuteNonQuery()
            End If
        End If
        ' save to database

        ' Set the fingerprint template data for Bio1
        b1ecoTemplate = New HSeriesSampleCSharp.SyFingerTemplate
        ' Set the fingerprint template data for Bio1Pro & Element & BSU
        b1ecoTemplateex = New HSeriesSampleCSharp.SyFingerTemplateEx


        If mMK8001Device = True Then
            iFpCount = 768
        Else
            iFpCount = 512
        End If

        For i As Integer = 0 To 4
            If uie.sUserInfo.MbIndex(i) > 0 Then
                retStr = New StringBuilder
                If iFpCount = 768 Then
                    code = HSeriesSampleCSharp.SyFunctions.CmdGetUserFingerPrintEx(b1ecoTemplateex, uie.sUserInfo.wUserID, i + 1)
                    For j As Integer = 0 To b1ecoTemplateex.data.Length - 1
                        retStr.Append(Convert.ToString(b1ecoTemplateex.data(j), 16).PadLeft(2, "0"))
                    Next
                Else
                    code = HSeriesSampleCSharp.SyFunctions.CmdGetUserFingerPrint(b1ecoTemplate, uie.sUserInfo.wUserID, i + 1)
                    For j As Integer = 0 To b1ecoTemplate.data.Length - 1
                        retStr.Append(Convert.ToString(b1ecoTemplate.data(j), 16).PadLeft(2, "0"))
                    Next
                End If

                If retStr.ToString.Trim <> "" Then
                    strSql = "select EMachineNumber from fptable where EMachineNumber = @p0 and EnrollNumber =@p1 " & _
                          " and FingerNumber = " & i & " and DeviceType='Bio1Eco'"
                    dsCheck = New DataSet
                    If servername = "Access" Then
                        oAdp1 = New OleDbDataAdapter(strSql, con1)
                        addSqlArgs(oAdp1.SelectCommand, Emachinenumber, Bio1EcoUserId)
                        oAdp1.Fill(dsCheck)
                    Else
                        oAdp = New SqlDataAdapter(strSql, con)
                        addSqlArgs(oAdp.SelectCommand, Emachinenumber, Bio1EcoUserId)
                        oAdp.Fill(dsCheck)
                    End If

                    If dsCheck.Tables(0).Rows.Count > 0 Then
                        strSql = "update fptable set Template=@p0 " & _
                               " where EMachineNumber = @p1 and EnrollNumber =@p2 " & _
                                 " and FingerNumber = " & i & " and DeviceType='Bio1Eco'"
                        sqlArgs = New Object() {retStr.ToString, Emachinenumber, Bio1EcoUserId}
                    Else
                        strSql = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template, FingerNumber, Privilege, " & _
                              " DeviceType) values (@p0,@p1, " & _
                                              "@p2,@p3, " & _
                                                      i & ", " & uie.sUserInfo.sUserType & ",'Bio1Eco')"
                        sqlArgs = New Object() {Emachinenumber, Bio1EcoUserId, uie.sUserInfo.name, retStr.ToString}
                    End If

                    If servername = "Access" Then
                        cmd1 = New OleDbCommand(strSql, con1)
                        addSqlArgs(cmd1, sqlArgs)
                        cmd1.ExecuteNonQuery()
                    Else
                        cmd = New SqlCommand(strSql, con)
                        addSqlArgs(cmd, sqlArgs)
                        cmd.ExecuteNonQuery()
                    End If
                End If
            End If
        Next i
    End Sub

    Private Shared Sub addSqlArgs(ByVal c As OleDbCommand, ByVal ParamArray values() As Object)
        For i As Integer = 0 To values.Length - 1
            c.Parameters.AddWithValue("@p" & i, If(values(i), CObj(String.Empty)))
        Next
    End Sub

    Private Shared Sub addSqlArgs(ByVal c As SqlCommand, ByVal ParamArray values() As Object)
        For i As Integer = 0 To values.Length - 1
            c.Parameters.AddWithValue("@p" & i, If(values(i), CObj(String.Empty)))
        Next
    End Sub
    'added for storing vein template in db

End Class
