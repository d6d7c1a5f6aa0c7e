' Copies one person's enrolment data from a connected biometric device into the fptable table in
' either an Access or a SQL Server database, selected by Common.servername. After connecting, it
' walks every backup slot for the enrolment number and reads the slot's data through the string-ID
' or numeric-ID device calls, whichever the device supports. For each slot it reads, it shapes the
' bytes to suit the slot type, deletes any earlier 'Bio' row for that number and slot, and inserts
' a new row. Face slots also save the enrolment photo as a JPEG file. Progress is shown on
' XtraMasterTest's labels, and the caller's paycodelist collects the padding-free enrolment
' number.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Text
Imports System.IO
Imports DevExpress.XtraEditors

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

#Region "cmd GetAllEnrollData_BIO-ONE"
    ''' <summary>
    ''' Reads backup slots 0 to BACKUP_FACE for one enrolment number from the device opened as
    ''' vResult. Each slot the device returns replaces that person's row in fptable. Once a slot has
    ''' been read, the enrolment number is added to paycodelist once per slot, whether or not the
    ''' slot was stored.
    ''' </summary>
    Private Sub cmdGetAllEnrollData_BIO_ONE(ByVal mMachine_ID As Long, ByVal mEnrollNumber As String, ByRef paycodelist As List(Of String), ByVal vResult As Long)
        Dim nRetCode As Long
        Dim i As Integer
        Dim mdwSize As Long, mdwEnrollNumber As Long, mdwVerifyMode As Long, mdwFingerIndex As Long
        Dim mbytTemp() As Byte
        Dim mstrUserName As String
        Dim mdwFace As Long
        Dim mstrPassword As String
        Dim strCmd As String
        Dim strHWNumber As String
        Dim dbStr As String
        Dim strEmpCode, strEmpName As String
        Dim empname As String = ""
        Dim enrollnumber As Long = Convert.ToInt64(mEnrollNumber)
        Dim enrollnumberstr As String
        Dim enrollnumbers As String
        Dim ds As DataSet = New DataSet
        Dim enrollnumber1 As String
        Dim enrollnumberstr1 As String
        Dim ds1 As DataSet = New DataSet
        Dim ds2 As DataSet = New DataSet
        Dim sSN As String
        Dim dwMachineNumber As Long
        Dim mbytTemp1() As Byte, mbytTemp2() As Byte, mbytPhotoImage1() As Byte
        Dim mdbPhotoLen As Long, mdbEnrollPhotoLen As Long
        Dim mstrFileName As String, mstrStreamImage As String
        Dim mdwRetCode As Long, mdwEnrollPhotoRetCode As Long
        Dim mstrRegulatoryCode, mstrPhotoType As String
        Dim sdwPhotoWidth, sdwPhotoHeight, mdwPhotoLen As Long
        Dim iup(), iupnew() As Byte
        Dim dwMachineNumber1 As Long
        ' FK_EnableDevice is called with 0 here and with 1 before disconnecting on the read
        ' failure below. A negative result is treated as a connection failure, so nothing is read
        ' or stored.
        dwMachineNumber1 = FK_EnableDevice(vResult, 0)
        If dwMachineNumber1 < 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Unable to connect Device Id " + CStr(mMachine_ID) + "</size>", "<size=9>Information</size>")
        Else
            ' A result below 1 counts as failure. The device is then re-enabled and disconnected
            ' before returning, so it is not left in the state set above.
            dwMachineNumber1 = FK_ReadAllUserID(vResult)
            If dwMachineNumber1 < 1 Then
                XtraMessageBox.Show(ulf, "<size=10>Unable to Read users from Device</size>", "<size=9>Information</size>")
                dwMachineNumber1 = FK_EnableDevice(vResult, 1)
                FK_DisConnect(vResult)
                Exit Sub
            End If

            Dim dwValue As Integer
            Dim tmpTotal, tmpCount As Integer
            tmpTotal = 0
            tmpCount = 0
            ' Status index 2 provides the total shown in the "of N" progress text. If the call
            ' fails, tmpTotal stays 0 and only the label is affected.
            dwMachineNumber1 = FK_GetDeviceStatus(vResult, 2, dwValue)
            If dwMachineNumber1 = RUN_SUCCESS Then
                tmpTotal = dwValue
            End If

            Me.Cursor = Cursors.WaitCursor


            Dim mgetmultifinger As Boolean = False

            Dim usesnum As Boolean
            ' A return of 1 routes every later read and photo request through the _StringID
            ' variants, which take the trimmed text ID instead of a Long.
            If FK_GetIsSupportStringID(vResult) = 1 Then
                usesnum = True
            Else
                usesnum = False
            End If

            For i = 0 To BACKUP_FACE

                ' Pauses an attached debugger when the loop reaches slot 12; with no debugger
                ' attached it does nothing.
                If i = 12 AndAlso System.Diagnostics.Debugger.IsAttached Then
                    System.Diagnostics.Debugger.Break()
                End If
                
                Try
                    If usesnum Then
                        ' The slot's bytes go into mbytEnrollData and the verify mode into
                        ' mdwVerifyMode; the storage code below reads from these.
                        nRetCode = FK_GetEnrollData_StringID(vResult, mEnrollNumber.Trim, i, mdwVerifyMode, mbytEnrollData, mlngPasswordData)
                        ' Assigning the trimmed text back to the Long converts it. A non-numeric
                        ' string ID raises an exception, which the Catch reports before the loop
                        ' moves to the next slot.
                        enrollnumber = CStr(mEnrollNumber.Trim)
                    Else
                        nRetCode = FK_GetEnrollData(vResult, CLng(enrollnumber), i, mdwVerifyMode, mbytEnrollData, mlngPasswordData)
                    End If

                    ' A failed read skips storage, but once an earlier slot was read the enrolment
                    ' number is still appended to paycodelist after the Try.
                    If nRetCode <> RUN_SUCCESS Then
                        GoTo Skip
                    Else
                        strCmd = ""
                        If i = FingerMenuEnum.CARDNUMBER Then
                            Dim a As String()
                            ' For the card slot, the bytes are decoded as UTF-8, cut at the first
                            ' NUL, and stripped of their first 8 characters. For example, a first
                            ' segment "ABCDEFGH12345" gives "12345". A segment shorter than 8
                            ' characters throws inside the Try.
                            a = System.Text.Encoding.UTF8.GetString(mbytEnrollData).Split(Chr(0))
                            strCmd = a(0)
                            strCmd = strCmd.Substring(8, strCmd.Length - 8).Trim
                        End If
                        XtraMasterTest.LabelControlStatus.Text = "Downloading Template " + CStr(enrollnumber) + " From Device No. " + CStr(mMachine_ID)
                        XtraMasterTest.LabelControlCount.Text = "Downloading " + CStr(tmpCount + 1) + " of " + CStr(tmpTotal)

                        ' Lets the form repaint the two labels while the loop keeps the UI thread
                        ' busy.
                        Application.DoEvents()

                        ds = New DataSet
                        Dim selectcmd As String
                        ' Enrolment numbers are matched as 12-digit zero-padded text, so 42
                        ' becomes "000000000042", both here and in fptable.
                        selectcmd = "select empname from tblemployee where presentcardno='" + CLng(enrollnumber).ToString("000000000000") + "'"
                        If Common.servername = "Access" Then
                            Dim da1 As OleDbDataAdapter = New OleDbDataAdapter(selectcmd, Common.con1)
                            da1.Fill(ds)
                        Else
                            Dim da As New SqlDataAdapter(selectcmd, Common.con)
                            da.Fill(ds)
                        End If

                        selectcmd = "select * from fptable where Enrollnumber='" + CLng(enrollnumber).ToString("000000000000") + "' and FingerNumber=" + CStr(i) + " and DeviceType ='Bio' "
                        ds2 = New DataSet
                        If Common.servername = "Access" Then
                            ' The Access branch rebuilds the same query text, so both providers
                            ' filter on the same enrolment number, slot and DeviceType.
                            selectcmd = "select * from fptable where Enrollnumber='" + CLng(enrollnumber).ToString("000000000000") + "' and FingerNumber=" + CStr(i) + " and DeviceType ='Bio' "
                            Dim da1 As OleDbDataAdapter = New OleDbDataAdapter(selectcmd, Common.con1)
                            da1.Fill(ds2)
                        Else
                            Dim da As New SqlDataAdapter(selectcmd, Common.con)
                            da.Fill(ds2)
                        End If

                        ' Only rows with DeviceType 'Bio' for this number and slot are removed, so
                        ' rows of other device types survive the replace.
                        If ds2.Tables(0).Rows.Count > 0 Then
                            selectcmd = "DELETE FROM FPTABLE WHERE Enrollnumber='" + CLng(enrollnumber).ToString("000000000000") + "' and FingerNumber=" + CStr(i) + " and DeviceType ='Bio' "
                            If Common.servername = "Access" Then
                                selectcmd = "DELETE FROM FPTABLE WHERE Enrollnumber='" + CLng(enrollnumber).ToString("000000000000") + "' and FingerNumber=" + CStr(i) + " and DeviceType ='Bio' "
                                If Common.con1.State <> ConnectionState.Open Then
                                    Common.con1.Open()
                                End If
                                cmd1 = New OleDbCommand(selectcmd, Common.con1)
                                cmd1.ExecuteNonQuery()
                                ' State is tested as a number; any state other than Closed (0)
                                ' counts as true, so the connection is closed after every delete.
                                If Common.con1.State Then Common.con1.Close()
                            Else
                                If Common.con.State <> ConnectionState.Open Then
                                    Common.con.Open()
                                End If
                                cmd = New SqlCommand(selectcmd, Common.con)
                                cmd.ExecuteNonQuery()
                                If Common.con.State Then Common.con.Close()

                            End If

                        End If

                        ds2 = New DataSet


                        ds1 = New DataSet
                        selectcmd = "select * from fptable"
                        ' dbStr is reused to carry the machine ID, which becomes the first,
                        ' unquoted value of the insert built below.
                        dbStr = CStr(mMachine_ID)

                        enrollnumberstr = CLng(enrollnumber).ToString("000000000000")

                        ' When no employee has this card number, UserName is stored as an empty
                        ' string.
                        If ds.Tables(0).Rows.Count > 0 Then
                            strEmpName = ds.Tables(0).Rows(0)("empname").ToString.Trim
                        Else
                            strEmpName = ""
                        End If
                        ' Password slot: the first PWD_DATA_SIZE bytes are decoded as ASCII and
                        ' NULs are removed before trimming. A password such as "1234" padded with
                        ' NULs measures 4 and is stored; anything longer than 24 characters skips
                        ' the insert.
                        If i = FingerMenuEnum.PASSWORD Then
                            mbytTemp = New Byte(PWD_DATA_SIZE - 1) {}
                            ReDim iup(PWD_DATA_SIZE - 1)
                            System.Array.Copy(mbytEnrollData, mbytTemp, PWD_DATA_SIZE)
                            System.Array.Copy(mbytTemp, iup, PWD_DATA_SIZE)
                            Dim s As String
                            s = System.Text.Encoding.ASCII.GetString(iup)
                            Dim pass As Integer

                            pass = s.Replace(Chr(0), "").Trim.Length
                            If pass > 24 Then
                                GoTo Skip
                            End If
                        ElseIf i = FingerMenuEnum.PASSWORD Or i = FingerMenuEnum.CARDNUMBER Then
                            mbytTemp = New Byte(PWD_DATA_SIZE - 1) {}
                            ReDim iup(PWD_DATA_SIZE - 1)
                            System.Array.Copy(mbytEnrollData, mbytTemp, PWD_DATA_SIZE)
                            System.Array.Copy(mbytTemp, iup, PWD_DATA_SIZE)
                            Dim s As String
                            s = System.Text.Encoding.ASCII.GetString(iup)
                            Dim pass As Integer
                            pass = s.Replace(Chr(0), "").Trim.Length
                            If pass > 17 Then
                                GoTo Skip
                            End If
                        ElseIf i >= FingerMenuEnum.USERFINGER_1 And i <= FingerMenuEnum.USERFINGER_10 Then
                            mbytTemp = New Byte(FP_DATA_SIZE - 1) {}
                            ReDim mbytTemp2(FP_DATA_SIZE - 1)
                            ReDim iup(FP_DATA_SIZE - 1)
                            System.Array.Copy(mbytEnrollData, mbytTemp, FP_DATA_SIZE)
                            'Conversion is done only to backup data,while enrolling it is not getting converted
                            ConvFpDataToSaveInDbForCompatibility(mbytTemp, mbytTemp2)
                            iup = mbytTemp2
                        ElseIf i = FingerMenuEnum.FACE Then
                            ' Face slots copy a fixed 20080 bytes into the template. The photo
                            ' request that follows is in its own Try, so a photo failure still
                            ' lets the face template be stored.
                            mbytTemp = New Byte(20080 - 1) {}
                            ReDim iup(20080 - 1)
                            System.Array.Copy(mbytEnrollData, mbytTemp, 20080)
                            System.Array.Copy(mbytTemp, iup, 20080)

                            Try
                                ReDim mbytPhotoImage(4)
                                mdbEnrollPhotoLen = 0

                                If usesnum Then
                                    ' The first request uses a 5-byte buffer to learn the photo
                                    ' length. The buffer is then resized to that length and
                                    ' requested again, and the file is written only if both calls
                                    ' succeed.
                                    mdwEnrollPhotoRetCode = FK_GetEnrollPhoto_StringID(vResult, CStr(enrollnumber), mbytPhotoImage, mdbEnrollPhotoLen)
                                Else
                                    mdwEnrollPhotoRetCode = FK_GetEnrollPhoto(vResult, CLng(enrollnumber), mbytPhotoImage, mdbEnrollPhotoLen)
                                End If

                                If mdwEnrollPhotoRetCode = RUN_SUCCESS Then
                                    ReDim mbytPhotoImage(mdbEnrollPhotoLen - 1)
                                    If usesnum Then
                                        mdwEnrollPhotoRetCode = FK_GetEnrollPhoto_StringID(vResult, CStr(enrollnumber), mbytPhotoImage, mdbEnrollPhotoLen)
                                    Else
                                        mdwEnrollPhotoRetCode = FK_GetEnrollPhoto(vResult, CLng(enrollnumber), mbytPhotoImage, mdbEnrollPhotoLen)
                                    End If
                                    If mdwEnrollPhotoRetCode = RUN_SUCCESS Then

                                        ' The photo is saved as <enrolment number>.jpg in UserFace
                                        ' under the current directory. If the folder is missing,
                                        ' the write throws and the inner Catch ignores it.
                                        mstrFileName = Directory.GetCurrentDirectory + "\UserFace\" + CStr(enrollnumber) + ".jpg"
                                        File.WriteAllBytes(mstrFileName, mbytPhotoImage)

                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        ElseIf i = FingerMenuEnum.VEIN_BACKUP_NUM Then
                            mbytTemp = New Byte(VEIN_DATA_SIZE - 1) {}
                            ReDim iup(VEIN_DATA_SIZE - 1)
                            System.Array.Copy(mbytEnrollData, mbytTemp, VEIN_DATA_SIZE)
                            System.Array.Copy(mbytTemp, iup, VEIN_DATA_SIZE)
                        End If

                        strEmpCode = CStr(i)
                        ' Privilege receives the verify mode returned by the read. Verifymode
                        ' receives mdwFace, which nothing here assigns, so it is always "0".
                        enrollnumber1 = CStr(mdwVerifyMode)
                        enrollnumberstr1 = CStr(mdwFace)

                        ' The photo is fetched for slot 0 only. The same two-call sizing pattern
                        ' is used as for the face slot above.
                        If i = 0 Then
                            ReDim mbytPhotoImage(4)
                            mdbEnrollPhotoLen = 0

                            If usesnum Then
                                mdwEnrollPhotoRetCode = FK_GetEnrollPhoto_StringID(vResult, mEnrollNumber.Trim, mbytPhotoImage, mdbEnrollPhotoLen)
                            Else
                                mdwEnrollPhotoRetCode = FK_GetEnrollPhoto(vResult, CLng(enrollnumber), mbytPhotoImage, mdbEnrollPhotoLen)
                            End If
                            If mdwEnrollPhotoRetCode = RUN_SUCCESS Then
                                ReDim mbytPhotoImage(mdbEnrollPhotoLen - 1)
                                If usesnum Then
                                    mdwEnrollPhotoRetCode = FK_GetEnrollPhoto_StringID(vResult, mEnrollNumber.Trim, mbytPhotoImage, mdbEnrollPhotoLen)
                                Else
                                    mdwEnrollPhotoRetCode = FK_GetEnrollPhoto(vResult, CLng(enrollnumber), mbytPhotoImage, mdbEnrollPhotoLen)
                                End If
                                ' The length is taken from the resized array rather than the
                                ' device's reported value. A 3000-byte photo gives UBound 2999, so
                                ' the length is 3000.
                                mdbEnrollPhotoLen = UBound(mbytPhotoImage) + 1
                                If mdbEnrollPhotoLen > 1 Then
                                    ' Template_Face receives only the photo's first byte written
                                    ' as a decimal number. Because enrollnumbers is declared
                                    ' outside the loop, later slots reuse the value set at slot 0.
                                    ' If slot 0 was not read, the value stays Nothing and
                                    ' concatenates as empty text.
                                    enrollnumbers = CStr(mbytPhotoImage(0))
                                End If

                            End If
                        End If


                        ds1 = Nothing
                        ' UserName, Template_Tw and Cardnumber are bound as parameters; every
                        ' other value is concatenated into the SQL text. Cardnumber is empty
                        ' except on the card slot.
                        dbStr = "insert into fptable (Emachinenumber, EnrollNumber, UserName, Template_Tw, FingerNumber, Privilege, Verifymode, Template_Face, DeviceType,Cardnumber) values (" + dbStr + ",'" + enrollnumberstr + "', @UserName, @Template_Tw, '" + strEmpCode + "', '" + enrollnumber1 + "', '" + enrollnumberstr1 + "', '" + enrollnumbers + "','" + "Bio" + "', @Cardnumber)"

                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                            cmd1 = New OleDbCommand(dbStr, Common.con1)
                            Using stream As MemoryStream = New MemoryStream
                                ' OleDb binds parameters by position, not by name. The Add order
                                ' must therefore match the placeholder order in dbStr: name,
                                ' template, card.
                                cmd1.Parameters.AddWithValue("@UserName", strEmpName)
                                cmd1.Parameters.Add("@Template_Tw", OleDbType.VarBinary).Value = iup
                                cmd1.Parameters.AddWithValue("@Cardnumber", strCmd)
                                cmd1.ExecuteNonQuery()
                            End Using

                            If Common.con1.State Then Common.con1.Close()
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If
                            cmd = New SqlCommand(dbStr, Common.con)
                            Using stream As MemoryStream = New MemoryStream
                                cmd.Parameters.AddWithValue("@UserName", strEmpName)
                                ' The template is sent as VarBinary. For finger slots this is the
                                ' converted buffer, and for the other slots it is the fixed-size
                                ' copy made above.
                                cmd.Parameters.Add("@Template_Tw", SqlDbType.VarBinary).Value = iup
                                cmd.Parameters.AddWithValue("@Cardnumber", strCmd)
                                cmd.ExecuteNonQuery()
                            End Using

                            If Common.con.State Then Common.con.Close()
                        End If
                    End If
Skip:

                Catch ex As Exception
                    ' Any failure in the slot, including a database error, is shown to the user
                    ' and the loop continues with the next slot.
                    MsgBox(ex.Message)
                End Try
                If IsNumeric(enrollnumberstr) Then
                    ' Converting through Double drops the zero padding, so "000000000042" goes
                    ' into the list as "42". enrollnumberstr is set only after a successful read
                    ' and is kept across later slots.
                    enrollnumberstr = CStr(Convert.ToDouble(enrollnumberstr))
                End If
                ' Each entry ends with ";", and the same number appears once per slot from the
                ' first slot read on; slots before it add nothing.
                If enrollnumberstr <> "" Then
                    paycodelist.Add(enrollnumberstr + ";")
                End If
                ' The counter advances for every slot, read or not, so the progress label counts
                ' slots against the device status total.
                tmpCount = tmpCount + 1
            Next i
            ' The cursor is restored only after the loop completes on this path; the early exit
            ' above returns before the wait cursor is set.
            Me.Cursor = Cursors.Default
        End If
    End Sub
#End Region
End Class
