' Stand-in for the web server of the feed that RSSFeeds reads from its fixed address
' (src/RSSFeeds.vb). No outside server can be reached here, so the program is started with
' http_proxy pointing at this one, which answers every request, the proxied absolute address of the
' feed included, with the RSS file given on its command line. It answers only this machine.
'
'     mono FeedServer.exe <feed file> [port, 8765 if left out]
Imports System.Net

Public Module FeedServer

    Sub Main(ByVal args As String())
        Serve(args(0), If(args.Length > 1, CInt(args(1)), 8765))
    End Sub

    Public Sub Serve(ByVal feedfile As String, ByVal port As Integer)
        Dim listener As New HttpListener
        ' A proxied request names the feed's own host, which only a wildcard prefix accepts.
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            If IPAddress.IsLoopback(context.Request.RemoteEndPoint.Address) Then
                Dim feed As Byte() = IO.File.ReadAllBytes(feedfile)
                context.Response.ContentType = "application/rss+xml"
                context.Response.OutputStream.Write(feed, 0, feed.Length)
            Else
                context.Response.StatusCode = 403
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
