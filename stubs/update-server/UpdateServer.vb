' Stand-in for the update server that My Wifi Manager downloads its Update.xml from over HTTPS. The
' program reaches it as its HTTP proxy (http_proxy=http://127.0.0.1:PORT): it takes the proxy's
' CONNECT, answers for the host over TLS with certificate.pfx beside this file (made by certificate.sh),
' and answers a GET of /Update/Mywifimanager/Update.xml with the Update.xml beside this file, or the
' file that DOCUMENT names, read anew for each request, and anything else with 404.
' Usage: mono bin/UpdateServer.exe PORT [DOCUMENT]
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Module UpdateServer

    Sub Main(args As String())
        Dim Folder = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..")
        Dim Document = If(args.Length > 1, args(1), IO.Path.Combine(Folder, "Update.xml"))
        Dim Certificate As New X509Certificate2(IO.Path.Combine(Folder, "certificate.pfx"), "")
        Dim Listener As New Sockets.TcpListener(IPAddress.Loopback, CInt(args(0)))
        Listener.Start()
        Do
            Using Client = Listener.AcceptTcpClient()
                Try
                    Dim Stream = Client.GetStream()
                    ' The client sends nothing more until the tunnel is open, so this reader takes only the CONNECT.
                    If Not ReadRequest(New IO.StreamReader(Stream)).StartsWith("CONNECT ") Then Continue Do
                    Dim Open = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    Stream.Write(Open, 0, Open.Length)
                    Using Tls As New SslStream(Stream)
                        Tls.AuthenticateAsServer(Certificate)
                        Dim Request = ReadRequest(New IO.StreamReader(Tls)).Split(" "c)
                        Dim Found = Request(0) = "GET" AndAlso Request(1) = "/Update/Mywifimanager/Update.xml"
                        Dim Body = If(Found, IO.File.ReadAllBytes(Document), {})
                        Dim Head = Text.Encoding.ASCII.GetBytes(If(Found, "HTTP/1.1 200 OK", "HTTP/1.1 404 Not Found") & vbCrLf & "Content-Type: text/xml" & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                        Tls.Write(Head, 0, Head.Length)
                        Tls.Write(Body, 0, Body.Length)
                    End Using
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' Reads a request's head and returns its first line.
    ''' </summary>
    Function ReadRequest(Reader As IO.StreamReader) As String
        Dim First = Reader.ReadLine()
        Do Until String.IsNullOrEmpty(Reader.ReadLine())
        Loop
        Return If(First, "")
    End Function

End Module
