' Stand-in for the update server that My Wifi Manager downloads its Update.xml from. It answers a GET of
' /Update/Mywifimanager/Update.xml with the Update.xml beside this file, read anew for each request,
' and anything else with 404. The program reaches it as its HTTP proxy (http_proxy=http://127.0.0.1:PORT),
' so the listener takes requests for any host name.
' Usage: mono bin/UpdateServer.exe PORT
Module UpdateServer

    Sub Main(args As String())
        Dim Document = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "Update.xml")
        Dim Listener As New Net.HttpListener
        ' Under Mono a prefix of http://127.0.0.1:PORT/ answers proxied requests with 400; + takes them.
        Listener.Prefixes.Add("http://+:" & args(0) & "/")
        Listener.Start()
        Do
            Dim Context = Listener.GetContext()
            Using Response = Context.Response
                If Context.Request.HttpMethod = "GET" AndAlso Context.Request.Url.AbsolutePath = "/Update/Mywifimanager/Update.xml" Then
                    Dim Body = IO.File.ReadAllBytes(Document)
                    Response.ContentType = "text/xml"
                    Response.OutputStream.Write(Body, 0, Body.Length)
                Else
                    Response.StatusCode = 404
                End If
            End Using
        Loop
    End Sub

End Module
