''' <summary>
''' J7, J8, J11 and J13: the vote dialog's totals, Options, the search and the admin tools.
''' </summary>
Public Class ToolTests

    <Fact>
    Public Sub EditedVoteShowsTheRightTotalAfter()
        Data.Fresh()
        ' One jury vote of 8 points already exists for the receiving country.
        ES_Scoresheets.Add(New ScoresheetsStructure With {.Year = "2019", .CountryGive = "Italy", .CountryReceive = "Netherlands", .Points = 8, .Type = 0, .Participation = 1})

        UI.Run(Sub()
                   With Forms.Edit_Scoresheet_Insert
                       .ClearAll()
                       .ScoresheetInsert_MenuYearToolStripLabel.Text = "2019"
                       .ScoresheetInsert_CountryRTextBox.Text = "Netherlands"
                       .ScoresheetInsert_MenuSaveToolStripButton.Tag = "0"
                       ' Loading the vote by its index fills the dialog before it is switched to
                       ' edit mode.
                       .GetInfoByScoresheetIndex()
                       .IsForEdit(True)
                       ' In edit mode the existing 8 points are counted once, so the total after
                       ' is 8.
                       Assert.EndsWith(": 8", .ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel.Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub VoteOutsideAByteIsRefused()
        Data.Fresh()
        Data.AddCountry("Italy")
        UI.Messages.Clear()

        UI.Run(Sub()
                   With Forms.Edit_Scoresheet_Insert
                       .ClearAll()
                       .ScoresheetInsert_MenuYearToolStripLabel.Text = "2019"
                       .ScoresheetInsert_CountryRTextBox.Text = "Netherlands"
                       .ScoresheetInsert_CountryGComboBox.SelectedItem = "Italy"
                       ' 300 does not fit in a byte, whose range is 0 to 255.
                       .ScoresheetInsert_PointsComboBox.Text = "300"
                       .ScoresheetInsert_OptionsParticipationFinalRadioButton.Checked = True
                       .ScoresheetInsert_OptionsTypeJuryRadioButton.Checked = True
                       .ScoresheetInsert_MenuSaveToolStripButton.PerformClick()
                   End With
               End Sub)

        ' The save is refused with one error message and adds no vote.
        Assert.Equal({"Error"}, UI.Messages)
        Assert.Empty(ES_Scoresheets)
    End Sub

    <Fact>
    Public Sub OptionsSaveWritesSettingsAndLinks()
        Data.Fresh()
        Dim folder As String = Data.AppDir()

        UI.Run(Sub()
                   Forms.Options.Show()
                   Forms.Options.Options_SettingDefPictureTextbox.Text = folder
                   Forms.Options.Options_SettingDefMusicTextbox.Text = folder
                   Forms.Options.Options_SettingDefVideoTextbox.Text = folder
                   Forms.Options.Options_SettingClockCheckBox.Checked = False
                   ' A row left empty is skipped, not refused.
                   Forms.Options.Options_SettingLinksDataGridView.Rows.Add()
                   Forms.Options.Options_SettingLinksDataGridView.Rows.Add("Eurovision", "www.eurovision.tv")
                   Forms.Options.Options_MenuOKToolStripButton.PerformClick()
                   Forms.Options.Close()
                   ' Main's links menu is rebuilt from the saved rows, so the named link is the
                   ' first item.
                   Assert.Equal("Eurovision", Forms.Main.Main_MenuLinksToolStripMenuItem.DropDownItems(0).Text)
                   ' Clearing the clock option stops Main's countdown timer at once.
                   Assert.False(Forms.Main.CountdownTimer.Enabled)
               End Sub)

        ' Cleared so that only the saved settings file can bring the folder back.
        DirForMusic = ""
        ReadEuroSettings()
        Assert.Equal(folder, DirForMusic)
        Assert.False(CountdownClockActive)
    End Sub

    <Fact>
    Public Sub SuggestedNameFindsTheEntry()
        Data.Fresh()
        ES_Names.Add(New SyntelestisNameStructure With {.ID = "7", .Surname = "Laurence", .FirstName = "Duncan"})
        Dim e As Integer = Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1)
        ES_Entries(e).Artists = "7"
        Data.AddEntry("2019", "Italy", "Soldi", finalposition:=2)

        UI.Run(Sub()
                   With Forms.SearchData
                       .ClearAll()
                       .Show()
                       ' The field list holds translated captions, so the item is chosen through
                       ' the translation lookup.
                       .SearchData_CriteriaFieldList.SelectedItem = GetTranslationTranslatedTextFromID("@@artist")
                       .SearchData_CriteriaComparisonList.SelectedItem = GetTranslationTranslatedTextFromID("@@comparisonvalues_equals")
                       ' The value list offers the known values; the first one is used as the
                       ' criterion.
                       .SearchData_CriteriaValueList.Text = .SearchData_CriteriaValueList.Items(0)
                       .SearchData_CriteriaAddAsAndToolStripButton.PerformClick()
                       .SearchData_SearchButton.PerformClick()
                       ' The third column holds the song title; only the entry with that artist
                       ' matches.
                       Assert.Equal("Arcade", .SearchData_ResultsListView.Items.Cast(Of ListViewItem).Single.SubItems(2).Text)
                       .Close()
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub AndThenOrIsReadLeftToRight()
        Data.Fresh()
        Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1)
        Data.AddEntry("2019", "Italy", "Soldi", finalposition:=2)

        UI.Run(Sub()
                   With Forms.SearchData
                       .ClearAll()
                       .Show()
                       ' Each call sets field, comparison and value, then adds the criterion with
                       ' the given AND or OR button.
                       Dim criterion = Sub(field As String, value As String, button As ToolStripButton)
                                           .SearchData_CriteriaFieldList.SelectedItem = GetTranslationTranslatedTextFromID(field)
                                           .SearchData_CriteriaComparisonList.SelectedItem = GetTranslationTranslatedTextFromID("@@comparisonvalues_equals")
                                           .SearchData_CriteriaValueList.Text = value
                                           button.PerformClick()
                                       End Sub
                       ' (Italy AND Arcade) OR Soldi: only Soldi.
                       criterion("@@country", "Italy", .SearchData_CriteriaAddAsAndToolStripButton)
                       criterion("@@songtitle", "Arcade", .SearchData_CriteriaAddAsAndToolStripButton)
                       criterion("@@songtitle", "Soldi", .SearchData_CriteriaAddAsOrToolStripButton)
                       .SearchData_SearchButton.PerformClick()
                       ' Netherlands fails the country test and Italy fails the title test, so
                       ' only the OR clause on Soldi matches.
                       Assert.Equal("Soldi", .SearchData_ResultsListView.Items.Cast(Of ListViewItem).Single.SubItems(2).Text)
                       .Close()
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub AdminToolsReadTheUpdateListOnce()
        Data.Fresh()
        ' One multimedia and one link change are queued, then written to the update file.
        AdminActions_AddMultimediaUpdateEntry(New MultimediaStructure With {.Year = "2019", .Country = "Netherlands", .Link = "youtube|abc", .Description = "Live", .Image = "", .Type = 2}, "add")
        AdminActions_AddLinksUpdateEntry(New LinksStructure With {.Year = "2019", .Country = "Netherlands", .URL = "http://localhost/a", .Description = "A", .Image = ""}, "add")
        ExportUpdateEntries()

        UI.Run(Sub()
                   Forms.AdminTools.Show()
                   Forms.AdminTools.Close()
                   ' Showing the form twice must not load the update list twice; each list keeps a
                   ' single row.
                   Forms.AdminTools.Show()
                   Assert.Equal(1, Forms.AdminTools.LinksUpdateListView.Items.Count)
                   Assert.Equal(1, Forms.AdminTools.MultimediaUpdateListView.Items.Count)
                   ' This button writes es5info.ini under Adminfiles with a Versions section.
                   Forms.AdminTools.Tools_CreateSettingsINIToolStripButton.PerformClick()
                   Forms.AdminTools.Close()
               End Sub)

        Assert.Contains("[Versions]", IO.File.ReadAllText(IO.Path.Combine(Data.AppDir(), "Adminfiles", "es5info.ini")))
    End Sub

    <Fact>
    Public Sub UpdateListWithLinksOnlyIsSaved()
        Data.Fresh()
        AdminActions_AddMultimediaUpdateEntry(New MultimediaStructure With {.Year = "2019", .Country = "Netherlands", .Link = "youtube|abc", .Description = "Live", .Image = "", .Type = 2}, "add")
        AdminActions_AddLinksUpdateEntry(New LinksStructure With {.Year = "2019", .Country = "Netherlands", .URL = "http://localhost/a", .Description = "A", .Image = ""}, "add")
        ExportUpdateEntries()

        UI.Run(Sub()
                   Forms.AdminTools.Show()
                   Forms.AdminTools.MultimediaUpdateListView.Items(0).Selected = True
                   ' The confirmation box is answered Yes as soon as it appears, so the delete
                   ' goes ahead.
                   UI.WhenShown("MessageBoxForm", Sub(f) f.DialogResult = DialogResult.Yes)
                   Forms.AdminTools.UserMenu_DeleteMultimediaToolStripButton.PerformClick()
                   Forms.AdminTools.UserMenu_SaveUpdateFileToolStripButton.PerformClick()
                   Forms.AdminTools.Close()
               End Sub)

        ' Reading the saved file back shows the deletion reached disk while the link stayed.
        ImportUpdateEntries()
        Assert.Empty(ES_MultimediaUpdate)
        Assert.Single(ES_LinksUpdate)
    End Sub

    <Fact>
    Public Sub UpdateEntryWithoutImageReadsEmptyAndAFailedSaveIsReported()
        Data.Fresh()
        ' The update file lives under Adminfiles, which a fresh folder lacks.
        IO.Directory.CreateDirectory(IO.Path.Combine(Data.AppDir(), "Adminfiles"))
        IO.File.WriteAllText(IO.Path.Combine(Data.AppDir(), "Adminfiles", "userupdate.es5"),
            "<ES5UserUpdate><MultimediaUpdate Year=""2019"" Country=""Italy"" Action=""add"" Type=""2"" Link=""youtube|abc"" Description=""Live"" StartFrom=""30"" /></ES5UserUpdate>")
        ImportUpdateEntries()
        ' A missing attribute is read as an empty string, not as Nothing.
        Assert.Equal("", ES_MultimediaUpdate.Single.Image)

        ' The update save goes through userupdate.tmp in the app folder; a folder with that name
        ' makes it fail.
        Dim blocked As String = IO.Path.Combine(Data.AppDir(), "userupdate.tmp")
        IO.Directory.CreateDirectory(blocked)
        UI.Messages.Clear()
        Try
            UI.Run(Sub() ExportUpdateEntries())
        Finally
            IO.Directory.Delete(blocked)
        End Try
        ' The failure is reported as one "Error" message.
        Assert.Equal({"Error"}, UI.Messages)
    End Sub

    <Fact>
    Public Sub LanguagesAreListedByName()
        Data.Fresh()
        UI.Run(Sub()
                   Dim languages As New ListView
                   ' Fills a list view created here, with no form, with one row per language file.
                   FillLanguagesToList(languages)
                   ' English sorts first, and its second column holds the creator named in its
                   ' file.
                   Assert.Equal("English", languages.Items(0).Text)
                   Assert.Equal("Alex Sample", languages.Items(0).SubItems(1).Text)
               End Sub)
    End Sub

End Class
