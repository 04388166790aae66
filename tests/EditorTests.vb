''' <summary>
''' J3, J4 and J6: what the editors keep when they save under Mono, and what they clear.
''' </summary>
Public Class EditorTests

    ''' <summary>
    ''' Adds the Netherlands and its 2019 final entry; returns the entry's index, which is 0 after
    ''' Data.Fresh.
    ''' </summary>
    Private Function NewNetherlandsEntry() As Integer
        Data.AddCountry("Netherlands")
        Return Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1)
    End Function

    <Fact>
    Public Sub MultimediaSaveAddsTheRowAndClosingCancels()
        Data.Fresh()
        NewNetherlandsEntry()

        UI.Run(Sub()
                   With Forms.Edit_Entry
                       ' Edit mode (1) with entry 0 loaded, so the videos list belongs to an
                       ' existing entry.
                       .ModeActionInitialize(1)
                       .ImportEntryData("0")
                       ' The handler fills the multimedia dialog with a video address, a
                       ' description and a start time, then saves.
                       UI.WhenShown("Edit_Multimedia", Sub(f)
                                                           Forms.Edit_Multimedia.MultimediaEdit_FilenameText.Text = "https://www.youtube.com/watch?v=R3D-r4ogr7s"
                                                           Forms.Edit_Multimedia.MultimediaEdit_DescriptionComboBox.Text = "Live"
                                                           Forms.Edit_Multimedia.MultimediaEdit_VideoStartFromTextBox.Text = "0:01:30"
                                                           Forms.Edit_Multimedia.MultimediaEdit_MenuSaveToolStripButton.PerformClick()
                                                       End Sub)
                       .EntryEdit_VideosAddToolStripButton.PerformClick()
                       ' The second dialog is closed without saving, so the list must stay at one
                       ' row.
                       UI.WhenShown("Edit_Multimedia", Sub(f) f.Close())
                       .EntryEdit_VideosAddToolStripButton.PerformClick()
                       Assert.Equal(1, .EntryEdit_VideosListview.Items.Count)
                       ' The start time 0:01:30 is shown in seconds: 1 × 60 + 30 = 90.
                       Assert.Equal("90", .EntryEdit_VideosListview.Items(0).SubItems(3).Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub WebAddressesAreReadAsTyped()
        Assert.Equal("https://www.youtube.com/watch?v=R3D-r4ogr7s", GetRealURL("https://www.youtube.com/watch?v=R3D-r4ogr7s"))
        Assert.Equal("http://www.example.org/Page", GetRealURL("www.example.org/Page"))
        ' Without www, as an embed address, or with a time parameter, each address gives the same
        ' datastring: the source and the video ID.
        For Each address As String In {"https://youtube.com/watch?v=R3D-r4ogr7s", "https://www.youtube.com/embed/R3D-r4ogr7s", "http://www.youtube.com/watch?v=R3D-r4ogr7s&t=90s"}
            Assert.Equal("youtube|R3D-r4ogr7s", ConvertMultimediaURLToDatastring(address))
        Next
    End Sub

    <Fact>
    Public Sub EntryWithoutCountryIsRefused()
        Data.Fresh()
        Data.AddCountry("Netherlands")
        ' Messages are cleared so that only this test's messages are counted.
        UI.Messages.Clear()

        UI.Run(Sub()
                   With Forms.Edit_Entry
                       .ModeActionInitialize(0)
                       .EntryEdit_YearTextBox.Text = "2019"
                       .EntryEdit_SongTitleTextBox.Text = "Arcade"
                       .EntryEdit_FinalCheckBox.Checked = True
                       ' Saved with no country chosen in the combo box.
                       .EntryEdit_MenuSaveToolStripButton.PerformClick()
                   End With
               End Sub)

        ' Exactly one message, "Error", is expected, and no entry is added.
        Assert.Equal({"Error"}, UI.Messages)
        Assert.Empty(ES_Entries)
    End Sub

    <Fact>
    Public Sub NewContestSavesWithoutALogoAndReportsOK()
        Data.Fresh()
        UI.Messages.Clear()

        UI.Run(Sub()
                   ' New mode is set before ShowDialog; the handler types the year and the city
                   ' and saves, with no logo picked.
                   Forms.Edit_Contest.ModeActionInitialize(0)
                   UI.WhenShown("Edit_Contest", Sub(f)
                                                    Forms.Edit_Contest.ContestEdit_YearText.Text = "2019"
                                                    Forms.Edit_Contest.ContestEdit_CityText.Text = "Tel Aviv"
                                                    Forms.Edit_Contest.ContestEdit_MenuSaveToolStripButton.PerformClick()
                                                End Sub)
                   Assert.Equal(DialogResult.OK, Forms.Edit_Contest.ShowDialog())
               End Sub)

        ' No message at all, so a missing logo is not reported.
        Assert.Empty(UI.Messages)
        Assert.Equal("Tel Aviv", ES_Contests.Single.City)
    End Sub

    <Fact>
    Public Sub SecondSemifinalNotHeldStaysSoAfterARestart()
        Data.Fresh()

        UI.Run(Sub()
                   Forms.Edit_Contest.ModeActionInitialize(0)
                   Forms.Edit_Contest.ContestEdit_YearText.Text = "2019"
                   ' Only the first semifinal gets a checked date; the second picker is left as
                   ' new mode leaves it.
                   Forms.Edit_Contest.ContestEdit_SemiFinal1DatePicker.Value = New Date(2019, 5, 14)
                   Forms.Edit_Contest.ContestEdit_SemiFinal1DatePicker.Checked = True
                   Forms.Edit_Contest.ContestEdit_MenuSaveToolStripButton.PerformClick()
                   ' The data is reloaded before the contest is reopened, so the check reads what
                   ' the save wrote.
                   ImportAll()
                   Forms.Edit_Contest.ModeActionInitialize(1)
                   Forms.Edit_Contest.ImportContestData("0")
                   Assert.True(Forms.Edit_Contest.ContestEdit_SemiFinal1DatePicker.Checked)
                   ' The second semifinal, which was not held, must come back unchecked.
                   Assert.False(Forms.Edit_Contest.ContestEdit_SemiFinal2DatePicker.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub PickedLogoIsSavedWhereTheEditorReadsIt()
        Data.Fresh()
        ' The logos folder is created and any earlier 2019.jpg is removed, so the logo read back
        ' can only come from this export.
        IO.Directory.CreateDirectory(IO.Path.Combine(Data.AppDir(), "Contests", "Logos"))
        IO.File.Delete(IO.Path.Combine(Data.AppDir(), "Contests", "Logos", "2019.jpg"))

        UI.Run(Sub()
                   Forms.Edit_Contest.ModeActionInitialize(0)
                   Forms.Edit_Contest.ContestEdit_YearText.Text = "2019"
                   Forms.Edit_Contest.ContestEdit_LogoPictureBox.Image = New Bitmap(40, 30)
                   ' The Tag names a file the test never creates; since the test expects width 40
                   ' back, the export must write the image that is in the box.
                   Forms.Edit_Contest.ContestEdit_LogoPictureBox.Tag = "/tmp/logo.png"
                   Forms.Edit_Contest.ExportContestData("2019")
                   Forms.Edit_Contest.ModeActionInitialize(1)
                   Forms.Edit_Contest.ImportContestData("0")
                   ' The logo read back in edit mode is the 40 by 30 bitmap.
                   Assert.Equal(40, Forms.Edit_Contest.ContestEdit_LogoPictureBox.Image.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContestWithoutAFinalDateOpens()
        Data.Fresh()
        ' All three dates come from ConvertToDate(""), the test's case of a contest with no dates.
        ES_Contests.Add(New ContestStructure With {.Year = "1999", .City = "Jerusalem", .FinalDate = ConvertToDate(""), .SemifinalDate1 = ConvertToDate(""), .SemifinalDate2 = ConvertToDate("")})

        UI.Run(Sub()
                   Forms.Edit_Contest.ModeActionInitialize(1)
                   Forms.Edit_Contest.ImportContestData("0")
                   Assert.Equal("Jerusalem", Forms.Edit_Contest.ContestEdit_CityText.Text)
                   ' Edit mode keeps the year box disabled.
                   Assert.False(Forms.Edit_Contest.ContestEdit_YearText.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearAllEmptiesTheLinksAndKeepsFiveStars()
        Data.Fresh()
        NewNetherlandsEntry()
        ES_Links.Add(New LinksStructure With {.Year = "2019", .Country = "Netherlands", .URL = "http://localhost/a", .Description = "A", .Image = "", .Order = 1})

        UI.Run(Sub()
                   With Forms.Edit_Entry
                       .ModeActionInitialize(1)
                       .ImportEntryData("0")
                       Assert.Equal(1, .EntryEdit_LinksListview.Items.Count)
                       ' Switching the same form to new mode empties the links list.
                       .ModeActionInitialize(0)
                       Assert.Equal(0, .EntryEdit_LinksListview.Items.Count)
                       ' The rating stars are the PictureBoxes in the group other than
                       ' StarPicture, and five must be there after the clear.
                       Assert.Equal(5, .EntryEdit_RateGroupBox.Controls.OfType(Of PictureBox).Count(Function(p) p IsNot .StarPicture))
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletingOneItemKeepsTheOtherRecords()
        Data.Fresh()
        NewNetherlandsEntry()
        ' Three pictures (type 0, orders 0 to 2) and one type 1 file with order 0.
        Data.AddMultimedia("2019", "Netherlands", 0, "http://localhost/p0.jpg", 0)
        Data.AddMultimedia("2019", "Netherlands", 0, "http://localhost/p1.jpg", 1)
        Data.AddMultimedia("2019", "Netherlands", 0, "http://localhost/p2.jpg", 2)
        Data.AddMultimedia("2019", "Netherlands", 1, "http://localhost/song.mp3", 0)
        ES_Links.Add(New LinksStructure With {.Year = "2019", .Country = "Netherlands", .URL = "http://localhost/a", .Description = "A", .Image = "", .Order = 1})
        ES_Links.Add(New LinksStructure With {.Year = "2019", .Country = "Netherlands", .URL = "http://localhost/b", .Description = "B", .Image = "", .Order = 2})

        UI.Run(Sub()
                   With Forms.Edit_Entry
                       .ModeActionInitialize(1)
                       .ImportEntryData("0")
                       .Show()
                       ' Each tab is selected before its delete button is clicked: pictures on tab
                       ' 2, links on tab 3.
                       .EntryEdit_TabControl.SelectedIndex = 2
                       .EntryEdit_PicturesListview.Items(0).Selected = True
                       .EntryEdit_PicturesDeleteToolStripButton.PerformClick()
                       .EntryEdit_TabControl.SelectedIndex = 3
                       .EntryEdit_LinksListview.Items(0).Selected = True
                       .EntryEdit_LinksDeleteToolStripButton.PerformClick()
                       .EntryEdit_MenuSaveToolStripButton.PerformClick()
                       .Close()
                   End With
               End Sub)

        ImportAll()
        ' Only p0 is gone; the other pictures and the type 1 file are kept, in this order.
        Assert.Equal({"http://localhost/p1.jpg", "http://localhost/p2.jpg", "http://localhost/song.mp3"}, ES_Multimedia.Select(Function(m) m.Link))
        ' p2 had order 2 and comes back with order 1 after p0 is deleted.
        Assert.Equal(1, ES_Multimedia.Single(Function(m) m.Link.EndsWith("p2.jpg")).Order)
        ' Link a is deleted and link b is kept.
        Assert.Equal("http://localhost/b", ES_Links.Single.URL)
    End Sub

End Class
