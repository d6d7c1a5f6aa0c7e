' Resends stored punches to the parallel database on request, only when Common.IsParallel is Y.
' Punches from the chosen start time onward are read together with employee names. SQL Server
' reads MachineRawPunch and Access reads MachineRawPunchAll. The row count and query are appended
' to parallel.txt, and then each row goes through Common.parallelInsert. Rows that fail are
' counted, and the final message reports how many failed.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Partial Public Class XtraParallelSetting
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub BtnManualAdd_Click(sender As System.Object, e As System.EventArgs) Handles BtnManualAdd.Click
        If Common.IsParallel = "Y" Then
            Dim sSql As String
            Dim sda As SqlDataAdapter
            Dim sdaa As OleDbDataAdapter
            Dim dtm As DataSet = New DataSet
            sSql = "select * from MachineRawPunch, tblEmployee where machinerawpunch.PAYCODE=TblEmployee.PAYCODE and OFFICEPUNCH >='" + DateEditFrmDate.DateTime.ToString("yyyy-MM-dd HH:mm:ss") + "'"
            If Common.servername = "Access" Then
                ' Access compares the punch as text; the fixed-width, largest-unit-first pattern
                ' makes text order match time order.
                sSql = "select * from MachineRawPunchAll, tblEmployee where machinerawpunchAll.PAYCODE=TblEmployee.PAYCODE and FORMAT(OFFICEPUNCH,'yyyy-MM-dd HH:mm:ss') >='" + DateEditFrmDate.DateTime.ToString("yyyy-MM-dd HH:mm:ss") + "'"
                sdaa = New OleDbDataAdapter(sSql, Common.con1)
                sdaa.Fill(dtm)
            Else
                sda = New SqlDataAdapter(sSql, Common.con)
                sda.Fill(dtm)
            End If
            ' OpenOrCreate plus a seek to the end appends to parallel.txt, a path resolved against
            ' the current directory.
            Dim fs As New FileStream("parallel.txt", FileMode.OpenOrCreate, FileAccess.Write)
            Dim sw As New StreamWriter(fs)
            sw.BaseStream.Seek(0, SeekOrigin.End)
            sw.WriteLine(vbNewLine & dtm.Tables(0).Rows.Count & ", Manual" & ", " & sSql)
            sw.Flush()
            sw.Close()

            If dtm.Tables(0).Rows.Count > 0 Then
                Dim failCount As Integer = 0
                For i As Integer = 0 To dtm.Tables(0).Rows.Count - 1
                    Try

                        Dim cno As String = dtm.Tables(0).Rows(i)("CARDNO").ToString()
                        If IsNumeric(cno) Then
                            ' Passing through Double strips leading zeros from numeric card
                            ' numbers, as the upload screen does.
                            cno = Convert.ToDouble(cno)
                        End If
                        Dim inout As String = dtm.Tables(0).Rows(i)("INOUT").ToString()
                        Dim officepunch As String = dtm.Tables(0).Rows(i)("OFFICEPUNCH").ToString()
                        Dim ismanual As String = dtm.Tables(0).Rows(i)("ISMANUAL").ToString()
                        Dim mc As String = dtm.Tables(0).Rows(i)("MC_NO").ToString()
                        Dim pc As String = ""
                        Try
                            pc = dtm.Tables(0).Rows(i)("PAYCODE").ToString.Trim
                        Catch ex As Exception
                            ' When the join returns the column under its table-qualified name, the
                            ' plain lookup throws and this name is used instead.
                            pc = dtm.Tables(0).Rows(i)("tblEmployee.PAYCODE").ToString.Trim
                        End Try

                        XtraMasterTest.LabelControlStatus.Text = "Inserting " + pc + " " + Convert.ToDateTime(officepunch).ToString("yyyy-MM-dd HH:mm:ss")
                        Application.DoEvents()
                        ' A False result and an exception both count as one failure; only
                        ' exceptions are also written to parallel.txt.
                        If Not Common.parallelInsert(cno, pc, Convert.ToDateTime(officepunch), inout, ismanual, dtm.Tables(0).Rows(i)("EMPNAME").ToString.Trim, mc, dtm.Tables(0).Rows(i)("Temperature").ToString.Trim) Then
                            failCount += 1
                        End If

                    Catch ex As Exception
                        failCount += 1
                        Dim fsErr As New FileStream("parallel.txt", FileMode.OpenOrCreate, FileAccess.Write)
                        Dim swErr As New StreamWriter(fsErr)
                        swErr.BaseStream.Seek(0, SeekOrigin.End)
                        swErr.WriteLine(vbNewLine + ex.Message + ", Manual" + ", " + sSql)
                        swErr.Flush()
                        swErr.Close()
                    End Try
                Next
                XtraMasterTest.LabelControlStatus.Text = ""
                Application.DoEvents()
                If failCount = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Manual Insert Success</size>", "<size=9>dralaVia</size>")
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Manual Insert failed for " & failCount & " of " & dtm.Tables(0).Rows.Count & " records.</size>", "<size=9>dralaVia</size>")
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>No Records Available</size>", "<size=9>dralaVia</size>")
            End If
        End If
        ' The status label is cleared even when parallel mode is off and nothing ran.
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()

    End Sub

End Class
