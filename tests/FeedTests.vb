Imports System.Net

''' <summary>
''' J12: the feed reader against the stand-in feed server, reached through http_proxy.
''' </summary>
Public Class FeedTests

    <Fact>
    Public Sub FeedItemsComeThroughTheProxy()
        Data.Fresh()
        Dim feedfile As String = IO.Path.Combine(Data.AppDir(), "testfeed.xml")
        IO.File.WriteAllText(feedfile, "<rss><channel>" &
            "<item><title>First</title><link>http://localhost/first</link><description>One</description><pubDate>Sat, 18 May 2019 20:00:00 GMT</pubDate></item>" &
            "<item><title>Second</title><link>http://localhost/second</link><description>Two</description></item>" &
            "</channel></rss>")
        ' Binding to port 0 lets the OS pick a free loopback port; the listener is stopped at once
        ' so the feed server can bind the same port.
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        ' A background thread, so the serving loop cannot keep the process alive once the test
        ' ends.
        Dim server As New Threading.Thread(Sub() FeedServer.FeedServer.Serve(feedfile, port)) With {.IsBackground = True}
        server.Start()
        ' Gives the server time to start listening before the form's request goes out.
        Threading.Thread.Sleep(500)
        ' The proxy variable points at the local server, so the form's request for its feed is
        ' answered with testfeed.xml whatever URL it asks for.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        ' The default proxy is rebuilt from the system settings so that the new variable takes
        ' effect.
        WebRequest.DefaultWebProxy = WebRequest.GetSystemWebProxy()

        UI.Run(Sub()
                   Forms.RSSFeeds.Show()
                   With Forms.RSSFeeds.Feeds_BBCListView.Items
                       ' Rows keep the feed's item order, one per item, titled from the item's
                       ' title.
                       Assert.Equal({"First", "Second"}, .Cast(Of ListViewItem).Select(Function(i) i.Text))
                       ' The second column joins the item's publication date, as a local short
                       ' date, and its description with " = ".
                       Assert.Equal(New Date(2019, 5, 18).ToShortDateString & " = One", .Item(0).SubItems(1).Text)
                       ' Each row's Tag holds the item's link, even for an item without a date.
                       Assert.Equal("http://localhost/second", .Item(1).Tag)
                   End With
                   Forms.RSSFeeds.Close()
               End Sub)

        ' Clears the variable and rebuilds the proxy again so later tests reach the network
        ' directly.
        Environment.SetEnvironmentVariable("http_proxy", Nothing)
        WebRequest.DefaultWebProxy = WebRequest.GetSystemWebProxy()
    End Sub

End Class
