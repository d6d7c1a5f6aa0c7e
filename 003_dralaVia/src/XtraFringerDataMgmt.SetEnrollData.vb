' Copies stored enrollment records from the fptable table to attendance devices, and deletes
' chosen records from that table. The delete handler checks for a grid selection and the admin
' password. It then removes one fptable row per selected grid row and reloads the grid. The three
' upload routines each read one fptable row by enroll number and finger number, and copy its
' template into the form-level mbytEnrollData buffer. They then disable the device, write the data
' and the user name, and enable the device again. The routines differ by device API: the FK_
' functions, an mdlFunction_VF instance, or the AxFP_CLOCK1 control. Throughout, servername
' "Access" selects the OleDb connection con1; any other value selects the SqlClient connection
' con.
Option Strict Off
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Drawing.Image
Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Three checks must pass before anything is deleted: at least one grid row is selected, a
    ''' password is typed, and that password matches AdminPASSWORD.
    ''' </summary>
    Private Sub btnDeleteFrmDB_Click(sender As Object, e As EventArgs) Handles btnDeleteFrmDB.Click
        If GridView2.GetSelectedRows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select User from Fring print table</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If TextPassword.Text.Trim() = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please Enter Admin Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If
        ' Both sides are lowercased, so "Admin1" matches "ADMIN1". The text is not trimmed here,
        ' so " Admin1" with a leading space fails even though it passed the blank check above.
        If TextPassword.Text.ToLower() <> AdminPASSWORD.ToLower() Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Admin Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If
        If DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            ' Every top-level control is disabled while the loop runs. DoEvents inside the loop
            ' pumps messages, so this stops a second click or a change of grid selection in the
            ' middle of a delete.
            For Each ctrlControlCollection As Control In Me.Controls
                ctrlControlCollection.Enabled = False
            Next
            If servername = "Access" Then
                If con1.State <> ConnectionState.Open Then con1.Open()
            Else
                If con.State <> ConnectionState.Open Then con.Open()
            End If
            Dim sSql As String = ""
            Dim sEnrollNumber As String
            Dim sFingerNumber As String
            Dim sMachineNumber As String
            Dim iSelectedIndex As Integer()
            ' GetSelectedRows returns row handles, not data-source indexes, so all cell reads
            ' below go through the handle.
            iSelectedIndex = GridView2.GetSelectedRows()
            Dim arrAtt() As Object
            ReDim arrAtt(iSelectedIndex.Length - 1)
            Dim iIndex As Integer
            For iIndex = 0 To iSelectedIndex.Length - 1
                Dim iRowHandle As Integer = iSelectedIndex(iIndex)
                ' Group rows carry no EnrollNumber or FingerNumber cells, so they are skipped and
                ' produce no delete.
                If GridView2.IsGroupRow(iRowHandle) Then Continue For
                sEnrollNumber = GridView2.GetRowCellValue(iRowHandle, "EnrollNumber").ToString().Trim()
                sMachineNumber = GridView2.GetRowCellValue(iRowHandle, "EMachineNumber").ToString().Trim()
                XtraMasterTest.LabelControlStatus.Text = "Deleting Template " + sEnrollNumber
                ' Lets the status label repaint for each row before the database call blocks.
                Application.DoEvents()
                LogPost("Device User Upload from DB; Device ID: " & sMachineNumber)
                sFingerNumber = GridView2.GetRowCellValue(iRowHandle, "FingerNumber")
                ' All three columns must match, so each grid row removes only the template for
                ' that user, that finger and that device.
                sSql = "delete from fptable where EnrollNumber=@EnrollNumber and FingerNumber=@FingerNumber and EMachineNumber=@EMachineNumber"
                If servername = "Access" Then
                    ' OleDb binds parameters by position, not by name, so the AddWithValue calls
                    ' must stay in the same order as the placeholders in sSql.
                    cmd1 = New OleDbCommand(sSql, con1)
                    cmd1.Parameters.AddWithValue("@EnrollNumber", sEnrollNumber)
                    ' If(..., "") sends an empty string when the cell gave Nothing, so the
                    ' parameter always has a value.
                    cmd1.Parameters.AddWithValue("@FingerNumber", If(sFingerNumber, ""))
                    cmd1.Parameters.AddWithValue("@EMachineNumber", sMachineNumber)
                    cmd1.ExecuteNonQuery()
                Else
                    cmd = New SqlCommand(sSql, con)
                    cmd.Parameters.AddWithValue("@EnrollNumber", sEnrollNumber)
                    cmd.Parameters.AddWithValue("@FingerNumber", If(sFingerNumber, ""))
                    cmd.Parameters.AddWithValue("@EMachineNumber", sMachineNumber)
                    cmd.ExecuteNonQuery()
                End If
            Next iIndex
            ' The connection is closed only after every selected row has been processed, so one
            ' open connection serves the whole batch.
            If servername = "Access" Then
                If con1.State <> ConnectionState.Closed Then con1.Close()
            Else
                If con.State <> ConnectionState.Closed Then con.Close()
            End If
            For Each ctrlControlCollection As Control In Me.Controls
                ctrlControlCollection.Enabled = True
            Next
            Me.Cursor = Cursors.Default
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            ' Reloading the grid removes the deleted rows from view. Clearing the password means
            ' each later delete needs the password typed again.
            LoadFPGrid()
            TextPassword.Text = ""
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")
        End If
    End Sub


    ''' <summary>
    ''' Sends one "Bio" fptable row for user mUser_ID and finger FpNo to the device open on handle
    ''' mnCommHandleIndex through the FK_ functions. When isStringId is True, the _StringID variants
    ''' receive the textual ID; otherwise the Long ID is used.
    ''' </summary>
    Private Sub cmdSetAllEnrollData_bio_All(ByVal mMachine_ID As Long, ByVal mUser_ID As String, ByVal FpNo As Long, ByVal LstMachineIdDest As Long, ByVal isStringId As Boolean, ByVal mnCommHandleIndex As Long)

        Dim mvntEnrollNumber As Long
        Dim mEnrollNumber As String = ""
        Dim idwErrorCode As Long
        Dim mRemoteEnrollNumber As String
        Dim vnFingerNumber As Long
        Dim vnMachineNumber As Long
        Dim mMachinePrivilege As Long
        Dim mSuccess As Boolean
        Dim mData As Long
        Dim ds As New DataSet
        Dim bytTmp() As Byte
        Dim bytTmpPhoto() As Byte
        Dim nResult As Long
        Dim nVerifymode As Long

        mRemoteEnrollNumber = CStr(mMachine_ID)
        mSuccess = False
        ds = New DataSet
        Dim sdajobcard As SqlDataAdapter
        Dim sdajobcard1 As OleDbDataAdapter
        ' FpNo is joined into the SQL text as a number, while the enroll number goes in as a
        ' parameter. Only the first returned row is used.
        Dim sSql As String = "select * from fptable where enrollnumber=@EnrollNumber and FingerNumber=" & FpNo & " and DeviceType='Bio'  order by FingerNumber"
        If servername = "Access" Then
            sdajobcard1 = New OleDbDataAdapter(sSql, con1)
            sdajobcard1.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(mUser_ID, ""))
            sdajobcard1.Fill(ds)
        Else
            sdajobcard = New SqlDataAdapter(sSql, con)
            sdajobcard.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(mUser_ID, ""))
            sdajobcard.Fill(ds)
        End If
        ' When no row matches, the routine goes straight to the final FK_EnableDevice call without
        ' writing anything.
        If ds.Tables(0).Rows.Count > 0 Then
            vnMachineNumber = ds.Tables(0).Rows(0)("EMachineNumber").ToString.Trim()
            ' Option Strict Off converts the trimmed text to Long implicitly. On a string-ID
            ' device, a non-numeric ID such as "A12" is not converted, so mvntEnrollNumber stays 0
            ' and only mEnrollNumber is used.
            If Not isStringId Or IsNumeric(ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()) Then mvntEnrollNumber = ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()
            If IsNumeric(ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()) Then
                ' Passing through CDbl normalises numeric IDs before they are stored as text. For
                ' example, "00123" becomes "123".
                mEnrollNumber = CDbl(ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim())
            Else
                mEnrollNumber = ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()
            End If
            vnFingerNumber = ds.Tables(0).Rows(0)("FingerNumber").ToString.Trim()
            ' When the make-admin toggle is on, privilege 1 is sent instead of the stored
            ' privilege.
            If ToggleMakeAdmin.IsOn = True Then
                mMachinePrivilege = 1
            Else
                mMachinePrivilege = ds.Tables(0).Rows(0)("privilege").ToString.Trim()
            End If
            If ds.Tables(0).Rows(0)("verifymode").ToString.Trim() = "" Then
                nVerifymode = 0
            Else
                nVerifymode = ds.Tables(0).Rows(0)("verifymode").ToString.Trim()
            End If
            ' The finger number decides how Template_Tw fills mbytEnrollData. Numbers 10 and 11
            ' copy PWD_DATA_SIZE bytes. Numbers 0 to 9 are converted into an FP_DATA_SIZE buffer
            ' first. Numbers 12 and 13 copy 20080 bytes, and 20 copies VEIN_DATA_SIZE bytes. Any
            ' other number copies nothing, so the shared buffer keeps its earlier contents.
            ' Array.Copy throws when the stored blob is shorter than the copy length.
            If vnFingerNumber = 10 Or vnFingerNumber = 11 Then
                bytTmp = ds.Tables(0).Rows(0)("Template_Tw")
                Array.Copy(bytTmp, mbytEnrollData, PWD_DATA_SIZE)
            ElseIf vnFingerNumber >= 0 And vnFingerNumber <= 9 Then '' 1Finger template
                Dim bytFMTmpFromDB() As Byte
                bytFMTmpFromDB = ds.Tables(0).Rows(0)("Template_Tw")
                ReDim bytTmp(FP_DATA_SIZE - 1)
                ConvFpDataAfterReadFromDbForCompatibility(bytFMTmpFromDB, bytTmp)
                Array.Copy(bytTmp, mbytEnrollData, FP_DATA_SIZE)
            ElseIf vnFingerNumber = 12 Then
                bytTmp = ds.Tables(0).Rows(0)("Template_Tw")
                Array.Copy(bytTmp, mbytEnrollData, 20080)
                Try
                    ' The photo file sits in a UserFace folder beside the executable and is named
                    ' after the normalised ID, so "00123" looks for UserFace\123.jpg. If no such
                    ' file exists, the template bytes themselves are passed as the photo. The
                    ' empty Catch lets the enroll-data write go ahead even when the photo step
                    ' fails.
                    Dim fn As String = My.Application.Info.DirectoryPath & "\UserFace\" & mEnrollNumber & ".jpg"
                    If My.Computer.FileSystem.FileExists(fn) = True Then
                        Dim temppic1 As Byte()
                        ' Image.FromFile keeps the file locked until the image is disposed. The
                        ' Using block releases it once the bytes have been taken by
                        ' ImageConverter.
                        Using img As Image = Drawing.Image.FromFile(fn)
                            Dim xx As New ImageConverter
                            temppic1 = xx.ConvertTo(img, GetType(Byte()))
                        End Using
                        If isStringId Then
                            idwErrorCode = FK_SetEnrollPhoto_StringID(mnCommHandleIndex, mEnrollNumber, temppic1, temppic1.Length)
                        Else
                            idwErrorCode = FK_SetEnrollPhoto(mnCommHandleIndex, mEnrollNumber, temppic1, temppic1.Length)
                        End If

                    Else
                        If isStringId Then
                            idwErrorCode = FK_SetEnrollPhoto_StringID(mnCommHandleIndex, mEnrollNumber, bytTmp, bytTmp.Length)
                        Else
                            idwErrorCode = FK_SetEnrollPhoto(mnCommHandleIndex, mEnrollNumber, bytTmp, bytTmp.Length)
                        End If
                    End If
                Catch ex As Exception

                End Try
            ElseIf vnFingerNumber = 20 Then
                bytTmp = ds.Tables(0).Rows(0)("Template_Tw")
                Array.Copy(bytTmp, mbytEnrollData, VEIN_DATA_SIZE)
            ElseIf vnFingerNumber = 13 Then
                bytTmp = ds.Tables(0).Rows(0)("Template_Tw")
                Array.Copy(bytTmp, mbytEnrollData, 20080)
            End If

            ' The device is disabled before writing, and 1 means success. On any other code the
            ' routine returns at once and makes no further device calls.
            idwErrorCode = FK_EnableDevice(mnCommHandleIndex, 0)
            If idwErrorCode <> 1 Then
                Exit Sub
            End If
            ' nResult receives the support flag. Zero means this finger number cannot be stored,
            ' so the device is re-enabled and nothing is written.
            FK_IsSupportedEnrollData(mnCommHandleIndex, vnFingerNumber, nResult)
            If nResult = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Template Not supported</size>", "<size=9>Information</size>")

                idwErrorCode = FK_EnableDevice(mnCommHandleIndex, 1)
            Else
                If isStringId Then
                    idwErrorCode = FK_PutEnrollData_StringID(mnCommHandleIndex, mEnrollNumber, vnFingerNumber, mMachinePrivilege, mbytEnrollData, mlngPasswordData)

                Else
                    idwErrorCode = FK_PutEnrollData(mnCommHandleIndex, mvntEnrollNumber, vnFingerNumber, mMachinePrivilege, mbytEnrollData, mlngPasswordData)
                End If
                ' Codes other than 1 are turned into readable text by ReturnResultPrint for the
                ' message box.
                If idwErrorCode <> 1 Then
                    Dim sError As String
                    sError = ReturnResultPrint(idwErrorCode)
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & sError & "</size>", "<size=9>Error</size>")
                End If
                If idwErrorCode = 1 Then
                    ' SaveEnrollData runs only after a successful put. Its return value is
                    ' overwritten with 0, so the name is written whatever the save returns.
                    idwErrorCode = FK_SaveEnrollData(mnCommHandleIndex)
                    idwErrorCode = 0
                    Dim tmpName As String = ds.Tables(0).Rows(0)("Username")
                    If IsNumeric(mEnrollNumber) Then mEnrollNumber = mvntEnrollNumber
                    If FK_GetIsSupportStringID(mnCommHandleIndex) = 1 Then
                        idwErrorCode = FK_SetUserName_StringID(mnCommHandleIndex, mEnrollNumber, tmpName)
                    Else
                        idwErrorCode = FK_SetUserName(mnCommHandleIndex, mvntEnrollNumber, tmpName)
                    End If
                End If
            End If
        End If
        ' Runs on every path that reaches the end, including when no row was found, so the device
        ' is always left enabled.
        FK_EnableDevice(mnCommHandleIndex, 1)
    End Sub

    ''' <summary>
    ''' The same upload flow as the Bio routine, carried out through an mdlFunction_VF instance. It
    ''' uses only the Long enroll number and has no string-ID variants.
    ''' </summary>
    Private Sub cmdSetAllEnrollData_bio_All_VF(ByVal mMachine_ID As Long, ByVal mUser_ID As String, ByVal FpNo As Long, ByVal LstMachineIdDest As Long, ByVal isStringId As Boolean, ByVal mnCommHandleIndex As Long)

        Dim mvntEnrollNumber As Long
        Dim mEnrollNumber As String = ""
        Dim idwErrorCode As Long
        Dim mRemoteEnrollNumber As String
        Dim vnFingerNumber As Long
        Dim vnMachineNumber As Long
        Dim mMachinePrivilege As Long
        Dim mSuccess As Boolean
        Dim mData As Long
        Dim ds As New DataSet
        Dim bytTmp() As Byte
        Dim bytTmpPhoto() As Byte
        Dim nResult As Long
        Dim nVerifymode As Long

        mRemoteEnrollNumber = CStr(mMachine_ID)
        mSuccess = False
        ds = New DataSet
        Dim sdajobcard As SqlDataAdapter
        Dim sdajobcard1 As OleDbDataAdapter
        Dim sSql As String

        ' For FpNo 50 or 30 the DeviceType filter is dropped, so a row saved from any device type
        ' qualifies. Other finger numbers require a 'VF' row.
        If FpNo = 50 Or FpNo = 30 Then
            sSql = "select * from fptable where enrollnumber=@EnrollNumber and FingerNumber=" & FpNo & "  order by FingerNumber"
        Else
            sSql = "select * from fptable where enrollnumber=@EnrollNumber and FingerNumber=" & FpNo & " and DeviceType='VF'  order by FingerNumber"
        End If

        If servername = "Access" Then
            sdajobcard1 = New OleDbDataAdapter(sSql, con1)
            sdajobcard1.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(mUser_ID, ""))
            sdajobcard1.Fill(ds)
        Else
            sdajobcard = New SqlDataAdapter(sSql, con)
            sdajobcard.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(mUser_ID, ""))
            sdajobcard.Fill(ds)
        End If

        Dim fmVF As New mdlFunction_VF
        If ds.Tables(0).Rows.Count > 0 Then
            vnMachineNumber = ds.Tables(0).Rows(0)("EMachineNumber").ToString.Trim()
            ' The implicit conversion to Long means this path needs a numeric EnrollNumber.
            ' Non-numeric text makes the conversion throw.
            mvntEnrollNumber = ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()
            If IsNumeric(ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()) Then
                mEnrollNumber = CDbl(ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim())
            Else
                mEnrollNumber = ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()
            End If
            vnFingerNumber = ds.Tables(0).Rows(0)("FingerNumber").ToString.Trim()
            If ToggleMakeAdmin.IsOn = True Then
                mMachinePrivilege = 1
            Else
                mMachinePrivilege = ds.Tables(0).Rows(0)("privilege").ToString.Trim()
            End If
            If ds.Tables(0).Rows(0)("verifymode").ToString.Trim() = "" Then
                nVerifymode = 0
            Else
                nVerifymode = ds.Tables(0).Rows(0)("verifymode").ToString.Trim()
            End If

            If vnFingerNumber = 10 Or vnFingerNumber = 11 Then
                bytTmp = ds.Tables(0).Rows(0)("Template_Tw")
                Array.Copy(bytTmp, mbytEnrollData, PWD_DATA_SIZE)
            ElseIf vnFingerNumber >= 0 And vnFingerNumber <= 9 Then '' 1Finger template
                Dim bytFMTmpFromDB() As Byte
                bytFMTmpFromDB = ds.Tables(0).Rows(0)("Template_Tw")
                ReDim bytTmp(FP_DATA_SIZE - 1)
                ConvFpDataAfterReadFromDbForCompatibility(bytFMTmpFromDB, bytTmp)
                Array.Copy(bytTmp, mbytEnrollData, FP_DATA_SIZE)
            ElseIf vnFingerNumber = 30 Then
                Try
                    If ds.Tables(0).Rows(0)("DeviceType").ToString.Trim() = "VF" Then
                        bytTmp = ds.Tables(0).Rows(0)("Template_Tw")
                        Array.Copy(bytTmp, mbytEnrollData, 20080)
                    Else
                        bytTmp = ds.Tables(0).Rows(0)("Template_Face")
                        Array.Copy(bytTmp, mbytEnrollData, 20080)
                    End If
                Catch ex As Exception

                End Try
            ElseIf vnFingerNumber = 20 Then
                bytTmp = ds.Tables(0).Rows(0)("Template_Tw")
                Array.Copy(bytTmp, mbytEnrollData, VEIN_DATA_SIZE)
            Else
                ' Any other finger number, including 50 (which the query allows), leaves before
                ' the device is disabled. Only the final enable then runs.
                Exit Sub
            End If

            idwErrorCode = fmVF.FK_EnableDevice(mnCommHandleIndex, 0)
            If idwErrorCode <> 1 Then
                Exit Sub
            End If
            Try
                If ds.Tables(0).Rows(0)("Cardnumber").ToString.Trim() <> "" Then
                    ' CLng keeps card numbers beyond the Int32 range, such as 3000000000. It fails
                    ' for non-numeric text, and the Catch below then skips setting the card.
                    Dim cardNo As String = CLng(ds.Tables(0).Rows(0)("Cardnumber").ToString.Trim())
                    ' The card number is placed inside mbytEnrollData itself, so this must happen
                    ' before FK_PutEnrollData sends the buffer.
                    Dim ret = fmVF.FK_SetPasswordAndCardToEnrollDataBuf(mbytEnrollData, BACKUP_CARD, CLng(cardNo))
                End If
            Catch ex As Exception

            End Try
            ' There is no support check or error message on this path. A result other than 1
            ' simply skips saving and naming, and the device is still re-enabled below.
            idwErrorCode = fmVF.FK_PutEnrollData(mnCommHandleIndex, mvntEnrollNumber, vnFingerNumber, mMachinePrivilege, mbytEnrollData, mlngPasswordData)
            If idwErrorCode = 1 Then
                idwErrorCode = fmVF.FK_SaveEnrollData(mnCommHandleIndex)
                idwErrorCode = 0
                Dim tmpName As String = ds.Tables(0).Rows(0)("Username")
                mEnrollNumber = mvntEnrollNumber
                idwErrorCode = fmVF.FK_SetUserName(mnCommHandleIndex, mvntEnrollNumber, tmpName)
            End If
        End If
        fmVF.FK_EnableDevice(mnCommHandleIndex, 1)
    End Sub


    ''' <summary>
    ''' Sends one fptable row to the device numbered LstMachineIdDest through the AxFP_CLOCK1
    ''' control, with no DeviceType filter. The device is disabled before the database read and
    ''' enabled again at the end.
    ''' </summary>
    Private Sub cmdSetAllEnrollData_TF01_AllVer1(ByVal mMachine_ID As Long, ByVal mUser_ID As String, ByVal FpNo As Long, ByVal LstMachineIdDest As Long, ByVal Source As String)

        Dim mvntEnrollNumber As Long
        Dim mEnrollNumber As String = ""
        Dim idwErrorCode As Long
        Dim mRemoteEnrollNumber As String
        Dim vnFingerNumber As Long
        Dim vnMachineNumber As Long
        Dim mMachinePrivilege As Long
        Dim mPassWord As Long = 0
        Dim mSuccess As Boolean
        Dim mData As Long
        Dim ds As New DataSet
        ' A zero-filled Int32 array of 355 elements is what gets sent as data for finger numbers
        ' 10 to 19.
        Dim tmpData(354) As Int32
        Dim bytTmp(471) As Int32
        Dim bytTmpPhoto() As Byte
        mRemoteEnrollNumber = CStr(mMachine_ID)
        mSuccess = False
        ds = New DataSet
        Dim sdajobcard As SqlDataAdapter
        Dim sdajobcard1 As OleDbDataAdapter
        Dim nData As Object = 0
        AxFP_CLOCK1.EnableDevice(LstMachineIdDest, 0)
        Dim mSend As Boolean

        Dim sSql As String = "select * from fptable where enrollnumber=@EnrollNumber and FingerNumber=" & FpNo & "   order by FingerNumber"

        If servername = "Access" Then
            sdajobcard1 = New OleDbDataAdapter(sSql, con1)
            sdajobcard1.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(mUser_ID, ""))
            sdajobcard1.Fill(ds)
        Else
            sdajobcard = New SqlDataAdapter(sSql, con)
            sdajobcard.SelectCommand.Parameters.AddWithValue("@EnrollNumber", If(mUser_ID, ""))
            sdajobcard.Fill(ds)
        End If

        If ds.Tables(0).Rows.Count > 0 Then
            vnMachineNumber = ds.Tables(0).Rows(0)("EMachineNumber").ToString.Trim()
            If IsNumeric(ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()) Then mvntEnrollNumber = ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()
            If IsNumeric(ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()) Then
                mEnrollNumber = CDbl(ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim())
            Else
                mEnrollNumber = ds.Tables(0).Rows(0)("EnrollNumber").ToString.Trim()
            End If
            vnFingerNumber = ds.Tables(0).Rows(0)("FingerNumber").ToString.Trim()

            ' A card number takes precedence over Password. Both pass through CDbl and then Long,
            ' so "0012345" becomes 12345 and "12.7" rounds to 13.
            If ds.Tables(0).Rows(0)("cardnumber").ToString.Trim() <> "" Then
                mPassWord = CType(CDbl(ds.Tables(0).Rows(0)("cardnumber").ToString.Trim()), Long)
            ElseIf ds.Tables(0).Rows(0)("Password").ToString.Trim() <> "" Then
                mPassWord = CType(CDbl(ds.Tables(0).Rows(0)("Password").ToString.Trim()), Long)
            End If

            ' Template_Face bytes are wrapped in a VariantWrapper so the control receives them as
            ' a by-reference Variant. Finger numbers 10 to 19 send tmpData instead.
            If FpNo < 10 Then
                Dim mTemp(471) As Int32
                mTemp = ConvertToInt32Array(ds.Tables(0).Rows(0)("Template_Face"))
                nData = New Runtime.InteropServices.VariantWrapper(ds.Tables(0).Rows(0)("Template_Face"))
            ElseIf FpNo > 19 Then
                nData = New Runtime.InteropServices.VariantWrapper(ds.Tables(0).Rows(0)("Template_Face"))

            Else
                nData = New Runtime.InteropServices.VariantWrapper(tmpData)
            End If

            ' The photo bytes are copied into an unmanaged block that is passed as a pointer. The
            ' block holds 400800 bytes, which is the element count of bytTmpPhoto11, so a stored
            ' photo must fit within that size.
            If FpNo = 50 Then
                Dim bytTmpPhoto11(400799) As Int32
                Dim iPhoto11 As IntPtr = Runtime.InteropServices.Marshal.AllocHGlobal(bytTmpPhoto11.Length)

                If ds.Tables(0).Rows(0)("DeviceType").ToString.Trim() = "HKSeries" Or ds.Tables(0).Rows(0)("DeviceType").ToString.Trim() = "TrueFace" Then
                    Dim bytFacePhoto As Byte() = ds.Tables(0).Rows(0)("Template_Face")
                    Runtime.InteropServices.Marshal.Copy(bytFacePhoto, 0, iPhoto11, bytFacePhoto.Length)
                    mSend = AxFP_CLOCK1.SetEnrollPhotoCS(LstMachineIdDest, mEnrollNumber, bytFacePhoto.Length, iPhoto11)
                Else
                    bytTmpPhoto = ds.Tables(0).Rows(0)("Template_Face")
                    Runtime.InteropServices.Marshal.Copy(bytTmpPhoto, 0, iPhoto11, bytTmpPhoto.Length)
                    mSend = AxFP_CLOCK1.SetEnrollPhotoCS(LstMachineIdDest, mEnrollNumber, bytTmpPhoto.Length, iPhoto11)
                End If
                ' The unmanaged block is released right after SetEnrollPhotoCS returns, because
                ' the control received only a pointer to it.
                Runtime.InteropServices.Marshal.FreeHGlobal(iPhoto11)
            Else
                ' mMachinePrivilege is never assigned in this routine, so 0 is sent here. Admin
                ' rights come from ModifyPrivilege below.
                mSend = AxFP_CLOCK1.SetEnrollData(LstMachineIdDest, mEnrollNumber, LstMachineIdDest, FpNo, mMachinePrivilege, nData, mPassWord)
            End If

            Dim sFPName As String = ds.Tables(0).Rows(0)("Username")

            ' nData is reused to carry the user name as a Variant for SetUserName.
            nData = New Runtime.InteropServices.VariantWrapper(sFPName)
            idwErrorCode = 0
            ' For numeric IDs, the number is reset to the Long form before the name and privilege calls.
            If IsNumeric(mEnrollNumber) Then mEnrollNumber = mvntEnrollNumber
            mSend = AxFP_CLOCK1.SetUserName(0, LstMachineIdDest, mEnrollNumber, LstMachineIdDest, nData)
            If ToggleMakeAdmin.IsOn = True Then
                mSend = AxFP_CLOCK1.ModifyPrivilege(LstMachineIdDest, mEnrollNumber, LstMachineIdDest, FpNo, 1)
            End If
        End If
        ' Re-enables the device disabled at the start. This also runs when no row was found.
        AxFP_CLOCK1.EnableDevice(LstMachineIdDest, 1)
    End Sub

End Class
