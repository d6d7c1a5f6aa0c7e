' Keeps the canteen's breakfast, lunch and dinner start and end times and a meal-allowed flag,
' using Access through OleDb or SQL Server through SqlClient depending on Common.servername. On
' load the grid is bound to the time-slab table, and the six time boxes are filled from the first
' row of tblTimeSlab. Editing a grid row opens XtraCanteenTimeSlabEdit as a modal dialog, handing
' it the focused row's Shift through the shared GpId, and then refills the grid. One button saves
' the six times as an insert or an update, and the other writes the toggle state to
' tblMealSettings and Common.g_MealApplicable.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.LookAndFeel
Public Class XtraCanteenTimeSlab
    Private ulf As UserLookAndFeel
    Dim cmd1 As OleDbCommand
    Dim cmd As SqlCommand
    ''' <summary>
    ''' Shared so the edit dialog can read which Shift was focused; it is an empty string when no
    ''' row could be read.
    ''' </summary>
    Public Shared GpId As String
    Public Sub New()
        InitializeComponent()
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
        ' With Access the adapter keeps its designer connection string; otherwise it is pointed at
        ' Common.ConnectionString before any Fill runs.
        If Common.servername = "Access" Then
        Else
            TblTimeSlabTableAdapter.Connection.ConnectionString = Common.ConnectionString
        End If

    End Sub
    Private Sub XtraCanteenTimeSlab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        Me.SplitContainerControl1.Width = Me.SplitContainerControl1.Parent.Width
        ' The splitter sits at 85% of the parent width, so a 1000 px parent gives 850.
        Me.SplitContainerControl1.SplitterPosition = CInt(Me.SplitContainerControl1.Parent.Width * 85 / 100)
        Common.splitforMasterMenuWidth = Me.SplitContainerControl1.Width
        Common.SplitterPosition = SplitContainerControl1.SplitterPosition
        ' Access binds the tblTimeSlab1 table and its adapter, and SQL Server binds tblTimeSlab,
        ' so the grid shows whichever table matches the backend.
        If Common.servername = "Access" Then
            Me.TblTimeSlab1TableAdapter1.Fill(Me.CYNOTRADataSet.tblTimeSlab1)
            Me.GridControl1.DataSource = Me.CYNOTRADataSet.tblTimeSlab1
        Else
            Me.TblTimeSlabTableAdapter.Fill(Me.CYNOTRADataSet.tblTimeSlab)
            Me.GridControl1.DataSource = Me.CYNOTRADataSet.tblTimeSlab
        End If
        loadData()
    End Sub

    ''' <summary>
    ''' The built-in edit form is cancelled by e.Allow = False and replaced by the custom dialog.
    ''' </summary>
    Private Sub GridView1_EditFormShowing(ByVal sender As Object, ByVal e As EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            ' If no row is focused, row is Nothing and the indexer throws, so the catch leaves
            ' GpId empty.
            GpId = row("Shift").ToString.Trim

        Catch ex As Exception
            GpId = ""
        End Try
        e.Allow = False
        ' ShowDialog blocks until the dialog closes, so the refill below picks up whatever it
        ' saved.
        XtraCanteenTimeSlabEdit.ShowDialog()
        If Common.servername = "Access" Then
            Me.TblTimeSlab1TableAdapter1.Fill(Me.CYNOTRADataSet.tblTimeSlab1)
            Me.GridControl1.DataSource = Me.CYNOTRADataSet.tblTimeSlab1
        Else
            Me.TblTimeSlabTableAdapter.Fill(Me.CYNOTRADataSet.tblTimeSlab)
            Me.GridControl1.DataSource = Me.CYNOTRADataSet.tblTimeSlab
        End If
    End Sub

    ''' <summary>
    ''' For the Remove button, any answer but Yes sets e.Handled, which stops the grid from deleting
    ''' the row.
    ''' </summary>
    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Dim result As DialogResult = XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result <> System.Windows.Forms.DialogResult.Yes Then
                MyBase.Validate()
                e.Handled = True
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both adapters push their tables whichever backend is active, and the success message
    ''' follows.
    ''' </summary>
    Private Sub GridView1_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        Me.TblTimeSlab1TableAdapter1.Update(Me.CYNOTRADataSet.tblTimeSlab1)
        Me.TblTimeSlabTableAdapter.Update(Me.CYNOTRADataSet.tblTimeSlab)
        XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("deletesuccess", Common.cul) & "</size>", Common.res_man.GetString("msgsuccess", Common.cul))
    End Sub
    ''' <summary>
    ''' Each committed row edit is written back through both adapters at once.
    ''' </summary>
    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Me.TblTimeSlab1TableAdapter1.Update(Me.CYNOTRADataSet.tblTimeSlab1)
        Me.TblTimeSlabTableAdapter.Update(Me.CYNOTRADataSet.tblTimeSlab)
    End Sub

    ''' <summary>
    ''' Used when tblTimeSlab has no rows, so every box shows a valid time that the save button can
    ''' parse.
    ''' </summary>
    Private Sub setDefault()
        TextEditBFEnd.Text = "00:00"
        TextEditBFStrt.Text = "00:00"
        TextEditDEnd.Text = "00:00"
        TextEditDStrt.Text = "00:00"
        TextEditLEnd.Text = "00:00"
        TextEditLStrt.Text = "00:00"

    End Sub
    Private Sub loadData()
        Dim sSql As String = "select * from tblTimeSlab"
        Dim adapA As SqlDataAdapter
        Dim adap As OleDbDataAdapter

        Dim data As New DataSet()
        If Common.servername = "Access" Then
            adap = New OleDbDataAdapter(sSql, Common.con1)
            adap.Fill(data)
        Else
            adapA = New SqlDataAdapter(sSql, Common.con)
            adapA.Fill(data)
        End If

        ' Only the first row is read. With no rows, every box is
        ' reset to 00:00.
        If data.Tables(0).Rows.Count > 0 Then
            ' A null time value is shown as 00:00.
            TextEditBFStrt.Text = SlabTime(data.Tables(0).Rows(0)("BStart"))
            TextEditBFEnd.Text = SlabTime(data.Tables(0).Rows(0)("BEnd"))
            TextEditLStrt.Text = SlabTime(data.Tables(0).Rows(0)("LStart"))
            TextEditLEnd.Text = SlabTime(data.Tables(0).Rows(0)("LEnd"))
            TextEditDStrt.Text = SlabTime(data.Tables(0).Rows(0)("DStart"))
            TextEditDEnd.Text = SlabTime(data.Tables(0).Rows(0)("DEnd"))
        Else
            setDefault()
        End If
    End Sub

    ''' <summary>
    ''' Turns a stored date-time into 24-hour text, so a value at 1:05 PM gives "13:05". Null or
    ''' blank gives "00:00", and text that cannot be parsed throws from Convert.ToDateTime.
    ''' </summary>
    Private Function SlabTime(ByVal value As Object) As String
        If IsDBNull(value) OrElse value.ToString.Trim = "" Then
            Return "00:00"
        End If
        Return Convert.ToDateTime(value.ToString.Trim).ToString("HH:mm")
    End Function

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim shiftId As String
        ' The fixed shift code is used only when a new row is inserted.
        shiftId = "01"
        ' Each box is prefixed with today's date so it parses as a full timestamp: "08:30" becomes
        ' today at 08:30:00. Text that is not a time throws here, before anything is written.
        Dim BkStart As DateTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " " & TextEditBFStrt.Text.Trim)
        Dim BkEnd As DateTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " " & TextEditBFEnd.Text.Trim)
        Dim LStart As DateTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " " & TextEditLStrt.Text.Trim)
        Dim LEnd As DateTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " " & TextEditLEnd.Text.Trim)
        Dim DStart As DateTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " " & TextEditDStrt.Text.Trim)
        Dim DEnd As DateTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " " & TextEditDEnd.Text.Trim)

        Dim sSql As String = "select * from tblTimeSlab"
        Dim adapA As SqlDataAdapter
        Dim adap As OleDbDataAdapter

        Dim data As New DataSet()
        If Common.servername = "Access" Then
            adap = New OleDbDataAdapter(sSql, Common.con1)
            adap.Fill(data)
        Else
            adapA = New SqlDataAdapter(sSql, Common.con)
            adapA.Fill(data)
        End If
        ' With no rows, a single row is inserted. Otherwise the update has no WHERE clause, so
        ' every row in tblTimeSlab gets the same six times.
        If data.Tables(0).Rows.Count = 0 Then
            ' Times are written as yyyy-MM-dd HH:mm:ss text inside the statement.
            sSql = "insert into tblTimeSlab (Shift, [BStart], [BEnd], [LStart], [LEnd], [DStart], [DEnd]) values('" & shiftId & "', '" & BkStart.ToString("yyyy-MM-dd HH:mm:ss") & "','" & BkEnd.ToString("yyyy-MM-dd HH:mm:ss") & "','" & LStart.ToString("yyyy-MM-dd HH:mm:ss") & "','" & LEnd.ToString("yyyy-MM-dd HH:mm:ss") & "','" & DStart.ToString("yyyy-MM-dd HH:mm:ss") & "','" & DEnd.ToString("yyyy-MM-dd HH:mm:ss") & "')"
        Else
            sSql = "Update tblTimeSlab set BStart='" & BkStart.ToString("yyyy-MM-dd HH:mm:ss") & "', BEnd='" & BkEnd.ToString("yyyy-MM-dd HH:mm:ss") & "', LStart='" & LStart.ToString("yyyy-MM-dd HH:mm:ss") & "', LEnd='" & LEnd.ToString("yyyy-MM-dd HH:mm:ss") & "', DStart='" & DStart.ToString("yyyy-MM-dd HH:mm:ss") & "', DEnd='" & DEnd.ToString("yyyy-MM-dd HH:mm:ss") & "'"
        End If
        ' The shared connection is opened only if it is not already open, the statement runs, and
        ' the connection is then closed.
        If Common.servername = "Access" Then
            If Common.con1.State <> ConnectionState.Open Then
                Common.con1.Open()
            End If
            cmd1 = New OleDbCommand(sSql, Common.con1)
            cmd1.ExecuteNonQuery()
            If Common.con1.State Then
                Common.con1.Close()
            End If
        Else
            If Common.con.State <> ConnectionState.Open Then
                Common.con.Open()
            End If
            cmd = New SqlCommand(sSql, Common.con)
            cmd.ExecuteNonQuery()
            If Common.con.State Then
                Common.con.Close()
            End If
        End If
        ' The message is shown only if ExecuteNonQuery did not throw.
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfuly</size>", "<size=9>Success</size>")

    End Sub

    ''' <summary>
    ''' Saves the toggle as "Y" when on and "N" when off.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Dim Allow As String
        If ToggleSwitch1.IsOn = True Then
            Allow = "Y"
        Else
            Allow = "N"
        End If
        ' With no WHERE clause, every row of tblMealSettings gets the same Allowed value.
        Dim sSql As String = "update tblMealSettings set Allowed='" & Allow & "'"

        If Common.servername = "Access" Then
            If Common.con1.State <> ConnectionState.Open Then
                Common.con1.Open()
            End If
            cmd1 = New OleDbCommand(sSql, Common.con1)
            cmd1.ExecuteNonQuery()
            If Common.con1.State Then
                Common.con1.Close()
            End If
        Else
            If Common.con.State <> ConnectionState.Open Then
                Common.con.Open()
            End If
            cmd = New SqlCommand(sSql, Common.con)
            cmd.ExecuteNonQuery()
            If Common.con.State Then
                Common.con.Close()
            End If
        End If
        ' The flag is copied into the shared Common field only after the database write succeeds.
        Common.g_MealApplicable = Allow
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfuly</size>", "<size=9>Success</size>")

    End Sub
End Class
