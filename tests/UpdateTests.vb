Imports System.Net

''' <summary>
''' Settings.CheckUpdate against an update server that each test starts on a free port, reached as
''' the proxy, as the program reaches its stand-in.
''' </summary>
Public Class UpdateTests
    Inherits UiTest
    Implements IDisposable

    Private ReadOnly Server As New HttpListener
    Private ReadOnly Port As Integer

    Sub New()
        Dim Probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Probe.Start()
        Port = CType(Probe.LocalEndpoint, IPEndPoint).Port
        Probe.Stop()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Port)
    End Sub

    Private Sub Serve(Version As String, Optional Leave As String = "")
        Dim Nodes = {"version", "Size", "Date", "Link", "comment"}.Zip({Version, "1.2 MB", "2026-12-01", "http://updates.example/new.zip", "Faster"}, Function(n, v) If(n = Leave, "", "<" & n & ">" & v & "</" & n & ">"))
        Dim Body = Text.Encoding.UTF8.GetBytes("<Update>" & String.Concat(Nodes) & "</Update>")
        Server.Prefixes.Add("http://+:" & Port & "/")
        Server.Start()
        Server.BeginGetContext(Sub(r)
                                   Using Response = Server.EndGetContext(r).Response
                                       Response.OutputStream.Write(Body, 0, Body.Length)
                                   End Using
                               End Sub, Nothing)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Server.Close()
    End Sub

    <Fact>
    Sub ANewerVersionGivesItsFiveValuesInOrder()
        Serve("9.9.9.9")
        Assert.Equal({"9.9.9.9", "1.2 MB", "2026-12-01", "http://updates.example/new.zip", "Faster"}, My_Wifi_Manager.Settings.CheckUpdate())
    End Sub

    <Fact>
    Sub TheRunningVersionGivesNothing()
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
        Assert.Null(My_Wifi_Manager.Settings.CheckUpdate())
    End Sub

    <Fact>
    Sub TheMainFormReportsANewerVersion()
        Serve("9.9.9.9")
        Dim Message = Modal(Sub() Main.CheckUpdate())
        Assert.Contains("9.9.9.9", Message)
        Assert.Contains("Faster", Message)
    End Sub
End Class
