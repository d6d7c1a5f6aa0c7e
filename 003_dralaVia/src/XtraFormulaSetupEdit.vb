' Provides a dialog that adds or edits one row of PAY_FORMULA, a single-letter CODE with its FORM
' text. On load it reads XtraFormulaSetup.FormulaId into frID. An empty id means add mode, where
' the code list offers only letters A to Z not yet present in the table. Otherwise the dialog is
' in edit mode: it loads that row's text and locks the code. Most buttons build the formula by
' appending their own caption to the text box. Save checks the input, then inserts or updates
' according to frID, using OleDb on Common.con1 when Common.servername is "Access" and SqlClient
' on Common.con otherwise.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Public Class XtraFormulaSetupEdit
    ''' <summary>
    ''' Skinned look-and-feel object passed to every XtraMessageBox.Show call, so error boxes take
    ''' the same "iMaginary" skin as the form.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand

    ''' <summary>
    ''' Code of the formula being edited, or empty when a new one is being added. It is set once in
    ''' Load and read again in Save to choose between INSERT and UPDATE.
    ''' </summary>
    Dim frID As String
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' HTML text must be allowed because the Save handler's messages use <size=...> tags, which
        ' would otherwise show as literal text.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub

    Private Sub XtraFormulaSetupEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller must set XtraFormulaSetup.FormulaId before this form loads, because Load
        ' reads it only once. Changing it afterwards has no effect on this instance.
        frID = XtraFormulaSetup.FormulaId
        If frID.Length = 0 Then
            SetDefaultValue()

        Else
            SetFormValue()
        End If
    End Sub
    ''' <summary>
    ''' Prepares add mode. The code list ends up with the letters that no PAY_FORMULA row uses yet,
    ''' with the first free letter selected and an empty formula.
    ''' </summary>
    Private Sub SetDefaultValue()
        ' Clearing first keeps the list from holding each letter twice if this method runs again
        ' on the same form.
        ComboBoxEditFrmCode.Properties.Items.Clear()

        ComboBoxEditFrmCode.Properties.Items.Add("A")
        ComboBoxEditFrmCode.Properties.Items.Add("B")
        ComboBoxEditFrmCode.Properties.Items.Add("C")
        ComboBoxEditFrmCode.Properties.Items.Add("D")
        ComboBoxEditFrmCode.Properties.Items.Add("E")
        ComboBoxEditFrmCode.Properties.Items.Add("F")
        ComboBoxEditFrmCode.Properties.Items.Add("G")
        ComboBoxEditFrmCode.Properties.Items.Add("H")
        ComboBoxEditFrmCode.Properties.Items.Add("I")
        ComboBoxEditFrmCode.Properties.Items.Add("J")
        ComboBoxEditFrmCode.Properties.Items.Add("K")
        ComboBoxEditFrmCode.Properties.Items.Add("L")
        ComboBoxEditFrmCode.Properties.Items.Add("M")
        ComboBoxEditFrmCode.Properties.Items.Add("N")
        ComboBoxEditFrmCode.Properties.Items.Add("O")
        ComboBoxEditFrmCode.Properties.Items.Add("P")
        ComboBoxEditFrmCode.Properties.Items.Add("Q")
        ComboBoxEditFrmCode.Properties.Items.Add("R")
        ComboBoxEditFrmCode.Properties.Items.Add("S")
        ComboBoxEditFrmCode.Properties.Items.Add("T")
        ComboBoxEditFrmCode.Properties.Items.Add("U")
        ComboBoxEditFrmCode.Properties.Items.Add("V")
        ComboBoxEditFrmCode.Properties.Items.Add("W")
        ComboBoxEditFrmCode.Properties.Items.Add("X")
        ComboBoxEditFrmCode.Properties.Items.Add("Y")
        ComboBoxEditFrmCode.Properties.Items.Add("Z")

        Dim cmd2 As OleDbDataAdapter
        Dim cmd3 As SqlDataAdapter
        Dim ds As New DataSet

        ' Every existing row is read because every used code must be removed from the list, not
        ' just one.
        Dim sql As String = "select * from PAY_FORMULA"
        ' The exact string "Access" selects the OleDb path on Common.con1. Any other server name
        ' uses SqlClient on Common.con, and the same split recurs in every database call below.
        If Common.servername = "Access" Then
            cmd2 = New OleDbDataAdapter(sql, Common.con1)
            cmd2.Fill(ds)
        Else
            cmd3 = New SqlDataAdapter(sql, Common.con)
            cmd3.Fill(ds)
        End If


        If ds.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Codes are trimmed before removal, so a stored "A " still removes "A". For
                ' example, if the table holds A and C, the list keeps B, D, E and so on through Z.
                ComboBoxEditFrmCode.Properties.Items.Remove(ds.Tables(0).Rows(i)("Code").ToString.Trim)
            Next
        End If
        ComboBoxEditFrmCode.Enabled = True
        ' Preselects the first remaining letter. With A and C taken, that is B, which Save will
        ' then use as the new code unless the user picks another.
        ComboBoxEditFrmCode.SelectedIndex = 0

        TextEditFORM.Text = ""
    End Sub
    ''' <summary>
    ''' Prepares edit mode by loading the row whose code equals frID into the two editors.
    ''' </summary>
    Private Sub SetFormValue()

        Dim cmd3 As SqlDataAdapter
        Dim cmd2 As OleDbDataAdapter

        Dim ds As New DataSet
        Dim sql As String = "SELECT * from PAY_FORMULA where code=@CODE"
        If Common.servername = "Access" Then
            cmd2 = New OleDbDataAdapter(sql, Common.con1)
            ' OleDb binds parameters by position, not by name. With only one placeholder the name
            ' does not matter here.
            cmd2.SelectCommand.Parameters.AddWithValue("@CODE", frID)
            cmd2.Fill(ds)
        Else
            cmd3 = New SqlDataAdapter(sql, Common.con)
            cmd3.SelectCommand.Parameters.AddWithValue("@CODE", frID)
            cmd3.Fill(ds)
        End If
        ' If no row matches, the editors keep their designer values, but the code box is still
        ' disabled below, so Save will update using whatever value the code box holds.
        If ds.Tables(0).Rows.Count > 0 Then
            ComboBoxEditFrmCode.EditValue = ds.Tables(0).Rows(0)("code").ToString.Trim
            ' The loaded text is trimmed and given a single trailing space, so a token appended by
            ' a button starts after a space.
            TextEditFORM.Text = ds.Tables(0).Rows(0)("FORM").ToString.Trim & " "

        End If

        ' The code is the key in the UPDATE's WHERE clause, so it is locked to keep Save updating
        ' the row that was loaded.
        ComboBoxEditFrmCode.Enabled = False

    End Sub
    ''' <summary>
    ''' Each of these handlers appends its own button caption to the formula text as it stands. No
    ''' separator is added, so the spacing in the result depends on the captions themselves.
    ''' Changing a button's Text changes what it inserts.
    ''' </summary>
    Private Sub SimpleButtonBasic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonBasic.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonBasic.Text
    End Sub
    Private Sub SimpleButtonDA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDA.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDA.Text
    End Sub
    Private Sub SimpleButtonHRA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonHRA.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonHRA.Text
    End Sub
    Private Sub SimpleButtonCONV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCONV.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonCONV.Text
    End Sub
    Private Sub SimpleButtonMED_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonMED.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonMED.Text
    End Sub
    Private Sub SimpleButtonPRE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonPRE.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonPRE.Text
    End Sub
    Private Sub SimpleButtonABS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonABS.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonABS.Text
    End Sub
    Private Sub SimpleButtonHLD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonHLD.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonHLD.Text
    End Sub
    Private Sub SimpleButtonLate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonLate.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonLate.Text
    End Sub
    Private Sub SimpleButtonEARLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARLY.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARLY.Text
    End Sub
    Private Sub SimpleButtonESI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonESI.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonESI.Text
    End Sub
    Private Sub SimpleButtonCL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCL.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonCL.Text
    End Sub
    Private Sub SimpleButtonSL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSL.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonSL.Text
    End Sub
    Private Sub SimpleButtonPL_EL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonPL_EL.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonPL_EL.Text
    End Sub
    Private Sub SimpleButtonOTHER_LV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOTHER_LV.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonOTHER_LV.Text
    End Sub
    Private Sub SimpleButtonLEAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonLEAVE.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonLEAVE.Text
    End Sub
    Private Sub SimpleButtonTDAYS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonTDAYS.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonTDAYS.Text
    End Sub
    Private Sub SimpleButtonT_LATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonT_LATE.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonT_LATE.Text
    End Sub
    Private Sub SimpleButtonT_EARLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonT_EARLY.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonT_EARLY.Text
    End Sub
    Private Sub SimpleButtonOT_RATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOT_RATE.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonOT_RATE.Text
    End Sub
    Private Sub SimpleButtonMON_DAY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonMON_DAY.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonMON_DAY.Text
    End Sub
    Private Sub SimpleButtonOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOT.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonOT.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_1.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_1.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_2.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_2.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_3.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_3.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_4.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_4.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_5.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_5.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_6.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_6.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_7.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_7.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_8.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_8.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_9.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_9.Text
    End Sub
    Private Sub SimpleButtonDEDUCT_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonDEDUCT_10.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonDEDUCT_10.Text
    End Sub
    Private Sub SimpleButtonTDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonTDS.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonTDS.Text
    End Sub

    Private Sub SimpleButtonEARN_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_1.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_1.Text
    End Sub
    Private Sub SimpleButtonEARN_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_2.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_2.Text
    End Sub
    Private Sub SimpleButtonEARN_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_3.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_3.Text
    End Sub
    Private Sub SimpleButtonEARN_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_4.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_4.Text
    End Sub
    Private Sub SimpleButtonEARN_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_5.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_5.Text
    End Sub
    Private Sub SimpleButtonEARN_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_6.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_6.Text
    End Sub
    Private Sub SimpleButtonEARN_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_7.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_7.Text
    End Sub
    Private Sub SimpleButtonEARN_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_8.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_8.Text
    End Sub
    Private Sub SimpleButtonEARN_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_9.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_9.Text
    End Sub
    Private Sub SimpleButtonEARN_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonEARN_10.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonEARN_10.Text
    End Sub

    ''' <summary>
    ''' The IF button and the numbered buttons below use the same append-caption rule as the field
    ''' buttons above.
    ''' </summary>
    Private Sub SimpleButtonIF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonIF.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButtonIF.Text
    End Sub
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButton3.Text
    End Sub
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButton4.Text
    End Sub
    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButton5.Text
    End Sub
    Private Sub SimpleButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton6.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButton6.Text
    End Sub
    Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton7.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButton7.Text
    End Sub
    Private Sub SimpleButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton8.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButton8.Text
    End Sub
    Private Sub SimpleButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton9.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButton9.Text
    End Sub
    Private Sub SimpleButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton10.Click
        TextEditFORM.Text = TextEditFORM.Text + SimpleButton10.Text
    End Sub

    ''' <summary>
    ''' Clears only the formula text. The selected code and the add or edit mode stay as they were.
    ''' </summary>
    Private Sub SimpleButtonReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonReset.Click
        TextEditFORM.Text = ""
    End Sub
    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub SimpleButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validates the input, writes the formula to PAY_FORMULA and closes the dialog. Validation
    ''' failures show an error box and leave the dialog open with nothing written.
    ''' </summary>
    Private Sub SimpleButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSave.Click

        ' Text made only of spaces counts as empty, because the check trims first.
        If TextEditFORM.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Formula cannot be empty.</size>", "<size=9>Error</size>")
            TextEditFORM.Select()
            Exit Sub
        End If



        ' EditValue can be Nothing when no letter is selected in the code box, so this is checked
        ' before ToString is called on it.
        If ComboBoxEditFrmCode.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>No formula code is available.</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim code As String = ComboBoxEditFrmCode.EditValue.ToString
        ' The stored text is normalized to the trimmed formula plus exactly one trailing space.
        ' For example, "  DA+HRA  " is saved as "DA+HRA ", the same shape SetFormValue produces
        ' when loading.
        Dim aa As String = TextEditFORM.Text.Trim & " "

        Dim sql As String
        ' frID, not the current code box, decides the mode: empty inserts a new row, anything else
        ' updates the FORM of the row with the selected code.
        If frID = "" Then
            sql = "insert INTO PAY_FORMULA (CODE, FORM) VALUES(@CODE,@FORM)"
        Else

            sql = "update PAY_FORMULA set FORM =@FORM where code=@CODE"


        End If
        If Common.servername = "Access" Then
            ' The shared connection is opened only when it is not already open, so an open
            ' connection is reused rather than opened a second time.
            If Common.con1.State = ConnectionState.Open Then

            Else
                Common.con1.Open()
            End If
            cmd1 = New OleDbCommand(sql, Common.con1)
            Try
                ' OleDb parameters are matched by position, so they are added in the order the
                ' placeholders appear: CODE then FORM for INSERT, and FORM then CODE for UPDATE.
                ' Reversing either order would swap the two values.
                If frID = "" Then
                    cmd1.Parameters.AddWithValue("@CODE", code)
                    cmd1.Parameters.AddWithValue("@FORM", aa)
                Else
                    cmd1.Parameters.AddWithValue("@FORM", aa)
                    cmd1.Parameters.AddWithValue("@CODE", code)
                End If
                cmd1.ExecuteNonQuery()
            Finally
                cmd1.Dispose()
                ' The Finally block closes the shared connection whenever it is not already
                ' closed, even if the command threw. After each save the connection is therefore
                ' closed, whether or not it was open when Save began.
                If Common.con1.State = ConnectionState.Closed Then

                Else
                    Common.con1.Close()
                End If
            End Try

        Else
            If Common.con.State = ConnectionState.Open Then

            Else
                Common.con.Open()
            End If

            cmd = New SqlCommand(sql, Common.con)
            Try
                ' SqlClient matches parameters by name, so one fixed order serves both the INSERT
                ' and the UPDATE text.
                cmd.Parameters.AddWithValue("@CODE", code)
                cmd.Parameters.AddWithValue("@FORM", aa)
                cmd.ExecuteNonQuery()
            Finally
                cmd.Dispose()
                ' As on the OleDb path, the connection is closed after the command, on success and
                ' on failure alike.
                If Common.con.State = ConnectionState.Closed Then

                Else
                    Common.con.Close()
                End If
            End Try
        End If

        ' The form closes only after ExecuteNonQuery returns. If the command throws, the dialog
        ' stays open and nothing further runs after the connection is closed.
        Me.Close()
    End Sub
End Class
