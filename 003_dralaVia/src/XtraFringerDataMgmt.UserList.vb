' Reads the user records held on a connected device and on the local template table, and shows a
' stored face image for a chosen user. GetUserList opens a user search on the session in
' m_LoginID, pages through the results into userInfoList, then stops the search and frees its
' native buffer. Double-clicking the user grid copies the focused row's enroll number and name
' into form fields and, for face entries, loads the stored face bytes into a photo dialog. The
' report button joins fptable to tblMachine, labels each template slot and fills the form-level
' tbl before opening the report grid.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports System.Drawing.Printing
Imports System.IO
Imports Newtonsoft.Json
Imports System.Net.Http
Imports Newtonsoft.Json.Linq
Imports System.Runtime.InteropServices
Imports EMRAPI.AxisElite
Imports System.Web

Imports AlraTo.DAOLib
Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Test"


    ''' <summary>
    ''' Fills userInfoList from the device in batches of QueryNum records, reusing one unmanaged
    ''' buffer for every batch; DeviceMode is not read.
    ''' </summary>
    Private Sub GetUserList(ByVal DeviceMode As String)
        Try
            Dim inTime As NET_IN_USERINFO_START_FIND = New NET_IN_USERINFO_START_FIND()
            ' The SDK structures carry their own byte size, taken from Marshal.SizeOf, so each
            ' must be set before the structure is passed to native code.
            inTime.dwSize = Marshal.SizeOf(GetType(NET_IN_USERINFO_START_FIND))

            Dim outTime As NET_OUT_USERINFO_START_FIND = New NET_OUT_USERINFO_START_FIND()
            outTime.dwSize = Marshal.SizeOf(GetType(NET_OUT_USERINFO_START_FIND))

            outTime.nTotalCount = 0
            outTime.nCapNum = 50

            ' The returned handle is kept in m_FindUserID because every later find call and
            ' StopFindUserInfo need it; IntPtr.Zero means the search did not start.
            m_FindUserID = NETClient.StartFindUserInfo(m_LoginID, inTime, outTime, m_WaitTime)

            If IntPtr.Zero = m_FindUserID Then
                MessageBox.Show(NETClient.GetLastError())
                Return
            End If

            ' The list is cleared only after the search starts, so a failed start leaves the
            ' previous contents in place.
            userInfoList.Clear()

            Dim inInfo As NET_IN_USERINFO_DO_FIND = New NET_IN_USERINFO_DO_FIND()
            inInfo.dwSize = Marshal.SizeOf(GetType(NET_IN_USERINFO_DO_FIND))
            ' The requested count and the output capacity are both QueryNum, so a batch never
            ' holds more records than the buffer below can store.
            inInfo.nCount = QueryNum
            Dim outInfo As NET_OUT_USERINFO_DO_FIND = New NET_OUT_USERINFO_DO_FIND()
            outInfo.dwSize = Marshal.SizeOf(GetType(NET_OUT_USERINFO_DO_FIND))
            outInfo.nMaxNum = QueryNum

            Dim userInfoArray As NET_ACCESS_USER_INFO() = New NET_ACCESS_USER_INFO(outInfo.nMaxNum - 1) {}

            Dim pNetUserInfo As IntPtr = IntPtr.Zero
            ' One contiguous native block holds QueryNum records side by side; it is released at
            ' the end of the Try.
            pNetUserInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * outInfo.nMaxNum)

            Dim i As Integer

            ' Each slot gets the default structure copied in, or is zero-filled byte by byte, so
            ' the device writes into initialized memory.
            For n As Integer = 0 To outInfo.nMaxNum - 1
                Dim ptr As IntPtr = pNetUserInfo + (n * Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)))
                If userInfoArray(n).[GetType]() Is GetType(NET_ACCESS_USER_INFO) Then
                    Marshal.StructureToPtr(userInfoArray(n), ptr, True)
                Else
                    For m As Integer = 0 To Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) - 1
                        Marshal.WriteByte(ptr, m, 0)
                    Next
                End If
            Next

            outInfo.pstuInfo = pNetUserInfo

            ' i is the index of the next record to fetch. With QueryNum 10 and 23 users, calls
            ' start at 0, 10, 20 and 23; the last returns 0 and ends the loop.
            i = 0
            While True
                inInfo.nStartNo = i

                ' A failed call ends the loop the same way an empty batch does, keeping whatever
                ' records were already added.
                If NETClient.DoFindUserInfo(m_FindUserID, inInfo, outInfo, m_WaitTime) Then
                    If outInfo.nRetNum > 0 Then
                        i = i + outInfo.nRetNum

                        For n As Integer = 0 To outInfo.nRetNum - 1
                            ' Record n sits n structure sizes past the buffer start;
                            ' PtrToStructure copies it into a managed value, so the list holds its
                            ' own copies once the buffer is reused or freed.
                            Dim outUserInfo As NET_ACCESS_USER_INFO = DirectCast(Marshal.PtrToStructure(IntPtr.Add(outInfo.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * n), GetType(NET_ACCESS_USER_INFO)), NET_ACCESS_USER_INFO)
                            userInfoList.Add(outUserInfo)
                        Next
                    Else
                        Exit While
                    End If
                Else
                    Exit While
                End If
            End While

            ' Any exception is reported in a message box.
            NETClient.StopFindUserInfo(m_FindUserID)
            Marshal.FreeHGlobal(pNetUserInfo)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Per-user enrollment values, including a string array of templates, kept together as one
    ''' value.
    ''' </summary>
    Private Structure Bio2EnrollData

        Public EMachineNumber As String

        Public EnrollNumber As String

        Public UserName As String

        Public Privilege As Integer

        Public Password As String

        Public Cardnumber As String

        Public ExtInfo As String

        Public Enable As Integer

        Public Template As String()

    End Structure

    Public Class pageInfo
        Public index As Integer
        Public length As Integer
        Public size As Integer
        Public total As Integer
    End Class

    ''' <summary>
    ''' One log record of a paged response. standard, tempUnit and temperature start as empty
    ''' strings rather than Nothing.
    ''' </summary>
    Public Class records
        Public aliveType As Integer
        Public id As String
        Public idcardNum As String
        Public identifyType As Integer
        Public isImgDeleted As Integer
        Public isPass As Boolean
        Public model As Integer
        Public name As String
        Public passTimeType As Integer
        Public path As String
        Public permissionTimeType As Integer
        Public personId As String
        Public recModeType As Integer
        Public recType As Integer
        Public standard As String = ""
        Public state As Integer
        Public tempUnit As String = ""
        Public temperature As String = ""
        Public temperatureState As String
        Public time As String
        Public type As Integer
    End Class

    Public Class data
        Public pageInfo As pageInfo
        ''' <summary>
        ''' Starts as an empty array, so code can loop over records even when none were assigned.
        ''' </summary>
        Public records As records() = New records(-1) {}
    End Class

    ''' <summary>
    ''' Response wrapper with status code, message, result, success flag and a paged data block.
    ''' </summary>
    Public Class AttlogUltra800
        Public code As String
        Public data As data
        Public msg As String
        Public result As Integer
        Public success As Boolean
    End Class

    ''' <summary>
    ''' Face response wrapper whose data member is an array of face entries instead of a paged
    ''' block.
    ''' </summary>
    Public Class FaceUltra800
        Public code As String
        Public data As Fdata()
        Public msg As String
        Public result As Integer
        Public success As Boolean
    End Class

    Public Class Fdata
        Public croplmgPath As String
        Public faceId As String
        Public feature As String
        Public featureKey As String
        Public path As String
        Public personId As String
        ''' <summary>
        ''' Declared without a type, so it is Object and can hold any value.
        ''' </summary>
        Public rect
    End Class

    Public Class UserDelete
        Public pass As String
        Public id As String
    End Class

    Public Class Ulra800UserUpload
        Public pass As String
        ''' <summary>
        ''' The person is created with the upload object, so callers can set its fields without
        ''' creating one first.
        ''' </summary>
        Public person As person = New person()
    End Class

    Public Class person
        Public id As String
        Public name As String
        Public idcardNum As String
        ''' <summary>
        ''' Defaults to an empty string instead of Nothing.
        ''' </summary>
        Public iDNumber As String = ""
    End Class

    Public Class UltraFaceUpload
        Public pass As String
        Public personId As String
        Public faceId As String
        Public imgBase64 As String

    End Class

    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        Try
            Try
                Dim UserId As String
                Dim MachineNumberC As String
                ' With no focused row this returns Nothing, and the next line throws; the handler
                ' then skips the message because dr1 is Nothing.
                Dim dr1 As DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)

                Try
                    UserId = dr1!EnrollNumber.ToString.Trim
                    ' EnrollNumber and UserName are form-level fields, so they are set even when
                    ' no photo is shown.
                    EnrollNumber = UserId
                    MachineNumberC = dr1!EMachineNumber.ToString.Trim

                    UserName = dr1!UserName.ToString.Trim

                    Dim type As String = dr1!DeviceType.ToString.Trim
                    Dim FingerNumber As String = dr1!FingerNumber.ToString.Trim

                    If UserId = "" Then
                        XtraMessageBox.Show(ulf, "<size=10>No User Selected</size>", "<size=9>Failed</size>")
                        Exit Sub
                    End If

                    ' Only these two device types with slot 50 have a face photo to show; every
                    ' other row just updates the fields above.
                    If (type.Trim = "TrueFace" Or type.Trim = "HTSeries") And FingerNumber.Trim = "50" Then
                        ' The implicit conversion throws for a non-numeric id. The catch below
                        ' then shows the error instead of a photo.
                        Dim UID As Integer = UserId.ToString.Trim
                        Dim sSql As String = ""
                        Dim ds2 As New DataSet
                        sSql = "SELECT Template_Face from fptable Where EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber "
                        If servername = "Access" Then
                            Dim da As New OleDbDataAdapter(sSql, Common.con1)
                            ' OleDb binds parameters by order, not by name, so these must be added
                            ' in the same order as they appear in the query.
                            da.SelectCommand.Parameters.AddWithValue("@EMachineNumber", MachineNumberC.Trim)
                            da.SelectCommand.Parameters.AddWithValue("@EnrollNumber", UserId)
                            da.Fill(ds2)
                        Else
                            Dim da As New SqlDataAdapter(sSql, Common.con)
                            da.SelectCommand.Parameters.AddWithValue("@EMachineNumber", MachineNumberC.Trim)
                            da.SelectCommand.Parameters.AddWithValue("@EnrollNumber", UserId)
                            da.Fill(ds2)
                        End If

                        If ds2.Tables(0).Rows.Count > 0 Then
                            ' Only the first matching row is used. A null Template_Face fails this
                            ' cast, and the error is shown.
                            Dim StoreBuff As Byte() = DirectCast(ds2.Tables(0).Rows(0)(0), Byte())
                            Dim frm As New XtraUserPhoto(StoreBuff)
                            frm.ShowDialog()
                        End If
                    End If

                Catch ex As Exception
                    ' A failed read clears the local id, so nothing later in the handler uses a
                    ' partial value.
                    UserId = ""
                    If dr1 IsNot Nothing Then
                        XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Failed</size>")
                    End If
                End Try

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click_1(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim objWriter As StreamWriter
        Dim Str As String
        Dim sSql As String
        Dim ix As Integer
        Dim DNo, DMach, DBranch, DUserid, DUser As String

        Try
            Str = ""
            Dim i As Integer
            Dim Str1 As String = " "
            Dim Path As String = My.Application.Info.DirectoryPath & "\Reports\dralaVia_" & Now.ToString("yyyyMMddHHmmss") + ".xls"
            Dim Rays As Integer = 1
            Dim RaysConsume = 1
            Dim Nodata As Boolean = False
            Dim ConString As String = ""

            ' Company names are loaded on demand when the field is still blank.
            If Len(Trim(g_CompanyNames)) = 0 Then
                GetCompanies()
            End If

            Dim ds1 As New DataSet
            If servername = "Access" Then
                ' Access compares the numeric value of ID_NO with EMachineNumber, while the SQL
                ' Server query joins the columns directly and returns every column.
                sSql = "select EMachineNumber,EnrollNumber,FingerNumber,UserName,tblmachine.branch from fptable,tblmachine where val(tblmachine.ID_NO)=fptable.EMachineNumber "
                Dim da1 As OleDbDataAdapter = New OleDbDataAdapter(sSql, Common.con1)
                da1.Fill(ds1)
            Else
                sSql = "select * from fptable,tblMachine where tblMachine.ID_NO=fptable.EMachineNumber "
                Dim da1 As SqlDataAdapter = New SqlDataAdapter(sSql, Common.con)
                da1.Fill(ds1)
            End If

            If ds1.Tables(0).Rows.Count < 1 Then
                ' When the report is being mailed, an empty result ends silently with no message
                ' box.
                If ReportMail = True Then
                Else
                    XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report</size>", "<size=9>dralaVia</size>")

                End If
                Exit Sub
            End If

            i = 1
            frodatetodatetoReportGrid = "Device User Template"
            i = i + 1

            Me.Cursor = Cursors.WaitCursor
            ' tbl and the title above are form-level fields, assigned before XtraReportGrid is
            ' shown.
            tbl = New DataTable()
            tbl.Columns.Add("Srl", GetType(System.String))
            tbl.Columns.Add("Machine No.", GetType(System.String))
            tbl.Columns.Add("Branch", GetType(System.String))
            tbl.Columns.Add("User Id", GetType(System.String))
            tbl.Columns.Add("User Name", GetType(System.String))
            tbl.Columns.Add("Type", GetType(System.String))
            ix = 0
            For j As Integer = 0 To ds1.Tables(0).Rows.Count - 1

                ix = ix + 1
                Dim mType As String = ""
                Try
                    ' The trimmed text is compared as a number: "3" gives FP, "10" PIN, "11" CARD,
                    ' "50" FACE, and "20" stays "20". Non-numeric text throws, so mType stays
                    ' blank.
                    If ds1.Tables(0).Rows(j)("FingerNumber").ToString.Trim < 10 Then
                        mType = "FP"
                    ElseIf ds1.Tables(0).Rows(j)("FingerNumber").ToString.Trim = 10 Then
                        mType = "PIN"
                    ElseIf ds1.Tables(0).Rows(j)("FingerNumber").ToString.Trim = 11 Then
                        mType = "CARD"
                    ElseIf ds1.Tables(0).Rows(j)("FingerNumber").ToString.Trim = 50 Then
                        mType = "FACE"
                    Else
                        mType = (ds1.Tables(0).Rows(j)("FingerNumber").ToString.Trim)
                    End If

                Catch ex As Exception

                End Try


                ' Srl is a running count from 1 over the joined rows, so it does not reflect any
                ' database key.
                tbl.Rows.Add(ix, ds1.Tables(0).Rows(j)("EMachineNumber").ToString.Trim, ds1.Tables(0).Rows(j)("branch").ToString.Trim, ds1.Tables(0).Rows(j)("EnrollNumber").ToString.Trim, ds1.Tables(0).Rows(j)("UserName").ToString.Trim, mType)
                Nodata = True
            Next


            Me.Cursor = Cursors.Default
            XtraReportGrid.ShowDialog()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Failed</size>")
        End Try
    End Sub


    ''' <summary>
    ''' Delegate type for any Sub that takes no arguments.
    ''' </summary>
    Public Delegate Sub invokeDelegate()

End Class
