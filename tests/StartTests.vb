''' <summary>
''' J1: what Main's load reads: settings.ini, the data files and the language.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub SettingsRoundTripThroughTheIniFile()
        Data.Fresh()
        ' Each setting is given a value other than its default, so reading back shows it came from
        ' the file.
        ActiveLanguage = "Italiano"
        CountdownClockActive = False
        ShowPlaylistAfterAdd = True
        DoubleClickAction = 1
        DirForPic = "/tmp/pictures"
        LyricsFont = New Font("Arial", 12, FontStyle.Bold)
        LyricsColor = Color.Red
        NextContestDate = New Date(2027, 5, 15)
        WriteEuroSettings()

        ' Resets several of the settings so that only ReadEuroSettings can bring the saved values
        ' back.
        ActiveLanguage = "" : CountdownClockActive = True : ShowPlaylistAfterAdd = False : DoubleClickAction = 0 : DirForPic = ""
        ReadEuroSettings()

        Assert.Equal("Italiano", ActiveLanguage)
        Assert.False(CountdownClockActive)
        Assert.True(ShowPlaylistAfterAdd)
        Assert.Equal(1, DoubleClickAction)
        Assert.Equal("/tmp/pictures", DirForPic)
        ' The font's size comes back from the file.
        Assert.Equal(12, LyricsFont.Size)
        ' Colors are compared by ARGB, since a color read back need not equal the named constant.
        Assert.Equal(Color.Red.ToArgb, LyricsColor.ToArgb)
        Assert.Equal(New Date(2027, 5, 15), NextContestDate.Date)
        ' Booleans are stored in the ini file as 0 or 1.
        Assert.Contains("CountdownClockActive=0", IO.File.ReadAllText(IO.Path.Combine(Data.AppDir(), "settings.ini")))

        ' East of UTC the stored 19:00 UTC falls on the next local day; a save keeps the stored day.
        Dim zone As String = Environment.GetEnvironmentVariable("TZ")
        ' TZ sets the process's local zone to one east of UTC.
        Environment.SetEnvironmentVariable("TZ", "Asia/Karachi")
        ' The cached local zone is dropped so that TimeZoneInfo re-reads TZ.
        TimeZoneInfo.ClearCachedData()
        Try
            ' Read, save and read again in the shifted zone; a save that wrote the local day would
            ' move the date one day later.
            ReadEuroSettings()
            WriteEuroSettings()
            ReadEuroSettings()
            ' Compared in UTC so the check holds whatever the local offset.
            Assert.Equal(New Date(2027, 5, 15, 19, 0, 0), NextContestDate.ToUniversalTime)
        Finally
            ' The previous zone is restored even if the assertion fails, and the cache cleared
            ' again so later tests use it.
            Environment.SetEnvironmentVariable("TZ", zone)
            TimeZoneInfo.ClearCachedData()
        End Try
    End Sub

    <Fact>
    Public Sub DataFilesRoundTrip()
        Data.Fresh()
        Data.AddCountry("Sweden")
        ES_Names.Add(New SyntelestisNameStructure With {.ID = "20200101000000", .Surname = "Lindgren", .FirstName = "Anna", .Image = "", .InfoText = "", .OfficialURL = "", .FacebookURL = "", .TwitterURL = "", .InstagramURL = ""})
        ES_Contests.Add(New ContestStructure With {.Year = "2016", .City = "Stockholm", .Venue = "Globe", .Presenters = "", .FinalAct = "", .FinalDate = New Date(2016, 5, 14), .SemifinalDate1 = New Date(2016, 5, 10), .SemifinalDate2 = New Date(2016, 5, 12)})
        ' Positional arguments: semifinal 2, semifinal position 4, final position 5, final points
        ' 261.
        Dim e As Integer = Data.AddEntry("2016", "Sweden", "If I Were Sorry", 2, 4, 5, 261)
        ES_Entries(e).Artists = "20200101000000"
        ES_Entries(e).Rate = 4
        Data.AddMultimedia("2016", "Sweden", 2, "youtube|abc", 0, 30)
        ES_Links.Add(New LinksStructure With {.Year = "2016", .Country = "Sweden", .URL = "http://www.example.org", .Description = "Site", .Image = "", .Order = 1})
        ES_Scoresheets.Add(New ScoresheetsStructure With {.Year = "2016", .CountryGive = "Norway", .CountryReceive = "Sweden", .Points = 12, .Type = 1, .Participation = 1})
        ' Every list is written to disk, then read back.
        ExportAll()

        ' Single below only passes if the import replaces the in-memory lists instead of adding to
        ' them.
        ImportAll()

        Assert.Equal("Sweden", ES_Countries.Single.Name)
        Assert.Equal("Lindgren", ES_Names.Single.Surname)
        Assert.Equal(New Date(2016, 5, 14), ES_Contests.Single.FinalDate)
        Assert.Equal(New Date(2016, 5, 12), ES_Contests.Single.SemifinalDate2)
        With ES_Entries.Single
            Assert.Equal("If I Were Sorry", .SongTitle)
            Assert.Equal("20200101000000", .Artists)
            Assert.Equal(2, .SemifinalNumber)
            Assert.Equal(261, .FinalPoints)
            Assert.Equal(4, .Rate)
        End With
        Assert.Equal(30, ES_Multimedia.Single.StartFrom)
        Assert.Equal("http://www.example.org", ES_Links.Single.URL)
        Assert.Equal(12, ES_Scoresheets.Single.Points)
    End Sub

    <Fact>
    Public Sub FailedSaveIsReported()
        Data.Fresh()
        ' The save goes through data.es5.tmp; a folder with that name makes writing the file fail.
        Dim blocked As String = IO.Path.Combine(Data.AppDir(), "data.es5.tmp")
        IO.Directory.CreateDirectory(blocked)
        ' Earlier messages are cleared so exactly the ones from this save are counted.
        UI.Messages.Clear()

        Try
            UI.Run(Sub() ExportAll())
        Finally
            ' The blocking folder is removed even if the save throws.
            IO.Directory.Delete(blocked)
        End Try

        ' One message, "Error", is the whole report.
        Assert.Equal({"Error"}, UI.Messages)
    End Sub

    <Fact>
    Public Sub TranslatedTextIsFoundAfterImportTranslation()
        Data.Fresh()
        ' A translation file with a single line, placed in the langs folder.
        IO.File.WriteAllText(IO.Path.Combine(Data.AppDir(), "langs", "Testish.e5l"),
            "<?xml version=""1.0""?><ES5TranslationFile><Header Creator=""Tester"" Flag=""Sweden"" /><Line ID=""@@error"" Text=""Fel"" /></ES5TranslationFile>")

        ImportTranslation("Testish")

        ' An ID present in the file gives its translated text.
        Assert.Equal("Fel", GetTranslationTranslatedTextFromID("@@error"))
        ' An ID missing from the file falls back to the English text.
        Assert.Equal("Add", GetTranslationTranslatedTextFromID("@@add"))
        ' An ID found nowhere comes back in square brackets.
        Assert.Equal("[@@nosuchid]", GetTranslationTranslatedTextFromID("@@nosuchid"))
        IO.File.Delete(IO.Path.Combine(Data.AppDir(), "langs", "Testish.e5l"))
    End Sub

    <Fact>
    Public Sub MainLoadShowsTheSavedContestsAndFlags()
        Data.Fresh()
        Data.AddCountry("Sweden")
        ES_Contests.Add(New ContestStructure With {.Year = "2016", .City = "Stockholm", .Venue = "", .Presenters = "", .FinalAct = "", .FinalDate = New Date(2016, 5, 14), .SemifinalDate1 = New Date(1900, 1, 1), .SemifinalDate2 = New Date(1900, 1, 1)})
        Data.AddEntry("2016", "Sweden", "If I Were Sorry", finalposition:=1, finalpoints:=261)
        ExportAll()
        ' Clearing the list means the rows shown must come from the file read during Main's load.
        ES_Contests.Clear()

        UI.Run(Sub()
                   Forms.Main.Show()
                   With Forms.Main.ContestsListView.Items(0)
                       Assert.Equal("2016", .Text)
                       Assert.Equal("Stockholm", .SubItems(1).Text)
                       ' The fourth column holds the winner's country.
                       Assert.Equal("Sweden", .SubItems(3).Text)
                   End With
                   ' Flags are keyed by country name in the small image list.
                   Assert.True(Forms.Main.FlagsSImageList.Images.ContainsKey("Sweden"))
                   ' With no language chosen, the tab shows its English caption.
                   Assert.Equal("Contests", Forms.Main.ContestsTabPage.Text)
                   Forms.Main.Hide()
               End Sub)
    End Sub

End Class
