Imports System.Net

''' <summary>
''' Settings.CheckUpdate against the update server stand-in, which each test starts on a free port with
''' an Update.xml of its own, reached as the proxy, as the program reaches it.
''' </summary>
Public Class UpdateTests
    Inherits UiTest
    Implements IDisposable

    Private Server As Diagnostics.Process
    Private ReadOnly Port As Integer

    Sub New()
        ' Binding to port 0 lets the system choose a free port. It is released straight away so
        ' the server can bind it.
        Dim Probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Probe.Start()
        Port = CType(Probe.LocalEndpoint, IPEndPoint).Port
        Probe.Stop()
        ' Every WebRequest now goes through this port, so the server answers as the proxy.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Port)
    End Sub

    Private Sub Serve(Version As String, Optional Leave As String = "")
        ' Zip pairs each node name with its value. The node named by Leave becomes an empty
        ' string, so it is left out of the document.
        Dim Nodes = {"version", "Size", "Date", "Link", "comment"}.Zip({Version, "1.2 MB", "2026-12-01", "https://updates.example/new.zip", "Faster"}, Function(n, v) If(n = Leave, "", "<" & n & ">" & v & "</" & n & ">"))
        Dim Document = IO.Path.Combine(Radio, "Update.xml")
        IO.File.WriteAllText(Document, "<Update>" & String.Concat(Nodes) & "</Update>")
        Server = Diagnostics.Process.Start("mono", """" & IO.Path.Combine(Stubs, "update-server", "bin", "UpdateServer.exe") & """ " & Port & " """ & Document & """")
        ' The server is ready once a TCP connection to its port succeeds; until then the connect
        ' throws and the loop keeps waiting.
        WaitFor(Function()
                    Try
                        Using New Sockets.TcpClient("127.0.0.1", Port)
                        End Using
                        Return True
                    Catch
                        Return False
                    End Try
                End Function)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        ' Each test gets its own instance, so this stops only the server that this test started.
        If Server IsNot Nothing Then Server.Kill()
    End Sub

    <Fact>
    Sub ANewerVersionGivesItsFiveValuesInOrder()
        Serve("9.9.9.9")
        Assert.Equal({"9.9.9.9", "1.2 MB", "2026-12-01", "https://updates.example/new.zip", "Faster"}, My_Wifi_Manager.Settings.CheckUpdate())
    End Sub

    <Fact>
    Sub TheRunningVersionGivesNothing()
        ' The server offers the entry assembly's own version, which is not newer, so no update is
        ' reported.
        Serve(Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString())
        Assert.Null(My_Wifi_Manager.Settings.CheckUpdate())
    End Sub

    <Fact>
    Sub AMissingNodeGivesNothing()
        Serve("9.9.9.9", Leave:="Link")
        Assert.Null(My_Wifi_Manager.Settings.CheckUpdate())
    End Sub

    <Fact>
    Sub NoServerGivesNothing()
        ' Nothing is listening on Port because Serve was never called.
        Assert.Null(My_Wifi_Manager.Settings.CheckUpdate())
    End Sub

    <Fact>
    Sub TheMainFormReportsANewerVersion()
        Serve("9.9.9.9")
        ' Modal returns the text of the message box that CheckUpdate shows.
        Dim Message = Modal(Sub() Main.CheckUpdate())
        Assert.Contains("9.9.9.9", Message)
        Assert.Contains("Faster", Message)
    End Sub
End Class
