''' <summary>
''' J9: the files that Playlist's create buttons make through Main, and the playlist's own rows.
''' </summary>
Public Class PlaylistTests

    ''' <summary>
    ''' Reads a file the playlist buttons wrote into the app folder.
    ''' </summary>
    Private Function Made(ByVal thefile As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(Data.AppDir(), thefile))
    End Function

    ''' <summary>
    ''' Shows Playlist with the type that thebutton picks, and the playlist in ES_Playlist's order.
    ''' </summary>
    Private Sub ShowPlaylist(ByVal typebutton As Func(Of Playlist, ToolStripButton))
        ' The form must be shown before its buttons respond.
        Forms.Playlist.Show()
        ' The type button restricts the rows to one kind of media before a create button runs.
        typebutton(Forms.Playlist).PerformClick()
    End Sub

    <Fact>
    Public Sub SlideshowShowsThePicturesInPlaylistOrder()
        Data.Fresh()
        ' The first picture is added to the data first but to the playlist second, so the output
        ' must follow the playlist.
        Dim first As Integer = Data.AddMultimedia("2019", "Netherlands", 0, "http://localhost/first.jpg", 0)
        Dim second As Integer = Data.AddMultimedia("2019", "Netherlands", 0, "http://localhost/second.jpg", 1)
        AddToPlaylist(second)
        AddToPlaylist(first)

        UI.Run(Sub()
                   ShowPlaylist(Function(f) f.Playlist_ShowPicsToolStripButton)
                   Forms.Playlist.Playlists_CreatePictureSlideShowToolStripButton.PerformClick()
                   Forms.Playlist.Close()
               End Sub)

        Dim page As String = Made("slideshow.htm")
        ' The first check shows second.jpg is present at all; the second that it comes before
        ' first.jpg.
        Assert.True(page.IndexOf("second.jpg") > 0 And page.IndexOf("second.jpg") < page.IndexOf("first.jpg"))
    End Sub

    <Fact>
    Public Sub MusicPlaylistHoldsTheLocalSoundsOnly()
        Data.Fresh()
        ' Local sound files are looked up in DirForMusic, so local.mp3 must be there.
        DirForMusic = Data.AppDir()
        ' An empty file is enough; only its existence is needed.
        IO.File.WriteAllText(IO.Path.Combine(Data.AppDir(), "local.mp3"), "")
        AddToPlaylist(Data.AddMultimedia("2019", "Netherlands", 1, "local.mp3", 0))
        ' A web address, which the music list leaves out.
        AddToPlaylist(Data.AddMultimedia("2019", "Netherlands", 1, "http://localhost/web.mp3", 1))

        UI.Run(Sub()
                   ShowPlaylist(Function(f) f.Playlist_ShowMusicToolStripButton)
                   Forms.Playlist.Playlists_CreateMusicWinAmpPlaylistToolStripButton.PerformClick()
                   Forms.Playlist.Close()
               End Sub)

        Dim list As String = Made("musicplaylist.m3u")
        ' The local file is written as its full path under DirForMusic.
        Assert.Contains(Data.AppDir() & "\local.mp3", list)
        Assert.DoesNotContain("web.mp3", list)
    End Sub

    <Fact>
    Public Sub VideoPageEmbedsYouTubeFromTheStartTime()
        Data.Fresh()
        ' The last argument, 90, is the start time carried into the embed URL.
        AddToPlaylist(Data.AddMultimedia("2019", "Netherlands", 2, "youtube|R3D-r4ogr7s", 0, 90))

        UI.Run(Sub()
                   ShowPlaylist(Function(f) f.Playlist_ShowVideosToolStripButton)
                   Forms.Playlist.Playlists_CreateVideoWebPlaylistAsTableToolStripButton.PerformClick()
                   Forms.Playlist.Close()
               End Sub)

        ' The "youtube|" prefix is dropped, the ID goes into the embed URL and the start time
        ' becomes start=90.
        Assert.Contains("https://www.youtube.com/embed/R3D-r4ogr7s?start=90", Made("youtubeplaylist.htm"))
    End Sub

    <Fact>
    Public Sub YouTubeLinkHoldsTheIDsInOrder()
        Data.Fresh()
        Dim first As Integer = Data.AddMultimedia("2019", "Netherlands", 2, "youtube|first", 0)
        Dim second As Integer = Data.AddMultimedia("2019", "Italy", 2, "youtube|second", 0)
        AddToPlaylist(second)
        ' Italy's video is added first, so the link must list its ID first.
        AddToPlaylist(first)

        UI.Run(Sub()
                   ShowPlaylist(Function(f) f.Playlist_ShowVideosToolStripButton)
                   Forms.Playlist.Playlists_CreateVideoYoutubePlaylistAsLinkToolStripButton.PerformClick()
                   Forms.Playlist.Close()
               End Sub)

        ' IDs are joined with commas in playlist order.
        Assert.Contains("https://www.youtube.com/watch_videos?video_ids=second,first", Made("youtubeplaylist.url"))
    End Sub

    <Fact>
    Public Sub RemovingARowTakesItOutOfThePlaylist()
        Data.Fresh()
        AddToPlaylist(Data.AddMultimedia("2019", "Netherlands", 2, "youtube|first", 0))
        Dim kept As Integer = Data.AddMultimedia("2019", "Italy", 2, "youtube|second", 0)
        AddToPlaylist(kept)

        UI.Run(Sub()
                   ShowPlaylist(Function(f) f.Playlist_ShowVideosToolStripButton)
                   ' The first row is selected so GoBack removes it and keeps the second.
                   Forms.Playlist.Playlists_PlaylistListView.Items(0).Selected = True
                   Forms.Playlist.Playlists_GoBackButton.PerformClick()
                   Assert.Equal(1, Forms.Playlist.Playlists_PlaylistListView.Items.Count)
                   Forms.Playlist.Close()
               End Sub)

        ' Only the second video is left in ES_Playlist itself, not just in the view.
        Assert.Equal(kept, ES_Playlist.Single.Index)
    End Sub

End Class
