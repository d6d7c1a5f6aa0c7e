' A form for editing the stored menu items of one meal type, coded B, D or L, for a date. On load,
' and whenever a meal checkbox changes, it fills the list box with today's rows from tblmenu. The
' user adds or removes items in the list only, and saving deletes the stored rows for the chosen
' date and meal type, then inserts each list entry as a new row. Every query goes either to an
' Access database through con1 or to a SQL Server one through con, chosen by servername, with
' dates written as yyyy-MM-dd.
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Public Class XtraCanteenMealMenu
    Dim ulf As UserLookAndFeel
    Dim cmd1 As OleDb.OleDbCommand
    Dim cmd As SqlCommand

    Private Sub XtraCanteenMealMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Size and splitter position come from the shared NavWidth, NavHeight and SplitterPosition
        ' values, not from the designer.
        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        ' ulf is passed to each XtraMessageBox.Show call so the messages use this skin, and
        ' AllowHtmlText lets the size tags in them render.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        loadList()
    End Sub
    ''' <summary>
    ''' Loads today's stored items for the selected meal type into the list and resets the date to today.
    ''' The list is not cleared first, so calling this again appends the same items a second time.
    ''' </summary>
    Sub loadList()
        ' The query below uses Now rather than DateEdit3, so the list always shows today's stored
        ' items, whatever date was picked earlier.
        DateEdit3.DateTime = Now
        Dim mstrsq As String
        Dim sda As SqlDataAdapter
        Dim ds1 As New DataSet
        Dim da1 As OleDb.OleDbDataAdapter
        If servername = "Access" Then
            ' The Access branch runs tblmenu_date through FORMAT to compare it as text with the
            ' day string, while the SQL Server branch compares the column directly with the
            ' string.
            mstrsq = "select * from tblmenu where FORMAT(tblmenu_date,'yyyy-MM-dd')='" & Now.ToString("yyyy-MM-dd") & "' and tblmenu_mealtype=@MealType"
            da1 = New OleDb.OleDbDataAdapter(mstrsq, con1)
            da1.SelectCommand.Parameters.AddWithValue("@MealType", SelectedMealType())
            da1.Fill(ds1)
        Else
            mstrsq = "select * from tblmenu where tblmenu_date='" & Now.ToString("yyyy-MM-dd") & "' and tblmenu_mealtype=@MealType"
            sda = New SqlDataAdapter(mstrsq, con)
            sda.SelectCommand.Parameters.AddWithValue("@MealType", SelectedMealType())
            sda.Fill(ds1)
        End If

        If ds1.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                ' Items are trimmed for display, matching the trim applied when they are inserted.
                ListBoxControl1.Items.Add(ds1.Tables(0).Rows(i).Item("tblmenu_item").ToString.Trim)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The first checked box wins, in the order B, D, L. With none checked it returns an empty
    ''' string, the same fallback the save handler uses through If(Mealtype, "").
    ''' </summary>
    Private Function SelectedMealType() As String
        If CheckEditBF.Checked Then Return "B"
        If CheckEditD.Checked Then Return "D"
        If CheckEditL.Checked Then Return "L"
        Return ""
    End Function

    Private Sub CheckEditMeal_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditBF.CheckedChanged, CheckEditD.CheckedChanged, CheckEditL.CheckedChanged
        ' CheckedChanged can fire while the controls are initialised, before Load has run, and
        ' Load calls loadList itself.
        If Not Me.IsHandleCreated Then Exit Sub
        ' Clearing here keeps loadList from appending a second copy of the items on each switch.
        ListBoxControl1.Items.Clear()
        loadList()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Whitespace-only input is rejected, but the text is added untrimmed and is only trimmed
        ' at save time.
        If TextEdit1.Text.Trim = "" Then
            Exit Sub
        End If
        ListBoxControl1.Items.Add(TextEdit1.Text)
        TextEdit1.Text = ""
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' SelectedIndex is -1 when nothing is selected, and RemoveAt would then throw.
        If ListBoxControl1.SelectedIndex < 0 Then
            Exit Sub
        End If
        ListBoxControl1.Items.RemoveAt(ListBoxControl1.SelectedIndex)

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Mealtype stays Nothing if no box is checked, and each parameter below turns that into an
        ' empty string.
        Dim MenuDate = DateEdit3.DateTime
        Dim Mealtype As String
        If CheckEditBF.Checked = True Then
            Mealtype = "B"
        ElseIf CheckEditD.Checked = True Then
            Mealtype = "D"
        ElseIf CheckEditL.Checked = True Then
            Mealtype = "L"
        End If
        ' This check comes before any delete, so an empty list never removes stored rows.
        If ListBoxControl1.Items.Count <= 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please Add menu Items</size>", "<size=9>Error</size>")
            Exit Sub
        End If

        Dim strsql As String
        If servername = "Access" Then
            ' The delete matches on date and meal type, so saving one meal replaces only that meal's
            ' items for that day.
            strsql = "delete from tblmenu where FORMAT(tblmenu_date,'yyyy-MM-dd')='" & DateEdit3.DateTime.ToString("yyyy-MM-dd") & "' and tblmenu_mealtype=@MealType"
            ' Each command opens the shared connection only if it is closed and closes it
            ' afterwards, so it is left closed between calls.
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            cmd1 = New OleDb.OleDbCommand(strsql, con1)
            cmd1.Parameters.AddWithValue("@MealType", If(Mealtype, ""))
            cmd1.ExecuteNonQuery()
            If con1.State <> ConnectionState.Closed Then
                con1.Close()
            End If
        Else
            strsql = "delete from tblmenu where tblmenu_date='" & DateEdit3.DateTime.ToString("yyyy-MM-dd") & "' and tblmenu_mealtype=@MealType"
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            cmd = New SqlCommand(strsql, con)
            cmd.Parameters.AddWithValue("@MealType", If(Mealtype, ""))
            cmd.ExecuteNonQuery()
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
        End If


        ' Each item gets its own open, insert and close with no transaction. An exception partway
        ' through leaves the delete done and only the earlier items inserted.
        For i As Integer = 0 To ListBoxControl1.Items.Count - 1
            strsql = "Insert into tblmenu(tblmenu_date,tblmenu_item,tblmenu_mealtype) values(@MenuDate,@MenuItem,@MealType)"

            If servername = "Access" Then
                If con1.State <> ConnectionState.Open Then
                    con1.Open()
                End If
                cmd1 = New OleDb.OleDbCommand(strsql, con1)
                ' The date goes in as a yyyy-MM-dd string, the same form that loadList and the
                ' delete compare against.
                cmd1.Parameters.AddWithValue("@MenuDate", MenuDate.ToString("yyyy-MM-dd"))
                cmd1.Parameters.AddWithValue("@MenuItem", ListBoxControl1.Items(i).ToString.Trim)
                cmd1.Parameters.AddWithValue("@MealType", If(Mealtype, ""))
                cmd1.ExecuteNonQuery()
                If con1.State <> ConnectionState.Closed Then
                    con1.Close()
                End If
            Else
                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If
                cmd = New SqlCommand(strsql, con)
                cmd.Parameters.AddWithValue("@MenuDate", MenuDate.ToString("yyyy-MM-dd"))
                cmd.Parameters.AddWithValue("@MenuItem", ListBoxControl1.Items(i).ToString.Trim)
                cmd.Parameters.AddWithValue("@MealType", If(Mealtype, ""))
                cmd.ExecuteNonQuery()
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
            End If
        Next

        XtraMessageBox.Show(ulf, "<size=10>Saved Successfuly</size>", "<size=9>Success</size>")
    End Sub
End Class
