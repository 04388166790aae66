' Form that downloads one RSS feed when it loads and lists its items in a tile list view, each
' showing the title plus the date and description, with the item's link kept in the list item's
' Tag. Load fills the list first, then applies translated captions, then writes the item count to
' the status bar. Resizing or restyling the form refits tile widths, and double-clicking an item
' opens its link only when it is an absolute http or https address.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Xml
Imports System.Net
Imports System.IO

Public Class RSSFeeds


    ''' <summary>
    ''' The feed is read synchronously on the UI thread before the totals are calculated, so the
    ''' count reflects the filled list; a network or XML error raised here escapes the Load handler.
    ''' </summary>
    Private Sub RSSFeeds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadRSS("http://www.bbc.co.uk/blogs/eurovision/rss", Feeds_BBCListView)
        LanguageFill()
        CalculateTotals()
    End Sub
    'Language & Translations
    Private Sub LanguageFill()
        Me.Text = GetTranslationTranslatedTextFromID("@@rssfeeds") 'TRANSLATE
        BBC_TabPage.Text = "BBC" 'TRANSLATE
        ExitToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@ok") 'TRANSLATE
    End Sub
    Private Sub CalculateTotals()
        ' Only the first tab is handled; any other selected index leaves the status label
        ' unchanged.
        Select Case RSSTabControl.SelectedIndex
            Case 0
                RSSToolStripStatusLabel.Text = CStr(Feeds_BBCListView.Items.Count) & " " & GetTranslationTranslatedTextFromID("@@rssfeeds")
        End Select
    End Sub
    ''' <summary>
    ''' Replaces the list view's contents with one list item per RSS item, between BeginUpdate and
    ''' EndUpdate so the control repaints once.
    ''' </summary>
    Public Sub ReadRSS(ByVal url As String, ByVal thelistview As ListView)
        ' Set up objects to read RSS feeds
        Dim ItemTitle As String
        Dim ItemLink As String
        Dim ItemDescription As String
        Dim ItemDate As Date

        With thelistview
            .BeginUpdate()
            .Sorting = SortOrder.None
            .Items.Clear()
        End With

        Dim Request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
        Dim Response As WebResponse = Request.GetResponse()
        Dim RSSMemStream As Stream = Response.GetResponseStream()

        Dim RSSDoc As New XmlDocument
        ' With no resolver, external DTDs and entities referenced by the feed are not fetched
        ' while loading.
        RSSDoc.XmlResolver = Nothing
        ' Load the response stream into the XmlDocument
        ' The response is closed after it, also when the feed cannot be read.
        Try
            RSSDoc.Load(RSSMemStream)
        Finally
            Response.Close()
        End Try

        ' Get a list of all item nodes
        Dim RSSTitleNodes As XmlNodeList = RSSDoc.SelectNodes("rss/channel/item")

        For i As Integer = 0 To RSSTitleNodes.Count - 1
            ' Get the title and link for each item
            Dim ItemNode As XmlNode = RSSTitleNodes.Item(i).SelectSingleNode("title")
            If Not (ItemNode Is Nothing) Then
                ItemTitle = ItemNode.InnerText
            Else
                ItemTitle = ""
            End If

            ItemNode = RSSTitleNodes.Item(i).SelectSingleNode("link")
            If Not (ItemNode Is Nothing) Then
                ItemLink = ItemNode.InnerText
            Else
                ItemLink = ""
            End If

            ItemNode = RSSTitleNodes.Item(i).SelectSingleNode("description")
            If Not (ItemNode Is Nothing) Then
                ItemDescription = ItemNode.InnerText
            Else
                ItemDescription = ""
            End If

            ItemNode = RSSTitleNodes.Item(i).SelectSingleNode("pubDate")
            If Not (ItemNode Is Nothing) Then
                ' CDate converts using the current culture; a pubDate string it cannot convert
                ' throws InvalidCastException and stops the whole read.
                ItemDate = CDate(ItemNode.InnerText)
            Else
                ' 1 January 1900 marks a missing date, so an item genuinely dated that day is also
                ' shown without a date.
                ItemDate = DateSerial(1900, 1, 1)
            End If

            thelistview.Items.Add(ItemTitle, 0)
            If ItemDate <> DateSerial(1900, 1, 1) Then
                ' The subitem reads as the short date, then " = ", then the description.
                thelistview.Items.Item(thelistview.Items.Count - 1).SubItems.Add(ItemDate.ToShortDateString & " = " & ItemDescription)
            Else
                thelistview.Items.Item(thelistview.Items.Count - 1).SubItems.Add(ItemDescription)
            End If
            ' The double-click handler reads the link back from this Tag.
            thelistview.Items.Item(thelistview.Items.Count - 1).Tag = ItemLink
        Next
        thelistview.EndUpdate()
    End Sub
    Private Sub ResizeAll()
        With Feeds_BBCListView
            ' Tiles span the tab control's width less 50 pixels, at a fixed height of 50.
            .TileSize = New Size(RSSTabControl.Width - 50, 50)
        End With
    End Sub
    Private Sub RSSFeeds_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ResizeAll()
    End Sub
    Private Sub Feeds_BBCListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Feeds_BBCListView.DoubleClick
        With Feeds_BBCListView
            If .SelectedItems.Count = 0 Then
                Exit Sub
            End If
            Dim ItemUri As Uri = Nothing
            ' An empty or relative link fails TryCreate, and schemes such as file or mailto are
            ' rejected, so only absolute web addresses are opened.
            If Not Uri.TryCreate(CStr(.SelectedItems(0).Tag), UriKind.Absolute, ItemUri) OrElse
                (ItemUri.Scheme <> Uri.UriSchemeHttp AndAlso ItemUri.Scheme <> Uri.UriSchemeHttps) Then
                Exit Sub
            End If
            OpenProgram_LocalOrWeb(ItemUri.AbsoluteUri)
        End With
    End Sub

    Private Sub RSSFeeds_StyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.StyleChanged
        ResizeAll()
    End Sub

    Private Sub ExitToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripButton.Click
        ' Setting DialogResult closes the form when it is shown modally.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
