''' <summary>
''' J2, J3, J4 and J10 as Main joins them: the temporary filter list, the entry page, the editors'
''' lists and the printed contest.
''' </summary>
Public Class MainTests

    <Fact>
    Public Sub FilterGivesFinalsSemifinalsMediaAndAllInTheirOrder()
        Data.Fresh()
        ' Entries are added out of order, so each expected order below comes from sorting, not
        ' from insertion.
        Dim second As Integer = Data.AddEntry("2008", "Sweden", "Hero", semifinal:=2, semiposition:=3, finalposition:=18)
        Dim winner As Integer = Data.AddEntry("2008", "Russia", "Believe", semifinal:=2, semiposition:=1, finalposition:=1)
        Dim first As Integer = Data.AddEntry("2008", "Greece", "Secret Combination", semifinal:=1, semiposition:=1, finalposition:=3)
        Dim old As Integer = Data.AddEntry("2005", "Greece", "My Number One", semifinal:=0, semiposition:=0, finalposition:=1)
        ' The "b" picture is added first but carries order 1, so the media filter has to sort by
        ' that last argument.
        Dim logo2 As Integer = Data.AddMultimedia("2008", "Contest", 0, "b.jpg", 1)
        Dim logo1 As Integer = Data.AddMultimedia("2008", "Contest", 0, "a.jpg", 0)
        ' A type 1 file under the same contest; the type 3 filter below must leave it out.
        Data.AddMultimedia("2008", "Contest", 1, "song.mp3", 0)
        ' The second column holds the row's index into the data list, so the lists below compare
        ' indices directly.
        Dim indices = Function() Forms.Main.TempFilterAndSortListView.Items.Cast(Of ListViewItem).Select(Function(r) CInt(r.SubItems(1).Text)).ToList

        UI.Run(Sub()
                   Forms.Main.Filter_FillTheTempList(0, "2008", "")
                   ' Final positions 1, 3 and 18 give winner, first, second.
                   Assert.Equal({winner, first, second}, indices())
                   Forms.Main.Filter_FillTheTempList(1, "2008", "")
                   ' Only one entry sits in semifinal 1.
                   Assert.Equal({first}, indices())
                   Forms.Main.Filter_FillTheTempList(2, "2008", "")
                   ' Semifinal 2 sorted by semifinal position: 1 before 3.
                   Assert.Equal({winner, second}, indices())
                   Forms.Main.Filter_FillTheTempList(7, "Greece", "")
                   ' Filtering on a country crosses years; the earlier year's entry comes first.
                   Assert.Equal({old, first}, indices())
                   Forms.Main.Filter_FillTheTempList(3, "2008", "")
                   ' Only the two type 0 pictures, ordered 0 then 1; the sound file is absent.
                   Assert.Equal({logo1, logo2}, indices())
                   Forms.Main.Filter_FillTheTempList(32, "all", "")
                   ' Filter 32 with "all" is expected to give three rows.
                   Assert.Equal(3, indices().Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub EntryPageShowsTitleAndArtists()
        Data.Fresh()
        ' The entry's Artists field holds the ID of this name record, which the page resolves to a
        ' name.
        ES_Names.Add(New SyntelestisNameStructure With {.ID = "1", .Surname = "Laurence", .FirstName = "Duncan"})
        Dim e As Integer = Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1, finalpoints:=498)
        ES_Entries(e).Artists = "1"

        UI.Run(Sub()
                   Forms.Main.CreateEntryPage(CStr(e))
                   Assert.Equal("Arcade", Forms.Main.EntryTitleLabel.Text)
                   ' The info text shows the first name before the surname.
                   Assert.Contains("Duncan Laurence", Forms.Main.EntryInfoLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnAMediaRowAddsItToThePlaylist()
        Data.Fresh()
        Dim e As Integer = Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1)
        Dim video As Integer = Data.AddMultimedia("2019", "Netherlands", 2, "youtube|abc", 0)
        ' Double-click action 1 is the mode that adds the row to the playlist;
        ' ShowPlaylistAfterAdd opens Playlist so its rows can be counted.
        DoubleClickAction = 1
        ShowPlaylistAfterAdd = True

        UI.Run(Sub()
                   Forms.Main.CreateEntryPage(CStr(e))
                   ' Reading Handle forces the list view's window to be created before a row is
                   ' selected.
                   Assert.NotEqual(IntPtr.Zero, Forms.Main.EntryMultimediaListView.Handle)
                   Forms.Main.EntryMultimediaListView.Items(0).Selected = True
                   ' The handler is private, so it is found and invoked by reflection with no
                   ' sender.
                   GetType(Main).GetMethod("EntryMultimediaListView_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.Main, {Nothing, EventArgs.Empty})
                   Assert.Equal(1, Forms.Playlist.Playlists_PlaylistListView.Items.Count)
                   Forms.Playlist.Close()
               End Sub)

        ' The playlist stores the multimedia index, not the entry's.
        Assert.Equal(video, ES_Playlist.Single.Index)
        ' The action is a shared setting; it is put back so other tests see the default.
        DoubleClickAction = 0
    End Sub

    <Fact>
    Public Sub ReopenedEntryKeepsItsReorderedLinks()
        Data.Fresh()
        ' The country is added first so the editor can load the entry.
        Data.AddCountry("Netherlands")
        Dim e As Integer = Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1)
        ' Two links with orders 1 and 2, so their first display is First, Second.
        ES_Links.Add(New LinksStructure With {.Year = "2019", .Country = "Netherlands", .URL = "http://localhost/first", .Description = "First", .Image = "", .Order = 1})
        ES_Links.Add(New LinksStructure With {.Year = "2019", .Country = "Netherlands", .URL = "http://localhost/second", .Description = "Second", .Image = "", .Order = 2})

        UI.Run(Sub()
                   Forms.Edit_Entry.ModeActionInitialize(1)
                   Forms.Edit_Entry.ImportEntryData(CStr(e))
                   Forms.Edit_Entry.EntryEdit_LinksListview.Items(0).Selected = True
                   ' Moving the first link down swaps them to Second, First.
                   Forms.Edit_Entry.EntryEdit_LinksDownToolStripButton.PerformClick()
                   ' The form's order is written back to the entry, then saved to disk and
                   ' reloaded, so the order must survive the files, not only memory.
                   Forms.Edit_Entry.ExportEntryData(CStr(e))
                   ExportAll()
                   ImportAll()

                   Forms.Edit_Entry.ModeActionInitialize(1)
                   Forms.Edit_Entry.ImportEntryData(CStr(e))
                   ' After reloading, the second column still shows the swapped order.
                   Assert.Equal({"Second", "First"}, Forms.Edit_Entry.EntryEdit_LinksListview.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(1).Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintedContestHasItsFinalTable()
        Data.Fresh()
        ES_Contests.Add(New ContestStructure With {.Year = "2019", .City = "Tel Aviv", .FinalDate = New Date(2019, 5, 18)})
        Data.AddEntry("2019", "Italy", "Soldi", finalposition:=2, finalpoints:=472)
        Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1, finalpoints:=498)

        UI.Run(Sub()
                   ' The form's Tag picks what is printed; "2" gives the contest page checked
                   ' below.
                   Forms.PrintForm.Tag = "2"
                   Forms.PrintForm.PrintWebBrowser.Tag = "0"
                   Forms.PrintForm.SetOptions()
                   ' The print run reports success before print.htm is read.
                   Assert.True(Forms.PrintForm.PrintProcedureDone())
               End Sub)

        Dim page As String = IO.File.ReadAllText(IO.Path.Combine(Data.AppDir(), "print.htm"))
        Assert.Contains("Eurovision 2019", page)
        ' Arcade was added second but placed 1, so the final table sorts by final position.
        Assert.True(page.IndexOf("Arcade") < page.IndexOf("Soldi"))
        Assert.Contains("498", page)
    End Sub

    <Fact>
    Public Sub PrintedLyricsKeepTheirLinesWhateverTheLineEnd()
        Data.Fresh()
        Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1)
        ' Lyrics are read from Countries\<country>\<year>.txt under the app folder.
        Dim lyrics As String = IO.Path.Combine(Data.AppDir(), "Countries", "Netherlands", "2019.txt")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(lyrics))
        ' One line ends with a bare LF and the next with CRLF.
        IO.File.WriteAllText(lyrics, "Loving you" & vbLf & "was a losing game" & vbCrLf & "end")

        UI.Run(Sub()
                   Forms.PrintForm.Tag = "0"
                   Forms.PrintForm.PrintWebBrowser.Tag = "0"
                   Forms.PrintForm.SetOptions()
                   Assert.True(Forms.PrintForm.PrintProcedureDone())
               End Sub)

        ' The lyrics file is removed before the assertion, so a failure does not leave it behind.
        IO.File.Delete(lyrics)
        ' Both line endings become a single <br>, with no stray line break left.
        Assert.Contains("Loving you<br>was a losing game<br>end", IO.File.ReadAllText(IO.Path.Combine(Data.AppDir(), "print.htm")))
    End Sub

    <Fact>
    Public Sub PrintedEntryLeavesOutImagesWhenAsked()
        Data.Fresh()
        Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1)

        UI.Run(Sub()
                   Forms.PrintForm.Tag = "0"
                   Forms.PrintForm.PrintWebBrowser.Tag = "0"
                   Forms.PrintForm.SetOptions()
                   ' Cleared after SetOptions, so the print run sees the box unchecked.
                   Forms.PrintForm.OptImagesCheckBox.Checked = False
                   Assert.True(Forms.PrintForm.PrintProcedureDone())
               End Sub)

        Dim page As String = IO.File.ReadAllText(IO.Path.Combine(Data.AppDir(), "print.htm"))
        Assert.Contains("Arcade", page)
        ' With images off, the page holds no img tag at all.
        Assert.DoesNotContain("<img", page)
    End Sub

End Class
