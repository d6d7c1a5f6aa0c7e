' Styles the device grid and handles its toolbar and button commands, and defines a record type
' that formats raw device log entries. Each toolbar handler walks every selected row of GridView1,
' reads LOCATION, DeviceType and, depending on the command, credentials or MAC_ADDRESS, and then
' branches on DeviceType. Depending on that branch, it opens one window per row or shows a
' warning. A failure inside a handler is shown as a sized message box owned by ulf rather than
' passed on. GLogInfo keeps the numeric fields of one log entry and turns them into display text
' through read-only properties.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports AlraTo.UMXClient
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.Charts.Model
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.ViewInfo
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports Newtonsoft.Json
Imports DevExpress.LookAndFeel
Imports AlraTo.UMXClient.UMXClient
Imports DevExpress.XtraEditors.Controls
Imports System.Net.Http.Headers
Imports System.Net.Http
Imports System.Threading
Imports libzkfpcsharp
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Net.Sockets
Imports System.Management
Imports System.Net.NetworkInformation
Imports Oracle.ManagedDataAccess.Client
Imports DevExpress.XtraReports.UI

Partial Public Class XtraDevice
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs for every cell the grid paints. The row's Online value decides only horizontal
    ''' alignment: centred when True and Near when not. The column and the Status text decide the
    ''' colour.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        ' Read once per cell whatever the column, and converted to Boolean implicitly, so every
        ' row needs an Online value that converts to Boolean.
        Dim fl As Boolean = View.GetRowCellValue(e.RowHandle, "Online")
        If e.Column.FieldName = "Status" Then
            ' A null Status keeps the default look. Text other than exactly "Online" or "Offline"
            ' also keeps the default colour and alignment.
            If Not IsNothing(e.CellValue) Then
                If e.CellValue.ToString = "Online" Then
                    e.Appearance.ForeColor = Color.Green
                    If fl = True Then e.Appearance.TextOptions.HAlignment = HorzAlignment.Center Else e.Appearance.TextOptions.HAlignment = HorzAlignment.Near
                ElseIf e.CellValue.ToString = "Offline" Then
                    e.Appearance.ForeColor = Color.Red
                    If fl = True Then e.Appearance.TextOptions.HAlignment = HorzAlignment.Center Else e.Appearance.TextOptions.HAlignment = HorzAlignment.Near
                End If
            End If
        End If
        ' LastDownloaded is always blue, whatever its value, and uses the same Online-based
        ' alignment as Status.
        If e.Column.FieldName = "LastDownloaded" Then
            e.Appearance.ForeColor = Color.Blue
            If fl = True Then e.Appearance.TextOptions.HAlignment = HorzAlignment.Center Else e.Appearance.TextOptions.HAlignment = HorzAlignment.Near
        End If

    End Sub

    ''' <summary>
    ''' Shows a fixed message, then the trimmed ID_No of the focused row. It uses GetDataRow, so the
    ''' focused row must be backed by a DataRow that has an ID_No column.
    ''' </summary>
    Private Sub btnDetails_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnDetails.ButtonClick
        MsgBox("btnDetails_ButtonClick")
        Dim row As DataRow
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim idno As String = row("ID_No").ToString.Trim
        MsgBox(idno)

    End Sub

    ''' <summary>
    ''' Separate from ButtonClick above. This fires on a plain click on the editor and only shows
    ''' its own name.
    ''' </summary>
    Private Sub btnDetails_Click(sender As Object, e As EventArgs) Handles btnDetails.Click
        MsgBox("btnDetails_Click")
    End Sub

    ''' <summary>
    ''' Opens one live-view window per selected row, so selecting three devices opens three windows.
    ''' TrueFace rows get xtraLiveTrueFace, and every other DeviceType gets XtraLiveVideo. Both
    ''' windows receive the row's HLogin, HPassword, LOCATION and DeviceType, in that order.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Dim selectedRows As Integer() = GridView1.GetSelectedRows()
            Dim cmn As New Common
            Dim DeviceList As New List(Of String)
            For Each rowHandle As Integer In selectedRows
                Dim GridView1_LOCATION = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("LOCATION"))
                Dim GridView1_HLogin = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("HLogin"))
                Dim GridView1_HPassword = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("HPassword"))
                GridView1_HPassword = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("HPassword"))
                Dim GridView1_DeviceType = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("DeviceType"))
                ' DeviceType comes from the grid as Object, so this is a late-bound comparison
                ' with the exact text "TrueFace". Case and spacing must match.
                If GridView1_DeviceType = "TrueFace" Then
                    Dim _xtraLiveTrueFace As New xtraLiveTrueFace(GridView1_HLogin, GridView1_HPassword, GridView1_LOCATION, GridView1_DeviceType)
                    _xtraLiveTrueFace.Show()
                Else
                    Dim _xtraLiveVideo As New XtraLiveVideo(GridView1_HLogin, GridView1_HPassword, GridView1_LOCATION, GridView1_DeviceType)
                    _xtraLiveVideo.Show()
                End If

            Next

        Catch ex As Exception
            ' An exception on any row ends the loop. Windows already opened for earlier rows stay
            ' open, and later rows are not handled.
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Failed")
        End Try
    End Sub

    ''' <summary>
    ''' Opens a user-list window for each selected TrueFace or HKSeries row, passing that row's
    ''' login, password, location and type. Any other device type gets a warning for that row and
    ''' clears the status label on XtraMasterTest. The loop then goes on to the next row.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            Try
                Dim selectedRows As Integer() = GridView1.GetSelectedRows()
                Dim cmn As New Common
                Dim DeviceList As New List(Of String)
                For Each rowHandle As Integer In selectedRows
                    Dim GridView1_LOCATION = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("LOCATION"))
                    Dim GridView1_HLogin = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("HLogin"))
                    Dim GridView1_HPassword = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("HPassword"))
                    GridView1_HPassword = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("HPassword"))
                    Dim GridView1_DeviceType = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("DeviceType"))
                    If GridView1_DeviceType = "TrueFace" Then
                        Dim _XtraUserList As New XtraUserList(GridView1_HLogin, GridView1_HPassword, GridView1_LOCATION, GridView1_DeviceType)
                        _XtraUserList.Show()
                    ElseIf GridView1_DeviceType = "HKSeries" Then
                        Dim _XtraUserList As New XtraUserList(GridView1_HLogin, GridView1_HPassword, GridView1_LOCATION, GridView1_DeviceType)
                        _XtraUserList.Show()
                    Else
                        XtraMessageBox.Show(ulf, "<size=10>This Feature Only For TrueFace & ULtra Series Devices</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        ' Lets the cleared label repaint before the next row is handled, since the
                        ' loop runs on the UI thread.
                        Application.DoEvents()
                    End If

                Next

            Catch ex As Exception
                ' This inner Catch handles any failure raised in the loop. The outer Catch
                ' therefore only sees errors raised while this message box is shown.
                XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Failed")
            End Try
        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Failed")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the bulk-card window for each selected TrueFace row after a fresh login through
    ''' NETClient. Unlike the other handlers, the user name and password come from application
    ''' settings, not from the row. From the grid it takes only LOCATION, used as the IP, and
    ''' MAC_ADDRESS.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            Dim selectedRows As Integer() = GridView1.GetSelectedRows()
            Dim cmn As New Common
            Dim DeviceList As New List(Of String)
            For Each rowHandle As Integer In selectedRows
                Dim GridView1_LOCATION = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("LOCATION"))
                Dim GridView1_DeviceType = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("DeviceType"))
                Dim GridView1_MAC_ADDRESS = GridView1.GetRowCellValue(rowHandle, GridView1.Columns("MAC_ADDRESS"))

                If GridView1_DeviceType = "TrueFace" Then

                    ' Trimmed so that stray spaces in the grid cell do not reach the login call.
                    Dim m_strIP As String = GridView1_LOCATION.Trim
                    Dim m_strUserID As String = My.Settings.TrueFaceUserName
                    Dim m_strPwd As String = My.Settings.TrueFacePassword
                    ' Fixed port for the TCP login, since the row carries no port.
                    Dim m_nPort As UInt32 = 37777
                    Dim deviceInfo As New NET_DEVICEINFO_Ex()
                    ' The handle goes into m_LoginID, not a local, and is then passed to
                    ' XtraAddBulkCard, which works through this session. A zero handle means the
                    ' login failed.
                    m_LoginID = NETClient.LoginWithHighLevelSecurity(m_strIP.Trim, CUShort(m_nPort), m_strUserID.Trim, m_strPwd.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, deviceInfo)

                    If IntPtr.Zero = m_LoginID Then
                        XtraMessageBox.Show(ulf, "<size=10>Device Not Connected</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()

                        ' Return leaves the whole handler, so a failed login on one row also skips
                        ' every selected row after it.
                        Return
                    End If

                    Dim _XtraAddBulkCard As New XtraAddBulkCard(m_LoginID, m_strPwd, m_strIP, GridView1_MAC_ADDRESS)
                    _XtraAddBulkCard.Show()

                Else
                    ' Non-TrueFace rows only get a warning, and the loop goes on to later rows.
                    XtraMessageBox.Show(ulf, "<size=10>This Feature Only For TrueFace Series Devices</size>", "Failed")
                    XtraMasterTest.LabelControlStatus.Text = ""
                    Application.DoEvents()

                End If
            Next

        Catch ex As Exception
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Failed")
        End Try
    End Sub

    ''' <summary>
    ''' One raw log entry stored as separate integers. The read-only properties turn these into
    ''' display text, recomputing it on each read from the public fields the caller sets.
    ''' </summary>
    Public Class GLogInfo

        Public tmno As Integer
        Public smno As Integer
        Public seno As Integer
        Public vmode As Integer
        Public yr As Integer
        Public mon As Integer
        Public day As Integer
        Public hr As Integer
        Public min As Integer
        Public sec As Integer
        Public dwGlogExt As Integer

        Public ReadOnly Property photo() As String
            Get
                ' -1 marks an entry with no photo. Any other value is shown as its number, so 42
                ' gives "42".
                If tmno = -1 Then
                    Return "No Photo"
                Else
                    Return Convert.ToString(tmno)
                End If
            End Get
        End Property

        ''' <summary>
        ''' Exposes seno unchanged; machine below does the same for smno.
        ''' </summary>
        Public ReadOnly Property enroll() As Integer
            Get
                Return seno
            End Get
        End Property
        Public ReadOnly Property machine() As Integer
            Get
                Return smno
            End Get
        End Property


        Public ReadOnly Property verify_mode() As String
            Get
                Dim mPresend As String = ""
                Dim mReserved As String = ""
                ' Only the low byte holds the mode. Values above 50 are then reduced by 50 until
                ' they are 50 or less. For example, vmode &H135 keeps &H35 = 53, which becomes 3,
                ' and 101 becomes 51 and then 1.
                Dim lmode As Integer = vmode And &HFF ' verify 模式
                While lmode > 50
                    lmode = lmode - 50
                End While
                ' A mode that matches no Glog_Mode case stays "--".
                Dim smode As String = "--"
                Select Case lmode
                    Case Glog_Mode.GLOG_FP_VERIFY
                        smode = "Fp"
                    Case Glog_Mode.GLOG_PASSWORD_VERIFY
                        smode = "Password"
                    Case Glog_Mode.GLOG_CARD_VERIFY
                        smode = "Card"
                    Case Glog_Mode.GLOG_FPCARD_VERIFY
                        smode = "FP+Card"
                    Case Glog_Mode.GLOG_FP_PASSWORD
                        smode = "FP+Pwd"
                    Case Glog_Mode.GLOG_CARD_PASSWORD
                        smode = "Card+Pwd"
                    Case Glog_Mode.GLOG_FP_CARD_PASSWORD
                        smode = "FP+Card+Pwd"
                    Case Glog_Mode.GLOG_KEY_HAND_LOCK
                        smode = "Hand Lock"
                    Case Glog_Mode.GLOG_KEY_PROG_LOCK
                        smode = "Prog Lock"
                    Case Glog_Mode.GLOG_KEY_PROG_OPEN
                        smode = "Prog Open"
                    Case Glog_Mode.GLOG_KEY_PROG_CLOSE
                        smode = "Prog Close"
                    Case Glog_Mode.GLOG_KEY_AUTO_RECOVER
                        smode = "Auto Recover"
                    Case Glog_Mode.GLOG_ALARM_LOCK_OVER
                        smode = "Lock Over"
                    Case Glog_Mode.GLOG_ALARM_ILLEGAL_OPEN
                        smode = "Illegal Open"
                    Case Glog_Mode.GLOG_ALARM_DURESS
                        smode = "Duress alarm"
                    Case Glog_Mode.GLOG_ALARM_TAMPER_DETECT
                        smode = "Tamper detect"
                    Case Glog_Mode.GLOG_FACE_VERIFY
                        smode = "FACE"
                    Case Glog_Mode.GLOG_FACECARD_VERIFY
                        smode = "FACE+CARD"
                    Case Glog_Mode.GLOG_FACE_PASSWORD
                        smode = "FACE+PWD"
                    Case Glog_Mode.GLOG_FACE_CARD_PASSWORD
                        smode = "FACE+CARD+PWD"
                    Case Glog_Mode.GLOG_FACEFP_VERIFY
                        smode = "FACE+FP"
                End Select
                If (Glog_Mode.GLOG_FP_VERIFY <= lmode AndAlso lmode <= Glog_Mode.GLOG_FP_CARD_PASSWORD) OrElse (Glog_Mode.GLOG_FACE_VERIFY <= lmode AndAlso lmode <= Glog_Mode.GLOG_FACEFP_VERIFY) Then
                    smode += mPresend
                End If
                smode = smode + mReserved
                Return smode
            End Get
        End Property

        Public ReadOnly Property logtime() As String
            Get
                ' Pads the year to four digits and every other part to two, so all entries have
                ' the same width. For example, hr 7, min 5 and sec 9 end the text with "07:05:09".
                Return String.Format("{0:D4}-{1:D2}-{2:D2} {3:D2}:{4:D2}:{5:D2}", yr, mon, day, hr, min, sec)
            End Get
        End Property


        Public ReadOnly Property body_temperature() As String
            Get
                ' Only the low byte of dwGlogExt is used, counted in tenths above 30.0. For
                ' example, 65 gives 65*10 + 3000 = 3650, shown as 36.5, and the highest value 255
                ' gives 55.5. Zero returns an empty string instead of a number.
                Dim nExtendValue As Integer = (dwGlogExt And 255)
                If nExtendValue > 0 Then
                    nExtendValue = nExtendValue * 10 + 3000
                    Return (nExtendValue / 100.0).ToString()
                Else
                    Return ""
                End If
            End Get
        End Property


    End Class

    ''' <summary>
    ''' A signature for any Sub that takes no arguments. It lets such a method be wrapped and passed
    ''' as a delegate, for example to Control.Invoke.
    ''' </summary>
    Public Delegate Sub invokeDelegate()

End Class
