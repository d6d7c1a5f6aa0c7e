' Saves a visitor entry to either an Access database through OleDb or SQL Server through
' SqlClient, and drives a fingerprint reader that enrolls the visitor's finger before the save.
' The save handler validates the form and builds a parameterized insert whose optional image
' columns depend on which pictures are present. It runs the insert, optionally copies the
' fingerprint to a device, then prints the pass and resets the form. The reader path starts at the
' Init button: the device is opened and a background thread polls for fingerprints, sending a
' message per capture that DefWndProc handles on the UI thread. That handler fills strBase64 and
' the fingerprint picture that the save later reads, and Stop or Leave end the thread and release
' the device and template store.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports libzkfpcsharp

Imports DevExpress.XtraEditors

Partial Public Class XtraVisitorEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "FINGER PRINT INITIATIONS"

    ''' <summary>
    ''' Used by the capture thread to hand each successful capture to the UI thread; SendMessage is
    ''' synchronous, so the capture loop waits until DefWndProc has finished with the shared buffers
    ''' before it sleeps and captures again.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer

    ''' <summary>
    ''' Kept so CloseScanner can wait for the capture loop to exit before the device handle is
    ''' closed.
    ''' </summary>
    Private captureThread As Threading.Thread

#End Region


#Region "ADMIN CONTROLS"

#Region "SAVE BUTTON"
    ''' <summary>
    ''' Checks required fields in order, stopping at the first empty one and focusing it, then
    ''' inserts one row and prints the pass. If the insert throws, the Finally closes the connection
    ''' and the exception leaves this handler, so printVisitor and setDefault are not reached.
    ''' </summary>
    Private Sub SimpleButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSave.Click
        Dim Image As Byte()
        Try
            ' When there is no picture, answering No stops the save so one can be added;
            ' Image is only filled when a picture is present.
            If VisitorPictureEdit.EditValue = Nothing Then
                If Not XtraMessageBox.Show(ulf, "<size=10>Are you sure you dont want to Add visitor Image</size>", "<size=9>Confirm</size>", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Exit Sub
                End If
            Else
                Image = imageToByteArray(VisitorPictureEdit.Image)
            End If
        Catch ex As Exception
            ' Any failure in the check above falls back to converting whatever image the picture
            ' edit holds.
            Image = imageToByteArray(VisitorPictureEdit.Image)
        End Try

        Dim VisitNo As String = TextEditSlNo.Text.Trim()
        ' Only the day is kept: the time part is written as a literal 00:00:00 whatever the
        ' current time is.
        Dim Vdate As String = Now.ToString("yyyy-MM-dd 00:00:00")
        Dim Vehiclenumbr As String = TextEditVehiNo.Text.Trim()
        Dim Containernumber As String = TextEditConNo.Text.Trim()
        Dim Blacklist As String
        Dim temp As String

        If TextEditPhone.Text.Trim() = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Visitor Phone Number cannot be empty</size>", "<size=9>Error</size>")
            TextEditPhone.Select()
            Exit Sub
        End If

        Dim Visitorname As String = TextEditName.Text.Trim()
        If TextEditName.Text.Trim() = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Visitor Name cannot be empty</size>", "<size=9>Error</size>")
            TextEditName.Select()
            Exit Sub
        End If

        Dim VCompanyname As String = TextEditVComp.Text.Trim()
        If TextEditVComp.Text.Trim() = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Visitor Company cannot be empty</size>", "<size=9>Error</size>")
            TextEditVComp.Select()
            Exit Sub
        End If

        Dim VCompadd As String = MemoEditAddress.Text.Trim()
        If MemoEditAddress.Text.Trim() = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Visitor Address be empty</size>", "<size=9>Error</size>")
            MemoEditAddress.Select()
            Exit Sub
        End If

        Dim Phoneno As String = TextEditPhone.Text.Trim()

        If LookUpEditEmp.EditValue Is Nothing OrElse LookUpEditEmp.EditValue.ToString().Trim() = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Employee whom to Meet fail</size>", "<size=9>Error</size>")
            LookUpEditEmp.Select()
            Exit Sub
        End If

        Dim Empcode As String = LookUpEditEmp.EditValue.ToString().Trim()

        If LookUpEditDept.EditValue Is Nothing OrElse LookUpEditDept.EditValue.ToString().Trim() = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Department</size>", "<size=9>Error</size>")
            LookUpEditDept.Select()
            Exit Sub
        End If

        ' A captured fingerprint with no device chosen is confirmed before anything is saved, so
        ' answering No leaves a device to be chosen.
        If Not picFPImg.EditValue Is Nothing Then
            If PopupContainerEdit1.EditValue = "" Then
                If Not XtraMessageBox.Show(ulf, "<size=10>Are you sure you dont want to copy Finger Print to Biomatric Device</size>", "<size=9>Confirm</size>", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    PopupContainerEdit1.Select()
                    Exit Sub
                End If
            End If
        End If


        Dim Dptname As String = LookUpEditDept.EditValue.ToString().Trim()

        Dim Costnname1 As String = TextEditCoVisi1.Text.Trim()
        Dim Costnname2 As String = TextEditCoVisi2.Text.Trim()
        Dim Costnisd As String = TextEditIssuedBy.Text.Trim()
        Dim Available As String = TextEditInTime.Text.Trim()

        ' O when CheckEditOfficial is checked, else P; it sits at index 15 of fieldValues, so it
        ' fills the purpose column.
        Dim to_office As String
        If CheckEditOfficial.Checked = True Then
            to_office = "O"
        Else
            to_office = "P"
        End If


        Dim cost As String = TextEditAppTime.Text.Trim()
        Dim cost1 As String = TextEditInTime.Text.Trim()
        Dim cost2 As String = MemoEditTools.Text.Trim()

        Dim strcapTemp As String = System.Text.Encoding.UTF8.GetString(CapTmp)
        Dim Query As String
        Try

            If VisitorPictureEdit.EditValue.ToString() = "" Then
                Query = "insert into tblVisitorTransaction( VISIT_NO, Visit_Date, Visitor_Name, VCompanyName, VCompanyaDDRESS, VEHICLENO, ContactNO, FV_No, DEPARTMENTcode, EMPLOYEECODE, CO_VISITOR1, CO_VISITOR2, USER_R, INTIME, OUTTIME, " & _
                    "purpose, APPTIME, ENTRYTIME, TOOLS, TIMESPEND, BlackListed, vFinger, vFingerImage" & _
                    ") values ('" & VisitNo & "','" & Vdate & "','" & Visitorname & "','" & VCompanyname & "','" & VCompadd & "','" & Vehiclenumbr & "','" & Containernumber & "','" & Phoneno & "','" & Dptname & "','" & Empcode & "','" & Costnname1 & "','" & Costnname2 & "','" & Costnisd & "','" & _
                    Available & "','" & temp & "','" & to_office & "','" & cost & "','" & cost1 & "','" & cost2 & "','" & temp & "','" & temp & "','" & temp & "',@vFingerImage)"
            Else
                Query = "insert into tblVisitorTransaction( VISIT_NO, Visit_Date, Visitor_Name, VCompanyName, VCompanyaDDRESS, VEHICLENO, ContactNO, FV_No, DEPARTMENTcode, EMPLOYEECODE, CO_VISITOR1, CO_VISITOR2, USER_R, INTIME, OUTTIME, " & _
                    "purpose, APPTIME, ENTRYTIME, TOOLS, TIMESPEND, BlackListed, vFinger, vFingerImage, visitor_image" & _
                    ") values ('" & VisitNo & "','" & Vdate & "','" & Visitorname & "','" & VCompanyname & "','" & VCompadd & "','" & Vehiclenumbr & "','" & Containernumber & "','" & Phoneno & "','" & Dptname & "','" & Empcode & "','" & Costnname1 & "','" & Costnname2 & "','" & Costnisd & "','" & _
                    Available & "','" & temp & "','" & to_office & "','" & cost & "','" & cost1 & "','" & cost2 & "','" & temp & "','" & temp & "','" & temp & "',@vFingerImage,@visitor_image)"
            End If
        Catch
            Query = "insert into tblVisitorTransaction( VISIT_NO, Visit_Date, Visitor_Name, VCompanyName, VCompanyaDDRESS, VEHICLENO, ContactNO, FV_No, DEPARTMENTcode, EMPLOYEECODE, CO_VISITOR1, CO_VISITOR2, USER_R, INTIME, OUTTIME, " & _
                    "purpose, APPTIME, ENTRYTIME, TOOLS, TIMESPEND, BlackListed, vFinger, vFingerImage" & _
                    ") values ('" & VisitNo & "','" & Vdate & "','" & Visitorname & "','" & VCompanyname & "','" & VCompadd & "','" & Vehiclenumbr & "','" & Containernumber & "','" & Phoneno & "','" & Dptname & "','" & Empcode & "','" & Costnname1 & "','" & Costnname2 & "','" & Costnisd & "','" & _
                Available & "','" & temp & "','" & to_office & "','" & cost & "','" & cost1 & "','" & cost2 & "','" & temp & "','" & temp & "','" & temp & "',@vFingerImage" & ")"
        End Try

        ' The statement that runs lists only the image columns that have a value, so a missing
        ' picture or fingerprint leaves its column out instead of binding Nothing. Example: a
        ' picture with no fingerprint gives ", visitor_image" and ", @visitor_image".
        Dim imgText = ""
        Dim imgValue = ""
        If picFPImg.EditValue Is Nothing And VisitorPictureEdit.EditValue Is Nothing Then
            imgText = ""
            imgValue = ""
        ElseIf picFPImg.EditValue Is Nothing And Not VisitorPictureEdit.EditValue Is Nothing Then
            imgText = ", visitor_image"
            imgValue = ", @visitor_image"
        ElseIf Not picFPImg.EditValue Is Nothing And VisitorPictureEdit.EditValue Is Nothing Then
            imgText = ", vFingerImage"
            imgValue = ", @vFingerImage"
        ElseIf Not picFPImg.EditValue Is Nothing And Not VisitorPictureEdit.EditValue Is Nothing Then
            imgText = ", visitor_image , vFingerImage"
            imgValue = ", @visitor_image , @vFingerImage"
        End If
        ' Columns and @p0 to @p20 pair with fieldValues by position, 21 entries each, so adding or
        ' removing a column means changing both lists in step.
        Query = "insert into tblVisitorTransaction( VISIT_NO, Visit_Date, Visitor_Name, VCompanyName, VCompanyaDDRESS, VEHICLENO, ContactNO, FV_No, DEPARTMENTcode, EMPLOYEECODE, CO_VISITOR1, CO_VISITOR2, USER_R, INTIME, OUTTIME, " & _
             "purpose, APPTIME, ENTRYTIME, TOOLS, TIMESPEND, BlackListed" & imgText & ") values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20" & imgValue & ")"
        ' temp is never assigned, so OUTTIME, TIMESPEND and BlackListed get the empty string
        ' through the If fallback in the loops below; trimmed empty text fields are stored as
        ' empty strings too.
        Dim fieldValues As String() = {VisitNo, Vdate, Visitorname, VCompanyname, VCompadd, Vehiclenumbr, Containernumber, Phoneno, Dptname, Empcode, Costnname1, Costnname2, Costnisd, _
            Available, temp, to_office, cost, cost1, cost2, temp, temp}
        ' servername chooses the provider: "Access" uses con1 with OleDb and anything else uses
        ' con with SqlClient. Each connection is opened only if not already open and is closed
        ' after the insert.
        If servername = "Access" Then
            If con1.State = ConnectionState.Open Then
            Else
                con1.Open()
            End If
            cmd1 = New OleDbCommand(Query, con1)
            Dim stream As New System.IO.MemoryStream()
            Using stream
                For i As Integer = 0 To fieldValues.Length - 1
                    cmd1.Parameters.AddWithValue("@p" & i, If(fieldValues(i), ""))
                Next
                ' OleDb binds parameters by position, not by name, so the visitor image must be
                ' added before the fingerprint to match the order written in imgValue.
                If Not VisitorPictureEdit.EditValue Is Nothing Then
                    cmd1.Parameters.Add("@visitor_image", SqlDbType.Image).Value = Image
                End If
                If Not picFPImg.EditValue Is Nothing Then
                    cmd1.Parameters.Add("@vFingerImage", OleDbType.VarChar).Value = strBase64
                End If

                Try
                    cmd1.ExecuteNonQuery()
                Finally
                    If con1.State = ConnectionState.Closed Then
                    Else
                        con1.Close()
                    End If
                End Try
            End Using
        Else

            If con.State = ConnectionState.Open Then
            Else
                con.Open()
            End If
            cmd = New SqlCommand(Query, con)
            Dim stream As New System.IO.MemoryStream()
            Using stream
                For i As Integer = 0 To fieldValues.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(fieldValues(i), ""))
                Next
                ' SqlClient binds by name, so the order in which these two are added does not
                ' matter here.
                If Not picFPImg.EditValue Is Nothing Then
                    ' strBase64 holds the Base64 of the most recently accepted enrollment press,
                    ' set in DefWndProc, not the merged template.
                    cmd.Parameters.Add("@vFingerImage", SqlDbType.VarChar).Value = strBase64
                End If
                If Not VisitorPictureEdit.EditValue Is Nothing Then
                    cmd.Parameters.Add("@visitor_image", SqlDbType.Image).Value = Image
                End If

                Try
                    cmd.ExecuteNonQuery()
                Finally
                    If con.State = ConnectionState.Closed Then
                    Else
                        con.Close()
                    End If
                End Try
            End Using
        End If

        If Not picFPImg.EditValue Is Nothing Then
            ' The record is already saved at this point. Without a chosen device the copy was
            ' confirmed before saving, so the pass is printed.
            If PopupContainerEdit1.EditValue = "" Then
            Else
                Try
                    ' A failed copy to the device is reported and the pass is still printed.
                    FPCopy()
                Catch ex As Exception
                    XtraMessageBox.Show(ulf, "<size=10>Finger Print could not be copied to Biomatric Device</size>", "<size=9>Error</size>")
                End Try

            End If
        ElseIf TextEditCard.Text.Trim <> "" Then
            Try

            Catch ex As Exception

            End Try
        End If

        ' Runs after the insert and any device copy; setDefault then clears the form for the next
        ' visitor.
        printVisitor()
        setDefault()

    End Sub
#End Region

#End Region

#Region "FINGER PRINT"
    ''' <summary>
    ''' zkfp2.Init throwing is reported as a missing driver. With no devices, Terminate undoes Init;
    ''' otherwise the first device is opened, enrollment begins and the buttons swap so only Stop is
    ''' active.
    ''' </summary>
    Private Sub SimpleButtonInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonInit.Click
        Dim ret As Integer
        Dim nCount As Integer

        Try
            ret = zkfp2.Init()
        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>Driver Not Found!</size>", "<size=9>Error</size>")
            Exit Sub
        End Try
        If ret = zkfperrdef.ZKFP_ERR_OK Then
            nCount = zkfp2.GetDeviceCount()
            If nCount = 0 Then
                zkfp2.Terminate()
                XtraMessageBox.Show(ulf, "<size=10>No device connected!</size>", "<size=9>Error</size>")

            Else
                bnOpen()
                bnEnroll()
                SimpleButtonInit.Enabled = False
                SimpleButtonStop.Enabled = True
            End If
        Else
            XtraMessageBox.Show(ulf, "<size=10>No Device Found!</size>", "<size=9>Error</size>")
        End If
    End Sub

    ''' <summary>
    ''' Opens device index 0 and an in-memory template store; if the store fails, the device is
    ''' closed again so no handle is left half-open. Counters reset and iFid starts at 1, so the
    ''' first enrolled finger gets id 1.
    ''' </summary>
    Private Sub bnOpen()
        Dim ret As Int32
        Dim i As Integer

        ret = zkfp.ZKFP_ERR_OK
        mDevHandle = zkfp2.OpenDevice(0)
        If IntPtr.Zero = mDevHandle Then
            XtraMessageBox.Show(ulf, "<size=10>OpenDevice fail</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        mDBHandle = zkfp2.DBInit()
        If IntPtr.Zero = mDBHandle Then
            XtraMessageBox.Show(ulf, "<size=10>Init DB fail</size>", "<size=9>Error</size>")
            zkfp2.CloseDevice(mDevHandle)
            mDevHandle = IntPtr.Zero
            Exit Sub
        End If

        RegisterCount = 0
        cbRegTmp = 0
        iFid = 1

        For i = 0 To 2
            ' Three 2048-byte slots, one per enrollment press, matching the capacity DoCapture
            ' allows for each template.
            RegTmps(i) = New [Byte](2047) {}
        Next i
        Dim paramValue As Byte() = New Byte(3) {}
        Dim size As Integer = 4
        ' The first read fills mfpWidth and the second mfpHeight; size is set to 4, the length of
        ' paramValue, before each read.
        zkfp2.GetParameters(mDevHandle, 1, paramValue, size)
        zkfp2.ByteArray2Int(paramValue, mfpWidth)

        size = 4
        zkfp2.GetParameters(mDevHandle, 2, paramValue, size)
        zkfp2.ByteArray2Int(paramValue, mfpHeight)

        ' One byte per pixel: a sensor 300 wide and 400 high gives 120000 bytes, which GetBitmap
        ' later reads at the same width and height.
        FPBuffer = New [Byte](mfpWidth * mfpHeight - 1) {}

        Dim threadStart As New Threading.ThreadStart(AddressOf DoCapture)
        Dim thread As New Threading.Thread(threadStart)
        ' A background thread does not keep the process alive; bIsTimeToDie is cleared before
        ' Start so a loop restarted after an earlier stop does not end at once.
        thread.IsBackground = True
        bIsTimeToDie = False
        captureThread = thread
        thread.Start()
        textRes.Text = "Open succ"
    End Sub

    ''' <summary>
    ''' Runs on the capture thread, polling every 200 ms until CloseScanner sets bIsTimeToDie;
    ''' FPBuffer, CapTmp and cbCapTmp are shared with DefWndProc.
    ''' </summary>
    Private Sub DoCapture()
        While Not bIsTimeToDie
            ' Reset to the 2048-byte capacity before each call, since the call writes back the
            ' template length that DefWndProc later copies.
            cbCapTmp = 2048
            Dim ret As Integer = zkfp2.AcquireFingerprint(mDevHandle, FPBuffer, CapTmp, cbCapTmp)
            If ret = zkfp.ZKFP_ERR_OK Then
                SendMessage(FormHandle, MESSAGE_CAPTURED_OK, IntPtr.Zero, IntPtr.Zero)
            End If
            Threading.Thread.Sleep(200)
        End While
    End Sub
    ''' <summary>
    ''' Starts enrollment only if none is in progress, so an enrollment already running keeps its
    ''' count.
    ''' </summary>
    Private Sub bnEnroll()
        If Not IsRegister Then
            IsRegister = True
            RegisterCount = 0
            cbRegTmp = 0
            textRes.Text = "Please press your finger 3 times!"
        End If

    End Sub

    ''' <summary>
    ''' Handles the capture message on the UI thread: it shows the image, then either adds the press
    ''' to the current enrollment or checks it against enrolled fingers. Every other message goes to
    ''' the base handler.
    ''' </summary>
    Protected Overrides Sub DefWndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case MESSAGE_CAPTURED_OK
                Dim ms As New System.IO.MemoryStream()
                Sample.BitmapFormat.GetBitmap(FPBuffer, mfpWidth, mfpHeight, ms)
                Dim bmp As New Bitmap(ms)
                ' The old bitmap is disposed only after both boxes show the new one, so neither
                ' still points at a disposed image.
                Dim oldBmp As System.Drawing.Image = PictureBox1.Image
                picFPImg.Image = bmp
                PictureBox1.Image = bmp
                If oldBmp IsNot Nothing AndAlso Not oldBmp Is bmp Then
                    oldBmp.Dispose()
                End If
                If IsRegister Then
                    Dim ret As Integer = zkfp.ZKFP_ERR_OK
                    Dim fid As Integer = 0, score As Integer = 0
                    ' A finger already in the store is refused before it counts as a press.
                    ret = zkfp2.DBIdentify(mDBHandle, CapTmp, fid, score)
                    If zkfp.ZKFP_ERR_OK = ret Then
                        textRes.Text = "This finger was already register by " & fid & "!"
                        Return
                    End If

                    ' Each press after the first must match the one before it, a DBMatch score
                    ' above 0; a mismatch leaves RegisterCount unchanged so the user simply
                    ' presses again.
                    If RegisterCount > 0 AndAlso zkfp2.DBMatch(mDBHandle, CapTmp, RegTmps(RegisterCount - 1)) <= 0 Then
                        textRes.Text = "Please press the same finger 3 times for the enrollment"
                        Return
                    End If
                    Array.Copy(CapTmp, RegTmps(RegisterCount), cbCapTmp)
                    strBase64 = zkfp2.BlobToBase64(CapTmp, cbCapTmp)
                    Dim blob As [Byte]() = zkfp2.Base64ToBlob(strBase64)
                    RegisterCount += 1
                    ' Example: if REGISTER_FINGER_COUNT is 3, the prompt after the first accepted
                    ' press asks for 2 more, and the third press fills RegTmps(2) and triggers the
                    ' merge.
                    If RegisterCount >= REGISTER_FINGER_COUNT Then
                        RegisterCount = 0


                        ' The stored presses are merged into RegTmp and added under iFid.
                        ' IsRegister is cleared whether this succeeds or not, so another attempt
                        ' needs enrollment to start again.
                        If zkfp.ZKFP_ERR_OK = zkfp2.DBMerge(mDBHandle, RegTmps(0), RegTmps(1), RegTmps(2), RegTmp, cbRegTmp) AndAlso zkfp.ZKFP_ERR_OK = zkfp2.DBAdd(mDBHandle, iFid, RegTmp) Then
                            iFid += 1
                            textRes.Text = "enroll succ"
                            SimpleButtonFPCopy.Enabled = True

                        Else
                            textRes.Text = "enroll fail, error code=" & ret
                        End If
                        IsRegister = False
                        Return
                    Else
                        textRes.Text = "You need to press the " & (REGISTER_FINGER_COUNT - RegisterCount) & " times fingerprint"
                    End If
                Else
                    ' Outside enrollment, cbRegTmp of 0 or less means no finger has been merged
                    ' yet; otherwise bIdentify chooses between searching the whole store and
                    ' matching only RegTmp.
                    If cbRegTmp <= 0 Then
                        textRes.Text = "Please register your finger first!"
                        Return
                    End If
                    If bIdentify Then
                        Dim ret As Integer = zkfp.ZKFP_ERR_OK
                        Dim fid As Integer = 0, score As Integer = 0
                        ret = zkfp2.DBIdentify(mDBHandle, CapTmp, fid, score)
                        If zkfp.ZKFP_ERR_OK = ret Then
                            textRes.Text = "Identify succ, fid= " & fid & ",score=" & score & "!"
                        Else
                            textRes.Text = "Identify fail, ret= " & ret
                        End If
                        Return
                    Else
                        Dim ret As Integer = zkfp2.DBMatch(mDBHandle, CapTmp, RegTmp)
                        If 0 < ret Then
                            textRes.Text = "Match finger succ, score=" & ret & "!"
                        Else
                            textRes.Text = "Match finger fail, ret= " & ret
                        End If
                        Return
                    End If
                End If
            Case Else
                MyBase.DefWndProc(m)
                Exit Select

        End Select
    End Sub

    ''' <summary>
    ''' The loop is told to stop and joined before the device is closed, so AcquireFingerprint is
    ''' not called on a closed handle; zeroing each handle makes a repeat call skip the release.
    ''' </summary>
    Private Sub CloseScanner()
        bIsTimeToDie = True
        If captureThread IsNot Nothing Then
            captureThread.Join()
            captureThread = Nothing
        End If
        If IntPtr.Zero <> mDevHandle Then
            zkfp2.CloseDevice(mDevHandle)
            mDevHandle = IntPtr.Zero
        End If
        If IntPtr.Zero <> mDBHandle Then
            zkfp2.DBFree(mDBHandle)
            mDBHandle = IntPtr.Zero
        End If
    End Sub

    ''' <summary>
    ''' Any exception is swallowed, which leaves the buttons as they were.
    ''' </summary>
    Private Sub SimpleButtonStop_Click(sender As Object, e As EventArgs) Handles SimpleButtonStop.Click
        Try
            CloseScanner()
            zkfp2.Terminate()
            SimpleButtonInit.Enabled = True
            SimpleButtonStop.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Losing focus shuts the reader down the same way as Stop, so the capture thread and device do
    ''' not stay active after the user moves elsewhere.
    ''' </summary>
    Private Sub XtraVisitorEntry_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        Try
            CloseScanner()
            zkfp2.Terminate()
            SimpleButtonInit.Enabled = True
            SimpleButtonStop.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

End Class
