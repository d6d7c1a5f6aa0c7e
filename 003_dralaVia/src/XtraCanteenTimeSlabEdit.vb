' Edits one row of tblTimeSlab, which holds a slab ID (the Shift column), a start and end time and
' a one-letter meal type. On load, the key copied from XtraCanteenTimeSlab.GpId picks the mode: an
' empty key means a new slab and the fields get defaults, otherwise that row is read and shown.
' Saving checks the ID and times, compares them with the other stored slabs for duplicates and
' overlaps, and then inserts or updates. Every query goes through OleDb on Common.con1 when
' Common.servername is "Access", and through SqlClient on Common.con otherwise.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Public Class XtraCanteenTimeSlabEdit
    ''' <summary>
    ''' Key of the slab being edited, or empty when adding. It decides load versus defaults, which
    ''' rows the overlap check reads, and insert versus update.
    ''' </summary>
    Private GrpId As String
    Dim ulf As UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDb.OleDbCommand
    Public Sub New()
        InitializeComponent()
        ' ulf is passed to every message box, so the dialogs share this form's skin.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        ' Needed so the <size=..> tags in the message texts are rendered rather than shown as
        ' text.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub
    Private Sub XtraCanteenTimeSlabEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GrpId = XtraCanteenTimeSlab.GpId
        If GrpId.Length = 0 Then
            setDefault()
        Else
            loadData()
        End If
    End Sub
    Private Sub setDefault()
        TextEditBFEnd.Text = "00:00"
        TextEditBFStrt.Text = "00:00"
        TextEditDEnd.Text = "00:00"
        TextEditDStrt.Text = "00:00"
        TextEditLEnd.Text = "00:00"
        TextEditLStrt.Text = "00:00"
        TextEditShift.Text = ""
    End Sub
    Private Sub loadData()
        Dim sSql As String
        sSql = "select * from tblTimeSlab where Shift = @Shift"

        Dim sda As SqlDataAdapter
        Dim oda As OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        ' OleDb binds parameters by position, not by name, so the single @Shift works in both
        ' branches.
        If Common.servername = "Access" Then
            oda = New OleDb.OleDbDataAdapter(sSql, Common.con1)
            oda.SelectCommand.Parameters.AddWithValue("@Shift", GrpId)
            oda.Fill(ds)
        Else
            sda = New SqlDataAdapter(sSql, Common.con)
            sda.SelectCommand.Parameters.AddWithValue("@Shift", GrpId)
            sda.Fill(ds)
        End If

        If ds.Tables(0).Rows.Count > 0 Then
            TextEditShift.Text = ds.Tables(0).Rows(0)("SHIFT").ToString.Trim
            ' An empty BStart shows as 00:00. Otherwise the stored value is parsed and only its
            ' hour and minute are kept, so a stored time of 07:30:00 shows as 07:30.
            TextEditBFStrt.Text = If(ds.Tables(0).Rows(0)("BStart").ToString.Trim = "", "00:00", Convert.ToDateTime(ds.Tables(0).Rows(0)("BStart").ToString.Trim).ToString("HH:mm"))
            TextEditBFEnd.Text = If(ds.Tables(0).Rows(0)("BEnd").ToString.Trim = "", "00:00", Convert.ToDateTime(ds.Tables(0).Rows(0)("BEnd").ToString.Trim).ToString("HH:mm"))
            ' Maps B, L and D to combo indexes 0, 1 and 2. Any other code leaves the current
            ' selection unchanged.
            If ds.Tables(0).Rows(0)("MealType").ToString.Trim = "B" Then
                ComboBoxEdit1.SelectedIndex = 0
            ElseIf ds.Tables(0).Rows(0)("MealType").ToString.Trim = "L" Then
                ComboBoxEdit1.SelectedIndex = 1
            ElseIf ds.Tables(0).Rows(0)("MealType").ToString.Trim = "D" Then
                ComboBoxEdit1.SelectedIndex = 2
            End If

        Else
            setDefault()
        End If
    End Sub
    
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim sMealType As String
        ' An empty slab ID stops the save before any time is parsed.
        If TextEditShift.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Break fast Start Time cannot be greater than End Time</size>", "<size=9>Error</size>")
            TextEditShift.Select()
            Exit Sub
        Else
            ' Reverse of the load mapping. Any index other than 0 or 1, including -1 when nothing
            ' is selected, is saved as D.
            If ComboBoxEdit1.SelectedIndex = 0 Then
                sMealType = "B"
            ElseIf ComboBoxEdit1.SelectedIndex = 1 Then
                sMealType = "L"
            Else
                sMealType = "D"
            End If
            Dim sShift As String
            sShift = TextEditShift.Text.Trim
            Dim dateStartB, dateEndB As DateTime
            ' Both times get today's date so they compare as times of day. Since start must come
            ' before end, a slab cannot cross midnight: 22:00 to 02:00 is rejected by the next
            ' check.
            dateStartB = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " " & TextEditBFStrt.Text.Trim)
            dateEndB = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " " & TextEditBFEnd.Text.Trim)
            Dim sSql As String = "select top 1 shift from tblTimeSlab ORDER by Shift desc"
            Dim sda1MaxCard As SqlDataAdapter
            Dim oda1MaxCard As OleDb.OleDbDataAdapter
            Dim ds1Max As New DataSet
            If Common.servername = "Access" Then
                oda1MaxCard = New OleDb.OleDbDataAdapter(sSql, Common.con1)
                oda1MaxCard.Fill(ds1Max)
            Else
                sda1MaxCard = New SqlDataAdapter(sSql, Common.con)
                sda1MaxCard.Fill(ds1Max)
            End If

            If dateStartB > dateEndB Then
                XtraMessageBox.Show(ulf, "<size=10>Start Time cannot be greater than End Time</size>", "<size=9>Error</size>")
                TextEditBFStrt.Select()
                Exit Sub
            End If
            If dateStartB = dateEndB Then
                XtraMessageBox.Show(ulf, "<size=10>Start Time and End Time cannot be same</size>", "<size=9>Error</size>")
                TextEditBFStrt.Select()
                Exit Sub
            End If

            'Validate slab 
            Dim sSqlCard As String
            ' When editing, the slab's own row is left out so it does not clash with itself.
            If GrpId.Length = 0 Then
                sSqlCard = "select * from tblTimeSlab "
            Else
                sSqlCard = "select * from tblTimeSlab where shift <> @Shift"
            End If

            Dim sda1Card As SqlDataAdapter
            Dim oda1Card As OleDb.OleDbDataAdapter
            Dim ds1Card As New DataSet
            If Common.servername = "Access" Then
                oda1Card = New OleDb.OleDbDataAdapter(sSqlCard, Common.con1)
                If GrpId.Length <> 0 Then oda1Card.SelectCommand.Parameters.AddWithValue("@Shift", GrpId)
                oda1Card.Fill(ds1Card)
            Else
                sda1Card = New SqlDataAdapter(sSqlCard, Common.con)
                If GrpId.Length <> 0 Then sda1Card.SelectCommand.Parameters.AddWithValue("@Shift", GrpId)
                sda1Card.Fill(ds1Card)
            End If

            If ds1Card.Tables(0).Rows.Count > 0 Then
                For t As Integer = 0 To ds1Card.Tables(0).Rows.Count - 1
                    ' A stored ID equal to the entered one after trimming stops the save. When
                    ' editing, the slab's own row has already been left out of this list.
                    If sShift = ds1Card.Tables(0).Rows(t)("Shift").ToString.Trim Then
                        XtraMessageBox.Show(ulf, "<size=10>Slab ID already exists</size>", "<size=9>Error</size>")
                        TextEditShift.Select()
                        Exit Sub
                    End If
                    Dim TimeStartCardB, TimeEndCardB As DateTime
                    ' Each stored time is cut to HH:mm:00 and moved to today's date, so it
                    ' compares with the entered times whatever date it was saved with.
                    TimeStartCardB = Convert.ToDateTime(Now.ToString("yyyy-MM-dd ") & Convert.ToDateTime(ds1Card.Tables(0).Rows(t)("BStart").ToString.Trim).ToString("HH:mm:00"))
                    TimeEndCardB = Convert.ToDateTime(Now.ToString("yyyy-MM-dd ") & Convert.ToDateTime(ds1Card.Tables(0).Rows(t)("BEnd").ToString.Trim).ToString("HH:mm:00"))

                    ' The three tests catch a new start inside an existing slab, a new end inside
                    ' it, or a new range that encloses it. The bounds are inclusive, so touching
                    ' slabs conflict: with 07:00 to 09:00 stored, a new slab from 09:00 to 10:00
                    ' is rejected because 09:00 <= 09:00.
                    If ((dateStartB >= TimeStartCardB And dateStartB <= TimeEndCardB) Or (dateEndB >= TimeStartCardB And dateEndB <= TimeEndCardB) Or (dateStartB <= TimeStartCardB And dateEndB >= TimeEndCardB)) Then
                        XtraMessageBox.Show(ulf, "<size=10>Time slab already defined</size>", "<size=9>Error</size>")
                        TextEditBFStrt.Select()
                        Exit Sub
                    End If
                Next
            End If

            Dim sKey As String
            ' A new row is keyed on the entered ID. An update is keyed on the original GrpId and
            ' does not set Shift, so the ID text typed while editing is not written. Times are
            ' stored as full date-time strings that carry today's date.
            If GrpId.Length = 0 Then
                sKey = sShift
                sSql = "insert into tblTimeSlab (Shift, [BStart], [BEnd],[MealType]) values(@Shift, '" & dateStartB.ToString("yyyy-MM-dd HH:mm:ss") & "','" & dateEndB.ToString("yyyy-MM-dd HH:mm:ss") & "','" & sMealType & "')"
            Else
                sKey = GrpId
                sSql = "Update tblTimeSlab set BStart='" & dateStartB.ToString("yyyy-MM-dd HH:mm:ss") & "', BEnd='" & dateEndB.ToString("yyyy-MM-dd HH:mm:ss") & "', MealType='" & sMealType & "' where shift =@Shift"
            End If

            If Common.servername = "Access" Then
                ' The shared connection is opened only if needed and closed again after the single
                ' command.
                If Common.con1.State <> ConnectionState.Open Then
                    Common.con1.Open()
                End If
                cmd1 = New OleDb.OleDbCommand(sSql, Common.con1)
                cmd1.Parameters.AddWithValue("@Shift", sKey)
                cmd1.ExecuteNonQuery()
                If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
            Else
                If Common.con.State <> ConnectionState.Open Then
                    Common.con.Open()
                End If
                cmd = New SqlCommand(sSql, Common.con)
                cmd.Parameters.AddWithValue("@Shift", sKey)
                cmd.ExecuteNonQuery()
                If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
            End If
        End If
        ' Reached only after the write, since every failed check exits earlier.
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfuly</size>", "<size=9>Success</size>")
        Me.Close()
    End Sub

    
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
