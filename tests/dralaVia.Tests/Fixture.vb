' What every test class shares: one SQL Server stand-in for the run, a fresh database and working folder per test with Common
' pointed at it, a shown window that hosts the screens, a timer that notes and answers modal boxes, stand-ins stopped at the end.

<CollectionDefinition("dralaVia")>
Public Class SqlStandIn
    Implements ICollectionFixture(Of SqlStandIn), IDisposable
    Shared ReadOnly Data As String = Path.Combine(Path.GetTempPath(), "dv003-sql-" & Guid.NewGuid.ToString("N"))
    Shared Server As Process, Port As Integer

    ' The stand-in's port; started (again) when it is not running.
    Shared Function Running() As Integer
        If Server Is Nothing OrElse Server.HasExited Then
            Port = Fixture.FreePort()
            Server = Fixture.Launch("dotnet", $"""{Fixture.StandIn("SqlServer", "SqlServer.dll")}"" --port {Port} --data ""{Data}""", Port)
        End If
        Return Port
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        If Server IsNot Nothing AndAlso Not Server.HasExited Then Server.Kill() : Server.WaitForExit()
        If Directory.Exists(Data) Then Directory.Delete(Data, True)
    End Sub
End Class

<Collection("dralaVia")>
Public MustInherit Class Fixture
    Implements IDisposable
    Protected ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "dv003-" & Guid.NewGuid.ToString("N"))
    Protected ReadOnly Db As String = "T" & Guid.NewGuid.ToString("N").Substring(0, 8)
    Protected ReadOnly Port As Integer = SqlStandIn.Running()
    ReadOnly ConStr As String = $"Data Source=127.0.0.1,{Port};Initial Catalog={Db};User Id=sa;Password=pw"
    Protected ReadOnly Messages As New List(Of String)
    Protected ReadOnly Host As New Form With {.Width = 1200, .Height = 800}
    ReadOnly Servers As New List(Of Process)
    ReadOnly Answerer As New Timer With {.Interval = 100}

    Sub New()
        Directory.CreateDirectory(Work) : Environment.CurrentDirectory = Work
        Common.servername = "127.0.0.1," & Port
        Common.ConnectionString = ConStr
        Common.con = New SqlConnection(Common.ConnectionString)
        Common.res_man = New Resources.ResourceManager("dralaVia.Res", GetType(Common).Assembly)
        Common.cul = Globalization.CultureInfo.CreateSpecificCulture("en")
        Common.USER_R = "admin" : Common.auth_comp = "" : Common.Auth_dept = "" : Common.Auth_Branch = ""
        AddHandler Answerer.Tick, Sub()
                                      For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList() : Answer(f) : Next
                                  End Sub
        Answerer.Start() : Host.Show()
    End Sub

    Shared Function MessageText(f As Form) As String
        Return f.GetType().GetField("msgbox_text", R.NonPublic Or R.Instance)?.GetValue(f)
    End Function

    ' A modal box is noted (the report grid by its title) and answered Yes.
    Protected Overridable Sub Answer(f As Form)
        Messages.Add(If(TypeOf f Is XtraReportGrid, "Grid " & Common.frodatetodatetoReportGrid, MessageText(f)))
        f.DialogResult = DialogResult.Yes
    End Sub

    ' A free loopback port below the system's ephemeral ports, which listeners on port 0 and outgoing connections take.
    Shared Function FreePort() As Integer
        Do
            Dim port = Ports.Next(20000, 32000), l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
            Try : l.Start() : l.Stop() : Return port : Catch ex As Net.Sockets.SocketException : End Try
        Loop
    End Function
    Shared ReadOnly Ports As New Random

    ' A stand-in built beside the program (artifacts layout) or in its own folder.
    Shared Function StandIn(name As String, file As String) As String
        Dim dir = Path.GetDirectoryName(GetType(Common).Assembly.Location)
        Return {$"../../{name}/debug/{file}", $"../../../../../stubs/{name}/bin/Debug/net10.0/{file}", $"../../../../../stubs/{name}/bin/Debug/net48/{file}"}.
            Select(Function(p) Path.GetFullPath(Path.Combine(dir, p))).First(AddressOf IO.File.Exists)
    End Function

    Shared Function Launch(exe As String, args As String, port As Integer) As Process
        Dim p = Process.Start(New ProcessStartInfo(exe, args) With {.UseShellExecute = False})
        For i = 1 To 150
            Try : Using c As New Net.Sockets.TcpClient("127.0.0.1", port) : End Using : Return p : Catch : Threading.Thread.Sleep(100) : End Try
        Next
        Throw New Exception(exe & " did not start")
    End Function

    ' Starts a server for this test, on the given port or a free one put for {0} in its arguments.
    Function Serve(exe As String, args As String, Optional port As Integer = 0) As Integer
        If port = 0 Then port = FreePort()
        Servers.Add(Launch(exe, String.Format(args, port), port))
        Return port
    End Function

    Shared Sub Setting(name As String, value As String)
        CType(GetType(Common).Assembly.GetType("dralaVia.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.SettingsBase)(name) = value
    End Sub

    ' Statements run and tables read on the test's own connection to its database.
    Sub Seed(ParamArray sql() As String)
        Using c As New SqlConnection(ConStr)
            c.Open()
            For Each s In sql : Call New SqlCommand(s, c).ExecuteNonQuery() : Next
        End Using
    End Sub

    Function Table(sql As String, ParamArray v() As Object) As DataTable
        Table = New DataTable
        Using da As New SqlDataAdapter(sql, ConStr)
            For i = 0 To v.Length - 1 : da.SelectCommand.Parameters.AddWithValue("@p" & i, v(i)) : Next
            da.Fill(Table)
        End Using
    End Function

    Function Value(sql As String, ParamArray v() As Object) As String
        Return Table(sql, v).Rows(0)(0).ToString.Trim
    End Function

    Function Rows(sql As String, ParamArray v() As Object) As String()
        Return Table(sql, v).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(x) x.ToString.Trim))).ToArray
    End Function

    ' Hosts a screen in the window as the main window does, which runs its Load.
    Function Open(Of T As Control)(c As T) As T
        Host.Controls.Clear() : c.Dock = DockStyle.Fill : Host.Controls.Add(c)
        Return c
    End Function

    ' A control of a screen by name, late bound as the screen's own code uses it.
    Shared Function Ctl(screen As Control, name As String) As Object
        Return screen.Controls.Find(name, True)(0)
    End Function

    Shared Sub Click(screen As Control, name As String)
        Ctl(screen, name).PerformClick()
    End Sub

    Shared Sub Fill(screen As Control, ParamArray nameText() As String)
        For i = 0 To nameText.Length - 1 Step 2 : Ctl(screen, nameText(i)).Text = nameText(i + 1) : Next
    End Sub

    ' Writes the rows from row 2 of a new workbook, or of a sample sheet beside the program, and uploads it with the given screen.
    Function Upload(f As Form, sample As String, ParamArray data()() As Object) As String
        Dim xl As New Microsoft.Office.Interop.Excel.Application, file = Path.Combine(Work, Guid.NewGuid.ToString("N") & ".xlsx")
        If sample = "" Then xl.Workbooks.Add() Else xl.Workbooks.Open(Path.Combine(Path.GetDirectoryName(GetType(Common).Assembly.Location), sample))
        For row = 0 To data.Length - 1
            For c = 0 To data(row).Length - 1 : xl.Cells(row + 2, c + 1) = data(row)(c) : Next
        Next
        xl.ActiveWorkbook.SaveAs(file) : xl.Quit()
        f.Show() : Ctl(f, "TextEdit1").Text = file
        Click(f, "SimpleButton1")
        Return Messages.Last
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form).Append(Host).ToList() ' with their timers: XtraMasterTest's Dispose leaves its components
            CType(f.GetType().GetField("components", R.NonPublic Or R.Instance)?.GetValue(f), IDisposable)?.Dispose()
            f.Dispose()
        Next
        For Each p In Servers
            If Not p.HasExited Then p.Kill() : p.WaitForExit()
        Next
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Work, True)
    End Sub
End Class
