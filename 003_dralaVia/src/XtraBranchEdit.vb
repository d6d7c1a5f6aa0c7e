' Adds or edits one branch (location) row in tblbranch, on an Access database through OleDb when
' servername is "Access" and on SQL Server otherwise. On load the form reads the code from
' XtraBranch.BrId: an empty code means add mode with blank fields, and any other code loads that
' row and locks the code box. Saving checks the required fields and every comma-separated email.
' It then either checks for a duplicate code and inserts, or updates the row and renames the
' branch in tblMachine rows that held the old name. Both paths build numbered parameters with
' AddParameters, run the statements on the shared connection, close it, call loadDevice and close
' the form.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors


Public Class XtraBranchEdit

    ''' <summary>
    ''' An empty or Nothing value means add mode; otherwise it is the code being edited, and the
    ''' save handler uses it to choose update over insert.
    ''' </summary>
    Dim BranchId As String
    Private ulf As UserLookAndFeel
    ''' <summary>
    ''' The name as first loaded; the update path uses it to find tblMachine rows that still carry
    ''' the old name.
    ''' </summary>
    Dim previousBranchName As String

    Private Sub XtraBranchEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' These two settings let the message boxes render the <size=..> tags used in every
        ' message.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Dim objBranchView As New XtraBranch
        ' If reading XtraBranch.BrId throws, the form falls back to add mode.
        Try
            BranchId = XtraBranch.BrId
        Catch ex As Exception
            BranchId = ""
        End Try
        ' If loading fails, for example when no row matches and Rows(0) throws, BranchId is
        ' cleared, so a later save inserts instead of updating.
        Try
            If BranchId.Length = 0 Then
                SetDefaultValue()
            Else
                SetFormValue()
            End If
        Catch ex As Exception
            BranchId = ""
            SetDefaultValue()
        End Try
    End Sub

    Private Sub SetDefaultValue()
        TextLocCode.Enabled = True
        TextLocCode.Text = ""
        TextName.Text = ""
        TextEmail.Text = ""
    End Sub

    Private Sub AddParameters(ByVal cmd As IDbCommand, ByVal values() As String)
        For i = 0 To values.Length - 1
            Dim param As IDbDataParameter = cmd.CreateParameter()
            param.ParameterName = "@p" & i
            param.Value = If(values(i), "")
            cmd.Parameters.Add(param)
        Next
    End Sub

    Private Sub SetFormValue()
        Dim sSQL As String
        ' The code is the key used in the update's where clause, so it cannot be edited here.
        TextLocCode.Enabled = False
        Dim branch As DataSet = New DataSet()

        sSQL = "select * from tblbranch where branchcode =@p0"
        If servername = "Access" Then
            Dim adapter11 As New OleDbDataAdapter(sSQL, Common.con1)
            AddParameters(adapter11.SelectCommand, New String() {BranchId})
            adapter11.Fill(branch)
        Else

            Dim adapter As SqlDataAdapter
            adapter = New SqlDataAdapter(sSQL, Common.con)
            AddParameters(adapter.SelectCommand, New String() {BranchId})
            adapter.Fill(branch)

        End If

        TextLocCode.Text = BranchId
        ' Only the first returned row is read.
        TextName.Text = branch.Tables(0).Rows(0).Item("BRANCHNAME").ToString().Trim()
        TextEmail.Text = branch.Tables(0).Rows(0).Item("Email").ToString().Trim()
        previousBranchName = branch.Tables(0).Rows(0).Item("BRANCHNAME").ToString().Trim()

    End Sub
    Private Function emailaddresscheck(ByVal emailaddress As String) As Boolean
        Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As Match = Regex.Match(emailaddress, pattern)
        If emailAddressMatch.Success Then
            emailaddresscheck = True
        Else
            emailaddresscheck = False
        End If

    End Function

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        If TextLocCode.Text = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Location Code cannot be empty</size>", "<size=9>Error</size>")
            TextLocCode.Select()
            Exit Sub
        End If

        If TextName.Text = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Location Name cannot be empty</size>", "<size=9>Error</size>")
            TextName.Select()
            Exit Sub
        End If

        Dim emails() As String

        If TextEmail.Text.Trim <> "" Then
            emails = TextEmail.Text.Trim.Split(",")
            For i = 0 To emails.Length - 1
                If emailaddresscheck(emails(i).Trim) = False Then
                    XtraMessageBox.Show(ulf, "<size=10>Invalid Email Id</size>", "<size=9>Error</size>")
                    TextEmail.Select()
                    Exit Sub
                End If
            Next
        End If

        Dim sSQL As String
        Dim sSQL1 As String
        Dim sSQLValues() As String
        Dim sSQL1Values() As String = New String() {}
        If BranchId Is Nothing OrElse BranchId.Length = 0 Then
            Dim branch As DataSet = New DataSet()

            sSQL = "select branchcode from tblbranch where branchcode = @p0"
            If servername = "Access" Then
                Dim adapter11 As New OleDbDataAdapter(sSQL, Common.con1)
                AddParameters(adapter11.SelectCommand, New String() {TextLocCode.Text.Trim})
                adapter11.Fill(branch)
            Else

                Dim adapter As SqlDataAdapter
                adapter = New SqlDataAdapter(sSQL, Common.con)
                AddParameters(adapter.SelectCommand, New String() {TextLocCode.Text.Trim})
                adapter.Fill(branch)

            End If
            ' Any existing row with the typed code stops the insert.
            If branch.Tables(0).Rows.Count > 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Duplicate Location Code</size>", "<size=9>Error</size>")
                TextLocCode.Select()
                Exit Sub
            End If


            sSQL = "INSERT into tblbranch (BRANCHCODE, BRANCHNAME, Email, LastModifiedBy, LastModifiedDate) " & _
                    "VALUES(@p0,@p1,@p2,@p3,@p4) "
            ' The timestamp is passed as text in yyyy-MM-dd HH:mm:ss form.
            sSQLValues = New String() {TextLocCode.Text.Trim(), TextName.Text.Trim(), TextEmail.Text.Trim(), USER_R, Now.ToString("yyyy-MM-dd HH:mm:ss")}

            ' An empty sSQL1 tells the execute step to skip the second statement.
            sSQL1 = ""
            ' LogPost runs before the statements are executed.
            LogPost("Location Add; Location ID: " + TextLocCode.Text.Trim())
        Else
            sSQL = "Update tblbranch set BRANCHNAME=@p0, Email =@p1, LastModifiedBy=@p2, " & _
                    "LastModifiedDate=@p3 where BRANCHCODE =@p4"
            sSQLValues = New String() {TextName.Text.Trim(), TextEmail.Text.Trim(), USER_R, Now.ToString("yyyy-MM-dd HH:mm:ss"), BranchId}
            ' tblMachine matches by branch name, not code, so a rename is carried over by
            ' replacing the old name.
            sSQL1 = "Update tblMachine set branch=@p0 where branch=@p1"
            sSQL1Values = New String() {TextName.Text.Trim(), previousBranchName}
            LogPost("Location Update; Location ID: " + TextLocCode.Text.Trim())
        End If


        If servername = "Access" Then
            ' The connection is opened only if not already open and is closed after both
            ' statements run.
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            Dim cmd As OleDbCommand
            cmd = New OleDbCommand(sSQL, con1)
            AddParameters(cmd, sSQLValues)
            cmd.ExecuteNonQuery()
            If sSQL1 <> "" Then
                cmd = New OleDbCommand(sSQL1, con1)
                AddParameters(cmd, sSQL1Values)
                cmd.ExecuteNonQuery()
            End If
            If con1.State <> ConnectionState.Closed Then
                con1.Close()
            End If
        Else
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            Dim cmd As SqlCommand
            cmd = New SqlCommand(sSQL, con)
            AddParameters(cmd, sSQLValues)
            cmd.ExecuteNonQuery()

            If sSQL1 <> "" Then
                cmd = New SqlCommand(sSQL1, con)
                AddParameters(cmd, sSQL1Values)
                cmd.ExecuteNonQuery()
            End If

            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
        End If
        ' loadDevice runs only after a successful save; any validation failure above exits before
        ' reaching it.
        loadDevice()
        Me.Close()

    End Sub


    ''' <summary>
    ''' Closes without saving.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
