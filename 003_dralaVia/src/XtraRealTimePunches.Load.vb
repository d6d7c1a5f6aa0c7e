Imports System.Data.SqlClient
Imports dralaVia.SDKClassLibrary.ISDK
Imports System.Data.OleDb
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports System.Threading
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Newtonsoft.Json.Linq
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Xml
Imports System.Web

Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents tcpServer1 As tcpServer.TcpServer
    Private WithEvents TcpServerUltra800 As tcpServer.TcpServer
    Private WithEvents personDataGrid As System.Windows.Forms.DataGridView
    Private WithEvents recordDataGrid As System.Windows.Forms.DataGridView
    Private WithEvents lbtime As System.Windows.Forms.Label

    Dim TmpLED As String = ""
    Dim cmd As SqlCommand = New SqlCommand
    Dim cmd1 As New OleDbCommand

    Dim [stop] As Boolean = False

    Public Sub New()
        InitializeComponent()
        Common.SetGridFont(GridView1, New System.Drawing.Font("Tahoma", 10))
    End Sub

    Private Sub XtraRealTimePunches_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Common.LogPost("Device Real Time Log Download Started")
        Try
            SidePanel3.Width = (Me.Width * 80) / 100
            SidePanel1.Width = (Me.Width * 20) / 100
            PictureEdit.Width = SidePanel1.Width
            PictureEdit.Height = (SidePanel1.Height * 3) / 4
            Application.DoEvents()
            Cn = New Common()
            ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
            ulf.SetSkinStyle("iMaginary")
            DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
            DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
            Dim da As SqlDataAdapter
            Dim da1 As OleDbDataAdapter
            Dim ds As DataSet = New DataSet

            Dim strSql = " Select * from tblSetUp where setupid =(Select Convert(varchar(10),Max(Convert(int,Setupid))) from tblsetup )"
            If Common.servername = "Access" Then
                strSql = " Select * from tblSetUp where setupid =(Select CVar(Max(CInt(Setupid))) from tblsetup )"
                da1 = New OleDbDataAdapter(strSql, Common.con1)
                da1.Fill(ds)
            Else
                da = New SqlDataAdapter(strSql, Common.con)
                da.Fill(ds)
            End If
            Dim i As Integer
            BioPort = Convert.ToInt32(ds.Tables(0).Rows(i).Item("BioPort").ToString.Trim)
            ZKPort = Convert.ToInt32(ds.Tables(0).Rows(i).Item("ZKPort").ToString.Trim)
            Ultra800Port = Convert.ToInt32(ds.Tables(0).Rows(i).Item("Ultra800Port").ToString.Trim)
            Try
                Bio1EcoPort = Convert.ToInt32(ds.Tables(0).Rows(i).Item("Bio1EcoPort").ToString.Trim)
            Catch ex As Exception
                Bio1EcoPort = 10003
            End Try
            Try
                TF01Port = Convert.ToInt32(ds.Tables(0).Rows(i).Item("TF01Port").ToString.Trim)
            Catch ex As Exception
                TF01Port = 7788
            End Try
            Try
                TWIR102Port = Convert.ToInt32(ds.Tables(0).Rows(i).Item("TWIR102Port").ToString.Trim)
            Catch ex As Exception
                TWIR102Port = 15000
            End Try
            Try
                Bio2Port = Convert.ToInt32(ds.Tables(0).Rows(i).Item("Bio2Port").ToString.Trim)
            Catch ex As Exception
                Bio2Port = 5005
            End Try
            Try
                AIPort = Convert.ToInt32(ds.Tables(0).Rows(i).Item("AIPort").ToString.Trim)
            Catch ex As Exception
                AIPort = 7009
            End Try

            m_Running = False
            m_userIdList = New List(Of Long)

            lblTotal.Text = "Total : 0"
            sysIp = GetIP()
            StartRealTime()
        Catch ex As Exception
            Common.LogPost("Device Real Time Log Download Start Error: " & ex.Message)
            XtraMessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub XtraRealTimePunches_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        SidePanel3.Width = (Me.Width * 80) / 100
        PictureEdit.Width = SidePanel1.Width
        PictureEdit.Height = (SidePanel1.Height * 3) / 4
    End Sub
    Private Sub XtraRealTimePunches_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If XtraMessageBox.Show(ulf, "<size=10>Are you sure to stop Real Time Monitor?</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim port As Integer = 0
            port = BioPort
            If mbOpenFlag Then
                AxRealSvrOcxTcp1.CloseNetwork(port)
                mbOpenFlag = False
            End If

            Try
                Try
                    tcpServer1.Close()
                Catch ex As Exception
                End Try
            Catch ex As Exception
            End Try

            Try
                Dim ientsent As Integer = B100Demo.B100API.F_StopRecord()
            Catch ex As Exception
            End Try
            Try
                TimerBioEco.Enabled = False
                HSeriesSampleCSharp.SyFunctions.CmdEndDetectionNewDailyEntryRecord()
            Catch ex As Exception
            End Try

            Try
                AxFPCLOCK_Svr1.CloseNetwork(TF01Port)
            Catch ex As Exception
            End Try

            Try
                TcpServerUltra800.Close()
            Catch ex As Exception
            End Try


            Try
                If m_Running Then
                    m_Running = False
                    m_StopEvent.WaitOne()
                    m_userIdList = Nothing
                End If
            Catch ex As Exception
            End Try
            Try
                [stop] = True
                httpListener.Close()
            Catch ex As Exception
            End Try
            Common.LogPost("Device Real Time Log Download End")
        Else
            e.Cancel = True
        End If
    End Sub
    Public Shared Function GetStringVerifyMode(ByVal nVerifyMode As Integer) As String
        Dim sVerifyMode As String = ""
        Dim i As Integer
        Dim iLen As Integer = 4
        Dim lp1 As Integer
        Dim lp2 As Integer
        Dim bArr(iLen - 1) As Byte
        bArr = BitConverter.GetBytes(nVerifyMode)

        For i = iLen - 1 To 0 Step -1
            lp2 = bArr(i)
            lp1 = bArr(i)
            lp1 = lp1 And &HF0
            lp2 = lp2 And &HF
            lp1 = lp1 >> 4
            If lp1 = 0 Then Exit For
            If i < iLen - 1 Then
                sVerifyMode = sVerifyMode + "+"
            End If
            Select Case lp1
                Case 1
                    sVerifyMode = sVerifyMode + "FP"
                Case 2
                    sVerifyMode = sVerifyMode + "PASS"
                Case 3
                    sVerifyMode = sVerifyMode + "CARD"
                Case 4
                    sVerifyMode = sVerifyMode + "FACE"
                Case 5
                    sVerifyMode = sVerifyMode + "VEIN"
                Case 6
                    sVerifyMode = sVerifyMode + "IRIS"
            End Select
            If lp2 = 0 Then Exit For
            sVerifyMode = sVerifyMode + "+"
            Select Case lp2
                Case 1
                    sVerifyMode = sVerifyMode + "FP"
                Case 2
                    sVerifyMode = sVerifyMode + "PASS"
                Case 3
                    sVerifyMode = sVerifyMode + "CARD"
                Case 4
                    sVerifyMode = sVerifyMode + "FACE"
                Case 5
                    sVerifyMode = sVerifyMode + "VEIN"
                Case 6
                    sVerifyMode = sVerifyMode + "IRIS"
            End Select
        Next
        If sVerifyMode = "" Then sVerifyMode = "--"
        Return sVerifyMode
    End Function
    Public Shared Sub GetIoModeAndDoorMode(ByVal nIoMode As Integer, ByRef vIoMode As Integer, ByRef vDoorMode As Integer)
        Dim i As Integer
        Dim iLen As Integer = 4
        Dim bArr(iLen - 1) As Byte
        Dim bArrTmp(iLen - 1) As Byte

        bArr = BitConverter.GetBytes(nIoMode)

        vIoMode = bArr(0)
        For i = 0 To (3 - 1)
            bArrTmp(i) = bArr(i + 1)
        Next
        bArrTmp(3) = 0
        vDoorMode = BitConverter.ToInt32(bArrTmp, 0)
    End Sub

    Public Shared Function GetLong(ByVal asVal As String) As Long
        Dim ret As Long
        Try
            ret = Convert.ToInt64(asVal)
        Catch
            ret = 0
        End Try
        Return ret
    End Function

    Public Shared Function GetInt(ByVal asVal As String) As Integer
        Dim ret As Integer
        Try
            ret = Convert.ToInt32(asVal)
        Catch
            ret = 0
        End Try
        Return ret
    End Function
    Public Shared Function StringToByteArray(hex As String) As Byte()
        Return Enumerable.Range(0, hex.Length).Where(Function(x) x Mod 2 = 0).[Select](Function(x) Convert.ToByte(hex.Substring(x, 2), 16)).ToArray()
    End Function
    Private Sub doortestbio()
        TextEdit1.Text = "{""device_port"":5005,""emergency"":""yes"",""fk_device_id"":""1"",""io_mode"":""On Duty"",""io_time"":""20200918154148"",""log_id"":""0"",""serial_number"":""IXVAZA9632803200124"",""user_id"":""1000627"",""verify_mode"":""CARD""}"
        Dim strResult As String = TextEdit1.Text
        Dim strResult1 As String = strResult

        Dim iter As Char = strResult1(strResult1.Length - 1)
        If iter = """" Then
            strResult = strResult1.Substring(0, strResult1.Length - 1)
        End If

        Dim json As Newtonsoft.Json.Linq.JObject = JObject.Parse(strResult)
        Dim Log_id As String = json("log_id").ToString
        Dim User_id As String = json("user_id").ToString
        Dim Fk_device_id As String = json("fk_device_id").ToString
        Dim Verify_mode As String = json("verify_mode").ToString
        If Verify_mode = "FP" Then
            Verify_mode = 1
        ElseIf Verify_mode.ToLower = "card" Then
            Verify_mode = 3
        ElseIf Verify_mode.ToLower = "face" Then
            Verify_mode = 20
        End If

        Dim io_mode As String = json("io_mode").ToString
        Dim io_time As String = json("io_time").ToString
        Dim py_time As String = io_time.Substring(0, 4) & "-" & io_time.Substring(4, 2) & "-" & io_time.Substring(6, 2) & " " & io_time.Substring(8, 2) & ":" & io_time.Substring(10, 2) & ":" & io_time.Substring(12, 2)
        fnCount = fnCount + 1
        Dim ret As New Newtonsoft.Json.Linq.JObject
        ret.Add("log_id", Log_id)
        ret.Add("result", "OK")

        funcShowGeneralLogDataToGrid(User_id, Verify_mode, 1, Convert.ToDateTime(py_time), True, "", 1, 1, "", "", "Bio", "")

    End Sub

#Region "Real time"
    Private Sub StartRealTime()
        Dim port As Integer = 0
        Dim serError As Integer = 0
        Dim serErrorCode As Integer = 0
        Dim serIsOpen As Integer = 0
        Try
            port = BioPort
            serError = AxRealSvrOcxTcp1.OpenNetwork(port)
            If serError = 1 Then
                mbOpenFlag = True
            Else
            End If

        Catch
        End Try

        openTcpPort()
        listening = True

        startTWIR()
        lblTotal.Text = "Total : 0"
        SetupLogListview()
        startBioEco()
        StartTF01()
        StartBio2()

        StartAI()
    End Sub
    Private Sub StartAI()
        Try
            If AIPort = 0 Then
                [stop] = True
                httpListener.Close()
                Return
            End If
            [stop] = False
            httpListener.AuthenticationSchemes = AuthenticationSchemes.Anonymous
            httpListener.Prefixes.Add(String.Format("http://*:{0}/", AIPort))
            httpListener.Start()
            Receive()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Receive()
        If [stop] = False Then
            httpListener.BeginGetContext(New AsyncCallback(AddressOf EndReciver), Nothing)
        End If
    End Sub
    Private Sub EndReciver(ByVal ar As IAsyncResult)
        If [stop] = False Then
            Dim context As HttpListenerContext = httpListener.EndGetContext(ar)
            Dispather(context)
            Receive()
        End If
    End Sub
    Dim httpListener As New HttpListener()
    Dim listening As Boolean = False
    Dim OPERLOGStamp As String = "0"
    Dim USERINFOStamp As String = "0"
    Dim ATTPHOTOStamp As String = "0"
    Dim fingertmpStamp As String = "0"
    Dim strImageNumber As String = ""
    Dim PathofImage As String = ""
    Dim machine As String = ""

    Dim flagDownLoadPause As Boolean = False
    Dim flagDownLoadResume As Boolean = False
    Dim flagreboot As Boolean = False
    Dim flagshell As Boolean = False
    Dim flagcheck As Boolean = False
    Dim flaginfo As Boolean = False
    Dim flagoption As Boolean = False
    Dim flagclear As Boolean = False
    Dim flagupduserinfo As Boolean = False
    Dim flagunlock As Boolean = False
    Dim flagdeluserinfo As Boolean = False
    Dim flagsendbell As Boolean = False
    Dim flagdeluserpic As Boolean = False
    Dim flagsetuserpic As Boolean = False
    Dim deluserpicinput As String = ""
    Dim setuserpicinput As String = ""
    Dim shellinput As String = ""
    Dim optioninput As String = ""
    Dim clearinput As String = ""
    Dim upduserinfoinput As String = ""
    Dim deluserinfoinput As String = ""

#End Region

#Region "Real time Instance declaration"

    Dim fnCount As Integer = 0

#End Region

End Class
