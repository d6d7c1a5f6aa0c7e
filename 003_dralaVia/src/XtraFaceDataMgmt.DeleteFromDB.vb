' Sends card records to a device one at a time, resets fingerprint selection structures, converts
' packed fingerprint integers into a five-byte storage layout, and deletes chosen fingerprint rows
' from the database. SendNextCard works from shared state: the open handle m_lSetCardCfgHandle,
' the cursor m_dwSendIndex, the total m_dwCardNum and the array m_struCardInfo. Each call sends at
' most one card, so the caller must call it repeatedly. The delete handler checks the user's input
' before it touches the database. It picks the Access or SQL Server connection from
' Common.servername and closes it again in a Finally block.
Imports System.Data.SqlClient
Imports dralaVia.AscDemo.CHCNetSDK
Imports System.Text
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports iDFinggerControl
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors

Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False when no handle is open or the send fails. Returns True both after a successful
    ''' send and once every card has been sent.
    ''' </summary>
    Private Function SendNextCard() As Boolean
        Dim dwStructSize As UInt32
        Dim ptrStruct As IntPtr
        Dim newListItem As ListViewItem
        Dim csTemp As String = Nothing
        If (-1 = m_lSetCardCfgHandle) Then
            Return False
        End If
        ' The cursor moves forward before the bound check, so it must start one below the first
        ' card to send. For example, with m_dwCardNum = 3 and the cursor at 2, it moves to 3 and
        ' the call reports completion without sending anything.
        m_dwSendIndex += 1
        If (m_dwSendIndex >= m_dwCardNum) Then
            newListItem = New ListViewItem
            newListItem.Text = "SUCC"
            csTemp = String.Format("Send {0} card(s) over", m_dwCardNum)
            newListItem.SubItems.Add(csTemp)
            Return True
        End If
        m_struNowSendCard = m_struCardInfo(m_dwSendIndex)
        dwStructSize = Marshal.SizeOf(m_struNowSendCard)
        ' The card structure is copied into unmanaged memory for the native call. The buffer is
        ' freed on both the failure path and the success path.
        ptrStruct = Marshal.AllocHGlobal(CInt(dwStructSize))
        Marshal.StructureToPtr(m_struNowSendCard, ptrStruct, False)
        If (Not NET_DVR_SendRemoteConfig(m_lSetCardCfgHandle, 3, ptrStruct, dwStructSize)) Then
            Marshal.FreeHGlobal(ptrStruct)
            newListItem = New ListViewItem
            newListItem.Text = "FAIL"
            ' The card number bytes are decoded as UTF-8, and trailing null padding is trimmed
            ' from the text.
            csTemp = String.Format("Send Fail,CardNO:{0}", (System.Text.Encoding.UTF8.GetString(m_struNowSendCard.byCardNo).TrimEnd(ControlChars.NullChar)))
            newListItem.SubItems.Add(csTemp)
            Return False
        End If
        Marshal.FreeHGlobal(ptrStruct)
        Return True
    End Function
    ''' <summary>
    ''' Only the first card reader is marked as enabled. The 256 leader entries and the 10
    ''' fingerprint IDs in the delete structure are all cleared.
    ''' </summary>
    Private Sub GetTreeSel()
        Dim i As Integer = 0
        While i < MAX_CARD_READER_NUM_512
            If i = 0 Then
                m_struFingerPrintOne.byEnableCardReader(i) = 1
            Else
                m_struFingerPrintOne.byEnableCardReader(i) = 0
            End If
            i = i + 1
        End While

        i = 0
        While i < 256
            m_struFingerPrintOne.byLeaderFP(i) = 0
            i = i + 1
        End While

        i = 0
        While i < 10
            m_struDelFingerPrint.struByCard.byFingerPrintID(i) = 0
            i = i + 1
        End While


    End Sub
    ''' <summary>
    ''' Turns each 4-byte little-endian Int32 into a 5-byte record: one flag byte followed by the
    ''' magnitude in big-endian order. An 8-byte input therefore yields 10 bytes.
    ''' </summary>
    Private Sub ConvFpDataToSaveInDbForCompatibility(ByRef abytSrc() As Byte, ByRef abytDest() As Byte)
        Dim lTemplateCount As Long
        Dim lFpDataLen As Long
        Dim abytFpDataCompatible() As Byte
        Dim i As Integer
        Dim dwValueLessThan0 As Integer
        Dim abytTemp() As Byte

        ' The source length should be a multiple of 4. The division is floating-point and is
        ' rounded when stored in the Long.
        lTemplateCount = abytSrc.Length / 4
        lFpDataLen = lTemplateCount * 5
        ReDim abytFpDataCompatible(0 To lFpDataLen - 1)
        For i = 0 To lTemplateCount - 1
            ReDim abytTemp(0 To 3)
            abytTemp(0) = abytSrc(i * 4)
            abytTemp(1) = abytSrc(i * 4 + 1)
            abytTemp(2) = abytSrc(i * 4 + 2)
            abytTemp(3) = abytSrc(i * 4 + 3)
            dwValueLessThan0 = BitConverter.ToInt32(abytTemp, 0)
            abytFpDataCompatible(i * 5) = 1
            ' Example: the bytes FE FF FF FF read as -2, which gives flag 0 and the record 00 00
            ' 00 00 02. The value 5 gives flag 1 and the record 01 00 00 00 05. Int32.MinValue has
            ' no positive counterpart, so it is stored as flag 2 with Int32.MaxValue.
            If dwValueLessThan0 < 0 Then
                If dwValueLessThan0 = Int32.MinValue Then
                    abytFpDataCompatible(i * 5) = 2
                    dwValueLessThan0 = Int32.MaxValue
                Else
                    abytFpDataCompatible(i * 5) = 0
                    dwValueLessThan0 = -dwValueLessThan0
                End If
            End If
            abytTemp = BitConverter.GetBytes(dwValueLessThan0)
            ' The bytes are written in reverse order of GetBytes, which puts the most significant
            ' byte first.
            abytFpDataCompatible(i * 5 + 1) = abytTemp(3)
            abytFpDataCompatible(i * 5 + 2) = abytTemp(2)
            abytFpDataCompatible(i * 5 + 3) = abytTemp(1)
            abytFpDataCompatible(i * 5 + 4) = abytTemp(0)
        Next
        abytDest = abytFpDataCompatible
    End Sub

    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleDownloadAll.Toggled
        ' When downloading all users, the single-user selector is hidden.
        If ToggleDownloadAll.IsOn Then
            LabelControl1.Visible = False
            TextSelectUser.Visible = False
        Else
            LabelControl1.Visible = True
            TextSelectUser.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Three guards run before deletion: rows must be selected, a password must be entered, and it
    ''' must match Common.PASSWORD ignoring case. After that the user must confirm.
    ''' </summary>
    Private Sub btnDeleteFrmDB_Click(sender As Object, e As EventArgs) Handles btnDeleteFrmDB.Click
        If GridView2.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select User from Fring print table</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Login Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If
        If TextPassword.Text.ToLower <> Common.PASSWORD.ToLower Then
            XtraMessageBox.Show(ulf, "<size=10>Login Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If

        If XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            ' The controls are disabled during the loop so the selection cannot change while
            ' DoEvents lets the form repaint. The Finally block turns them back on.
            For Each ctrl As Control In Me.Controls
                ctrl.Enabled = False
            Next
            Try
            If Common.servername = "Access" Then
                If Common.con1.State <> ConnectionState.Open Then Common.con1.Open()
            Else
                If Common.con.State <> ConnectionState.Open Then Common.con.Open()
            End If

            Dim strSql As String = ""
            Dim selectedRowHandles As Integer() = GridView2.GetSelectedRows()
            Dim objects(selectedRowHandles.Length - 1) As Object
            For i As Integer = 0 To selectedRowHandles.Length - 1
                Dim selectedRowHandle As Integer = selectedRowHandles(i)
                ' Group rows carry no EnrollNumber or FingerNumber cells, so they are skipped.
                If Not GridView2.IsGroupRow(selectedRowHandle) Then
                    Dim enrollNumber As String = GridView2.GetRowCellValue(selectedRowHandle, "EnrollNumber").ToString.Trim()
                    XtraMasterTest.LabelControlStatus.Text = "Deleting Template " & enrollNumber
                    Application.DoEvents()
                    Common.LogPost("Delete User " & enrollNumber & " From DB")
                    Dim fingerNumber As String = GridView2.GetRowCellValue(selectedRowHandle, "FingerNumber").ToString.Trim()

                    strSql = "delete from fptable where EnrollNumber=@EnrollNumber and FingerNumber=@FingerNumber"

                    If Common.servername = "Access" Then
                        ' OleDb binds "?" placeholders by position, so the parameters must be
                        ' added in this order. Their names play no part in binding.
                        strSql = "delete from fptable where EnrollNumber=? and FingerNumber=?"
                        cmd1 = New OleDbCommand(strSql, Common.con1)
                        cmd1.Parameters.AddWithValue("@EnrollNumber", enrollNumber)
                        ' A FingerNumber that is not numeric makes CInt throw. The Finally block
                        ' still runs, but the grid reload and the completion message are skipped.
                        cmd1.Parameters.AddWithValue("@FingerNumber", CInt(fingerNumber))
                        cmd1.ExecuteNonQuery()
                    Else
                        cmd = New SqlClient.SqlCommand(strSql, Common.con)
                        cmd.Parameters.AddWithValue("@EnrollNumber", enrollNumber)
                        cmd.Parameters.AddWithValue("@FingerNumber", fingerNumber)
                        cmd.ExecuteNonQuery()
                    End If
                End If
            Next


            Finally
            ' The connection is closed even if a delete fails partway through the selection. Rows
            ' deleted before the failure stay deleted.
            If Common.servername = "Access" Then
                If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
            Else
                If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
            End If
            For Each ctrl As Control In Me.Controls
                ctrl.Enabled = True
            Next
            Me.Cursor = Cursors.Default
            End Try
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            ' The grid is reloaded so it reflects the deleted rows, and the password box is
            ' cleared so the next deletion needs the password again.
            LoadFPGrid()
            TextPassword.Text = ""
            XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")
        End If
    End Sub
End Class
