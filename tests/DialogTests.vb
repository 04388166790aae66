''' <summary>
''' J5, J7 and J8: the person picker, the scoresheets and the translation editor.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Puts Edit_Entry in new-entry mode (0) and fills the fields a save needs, without showing it;
    ''' callers show it afterwards.
    ''' </summary>
    Private Sub NewEntry(ByVal theyear As String, ByVal thecountry As String, ByVal thetitle As String)
        Forms.Edit_Entry.ModeActionInitialize(0)
        Forms.Edit_Entry.EntryEdit_YearTextBox.Text = theyear
        Forms.Edit_Entry.EntryEdit_CountriesComboBox.SelectedItem = thecountry
        Forms.Edit_Entry.EntryEdit_SongTitleTextBox.Text = thetitle
        Forms.Edit_Entry.EntryEdit_FinalCheckBox.Checked = True
    End Sub

    <Fact>
    Public Sub PickedNameReachesTheSavedEntry()
        Data.Fresh()
        Data.AddCountry("Netherlands")
        ES_Names.Add(New SyntelestisNameStructure With {.ID = "7", .Surname = "Laurence", .FirstName = "Duncan"})

        UI.Run(Sub()
                   ' Handlers are registered before ShowDialog, which blocks until the dialog is
                   ' closed; the inner one answers the name picker that the artists add button
                   ' opens.
                   UI.WhenShown("Edit_Entry", Sub(f)
                                                  UI.WhenShown("Edit_Entry_SearchName", Sub(s)
                                                                                            ' Searching "dunc" leaves Duncan Laurence as the
                                                                                            ' first result, which is selected and confirmed.
                                                                                            Forms.Edit_Entry_SearchName.SearchName_SearchTextBox.Text = "dunc"
                                                                                            Forms.Edit_Entry_SearchName.SearchName_ResultsListView.Items(0).Selected = True
                                                                                            Forms.Edit_Entry_SearchName.SearchName_MenuOKToolStripButton.PerformClick()
                                                                                        End Sub)
                                                  Forms.Edit_Entry.EntryEdit_ArtistsAddToolStripButton.PerformClick()
                                                  ' The artists list shows the surname of the picked
                                                  ' person.
                                                  Assert.Equal("Laurence", Forms.Edit_Entry.EntryEdit_ArtistsListView.Items(0).Text)
                                                  Forms.Edit_Entry.EntryEdit_MenuSaveToolStripButton.PerformClick()
                                              End Sub)
                   NewEntry("2019", "Netherlands", "Arcade")
                   Assert.Equal(DialogResult.OK, Forms.Edit_Entry.ShowDialog())
               End Sub)

        ' Re-reading the data after the dialog closes checks what the save kept: the artists field
        ' holds the person's ID, 7, not the name.
        ImportAll()
        Assert.Equal("7", ES_Entries.Single.Artists)
    End Sub

    <Fact>
    Public Sub NewPersonIsMadeFromThePicker()
        Data.Fresh()

        UI.Run(Sub()
                   ' The picker is answered first, then Edit_Name, which the picker's New button
                   ' opens; that form fills in and saves the new person.
                   UI.WhenShown("Edit_Entry_SearchName", Sub(s)
                                                             UI.WhenShown("Edit_Name", Sub(n)
                                                                                           Forms.Edit_Name.NameEdit_SurnameTextBox.Text = "Mengoni"
                                                                                           Forms.Edit_Name.NameEdit_FirstnameTextBox.Text = "Marco"
                                                                                           Forms.Edit_Name.NameEdit_MenuSaveToolStripButton.PerformClick()
                                                                                       End Sub)
                                                             Forms.Edit_Entry_SearchName.SearchName_MenuNewToolStripButton.PerformClick()
                                                         End Sub)
                   ' ClearAll is called before ShowDialog, so the picker opens without earlier
                   ' input.
                   Forms.Edit_Entry_SearchName.ClearAll()
                   Assert.Equal(DialogResult.OK, Forms.Edit_Entry_SearchName.ShowDialog())
               End Sub)

        ' The picker hands back the new person's index in ES_Names as text in
        ' Transfer_Multimedia(0), which is converted with CInt.
        Assert.Equal("Mengoni", ES_Names(CInt(Transfer_Multimedia(0))).Surname)
        ImportAll()
        ' Only one name exists after reloading, since the store started empty.
        Assert.Equal("Marco", ES_Names.Single.FirstName)
    End Sub

    <Fact>
    Public Sub CancelledEditKeepsTheSavedDescriptionAndADroppedFileIsTaken()
        Data.Fresh()
        ' InfoText "Singer" is the stored description that Cancel must bring back.
        ES_Names.Add(New SyntelestisNameStructure With {.ID = "7", .Surname = "Laurence", .FirstName = "Duncan", .Image = "", .InfoText = "Singer", .OfficialURL = "", .FacebookURL = "", .TwitterURL = "", .InstagramURL = ""})
        Dim picture As String = IO.Path.Combine(Data.AppDir(), "dropped.png")
        ' A 30 by 20 PNG is written beside the exe, so the drop below has a real image whose width
        ' can be checked.
        Call New Bitmap(30, 20).Save(picture, Imaging.ImageFormat.Png)

        UI.Run(Sub()
                   With Forms.Edit_Name
                       .ClearAll()
                       .ImportNameData(0)
                       .NameEdit_MenuEditToolStripButton.PerformClick()
                       .NameEdit_DescriptionRichTextBox.Text = "Changed"
                       ' Cancel drops the typed text and shows the stored description again.
                       .NameEdit_MenuCancelToolStripButton.PerformClick()
                       Assert.Equal("Singer", .NameEdit_DescriptionRichTextBox.Text)

                       .NameEdit_MenuEditToolStripButton.PerformClick()
                       ' A drop cannot be performed from code, so the private DragDrop handler is
                       ' invoked by reflection with a DragEventArgs that carries the file path as
                       ' FileDrop data; the form was put back in edit mode just before.
                       GetType(Edit_Name).GetMethod("NameEdit_ImageURLTextBox_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.Edit_Name,
                           {Nothing, New DragEventArgs(New DataObject(DataFormats.FileDrop, {picture}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                       ' The path lands in the preview's Tag, and the loaded image is 30 pixels
                       ' wide.
                       Assert.Equal(picture, .NameEdit_PreviewPictureBox.Tag)
                       Assert.Equal(30, .NameEdit_PreviewPictureBox.Image.Width)
                   End With
               End Sub)
        IO.File.Delete(picture)
    End Sub

    ''' <summary>
    ''' Enters a vote in Edit_Scoresheet_Insert as the user does, and saves it.
    ''' </summary>
    Private Sub AnswerVote(ByVal from As String, ByVal points As String)
        ' Registered before the caller clicks Insert or Edit, which opens the dialog; an empty
        ' from keeps the giving country the dialog already shows, as when editing a vote.
        UI.WhenShown("Edit_Scoresheet_Insert", Sub(f)
                                                   With Forms.Edit_Scoresheet_Insert
                                                       If from <> "" Then .ScoresheetInsert_CountryGComboBox.SelectedItem = from
                                                       .ScoresheetInsert_PointsComboBox.Text = points
                                                       ' Every vote entered here is a final jury vote.
                                                       .ScoresheetInsert_OptionsParticipationFinalRadioButton.Checked = True
                                                       .ScoresheetInsert_OptionsTypeJuryRadioButton.Checked = True
                                                       .ScoresheetInsert_MenuSaveToolStripButton.PerformClick()
                                                   End With
                                               End Sub)
    End Sub

    <Fact>
    Public Sub VotesAreInsertedAndEditedWithNewTotals()
        Data.Fresh()
        Data.AddCountry("Italy") : Data.AddCountry("Netherlands")
        ' finalposition 1 puts the Netherlands in the 2019 final; the test then takes it as row 0
        ' of the countries list.
        Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1)

        UI.Run(Sub()
                   Forms.Edit_Scoresheet.Show()
                   Forms.Edit_Scoresheet.ImportScoresheetData("2019")
                   Forms.Edit_Scoresheet.Scoresheet_CountriesListView.Items(0).Selected = True
                   AnswerVote("Italy", "12")
                   Forms.Edit_Scoresheet.Scoresheet_MenuInsertToolStripButton.PerformClick()
                   ' The third column of the country row is its total: 12 after one vote.
                   Assert.Equal("12", Forms.Edit_Scoresheet.Scoresheet_CountriesListView.Items(0).SubItems(2).Text)

                   Forms.Edit_Scoresheet.Scoresheet_VotesListView.Items(0).Selected = True
                   ' The same vote is edited to 8, and the total becomes 8, not 20, so editing
                   ' replaces the points instead of adding a vote.
                   AnswerVote("", "8")
                   Forms.Edit_Scoresheet.Scoresheet_MenuEditToolStripButton.PerformClick()
                   Assert.Equal("8", Forms.Edit_Scoresheet.Scoresheet_CountriesListView.Items(0).SubItems(2).Text)
                   Forms.Edit_Scoresheet.Close()
               End Sub)

        ' After reloading there is one scoresheet row, from Italy, with 8 points.
        ImportAll()
        Assert.Equal(8, ES_Scoresheets.Single.Points)
        Assert.Equal("Italy", ES_Scoresheets.Single.CountryGive)
    End Sub

    <Fact>
    Public Sub EditedVoteClosesEvenWithAddAnotherChecked()
        Data.Fresh()
        Data.AddCountry("Italy") : Data.AddCountry("Netherlands")
        Data.AddEntry("2019", "Netherlands", "Arcade", finalposition:=1)
        ' A saved vote of 12 already exists, so the edit below works on a record that is already
        ' in the list.
        ES_Scoresheets.Add(New ScoresheetsStructure With {.Year = "2019", .CountryGive = "Italy", .CountryReceive = "Netherlands", .Points = 12, .Participation = 1})

        UI.Run(Sub()
                   Forms.Edit_Scoresheet.Show()
                   Forms.Edit_Scoresheet.ImportScoresheetData("2019")
                   Forms.Edit_Scoresheet.Scoresheet_CountriesListView.Items(0).Selected = True
                   Forms.Edit_Scoresheet.Scoresheet_VotesListView.Items(0).Selected = True
                   ' Add another is switched on before the dialog opens; the handler expects a
                   ' save during editing to close the dialog with OK anyway.
                   Forms.Edit_Scoresheet_Insert.ScoresheetInsert_MenuAddAnotherToolStripButton.Checked = True
                   UI.WhenShown("Edit_Scoresheet_Insert", Sub(f)
                                                              Forms.Edit_Scoresheet_Insert.ScoresheetInsert_PointsComboBox.Text = "10"
                                                              Forms.Edit_Scoresheet_Insert.ScoresheetInsert_MenuSaveToolStripButton.PerformClick()
                                                              Assert.Equal(DialogResult.OK, f.DialogResult)
                                                          End Sub)
                   Forms.Edit_Scoresheet.Scoresheet_MenuEditToolStripButton.PerformClick()
                   ' Switched off again so the option is not left on the dialog for later use.
                   Forms.Edit_Scoresheet_Insert.ScoresheetInsert_MenuAddAnotherToolStripButton.Checked = False
                   ' The total becomes 10, the edited points.
                   Assert.Equal("10", Forms.Edit_Scoresheet.Scoresheet_CountriesListView.Items(0).SubItems(2).Text)
                   Forms.Edit_Scoresheet.Close()
               End Sub)
    End Sub

    Private Sub MakeLanguage()
        ' A language file with a single line, @@error as "Fel", is written into langs so that it
        ' can be imported like any other language.
        IO.File.WriteAllText(IO.Path.Combine(Data.AppDir(), "langs", "Testish.e5l"),
            "<?xml version=""1.0""?><ES5TranslationFile><Header Creator=""Tester"" Flag=""Sweden"" /><Line ID=""@@error"" Text=""Fel"" /></ES5TranslationFile>")
        ActiveLanguage = "Testish"
        ImportTranslation("Testish")
    End Sub

    <Fact>
    Public Sub TranslatedTextIsSavedAndReadBack()
        Data.Fresh()
        ' English.e5l is kept as bytes and written back at the end, leaving langs as it was for
        ' later tests.
        Dim english As Byte() = IO.File.ReadAllBytes(IO.Path.Combine(Data.AppDir(), "langs", "English.e5l"))
        MakeLanguage()

        UI.Run(Sub()
                   Forms.Translation.Show()
                   ' The @@add row is found by its ID column, not by its position.
                   Dim row As ListViewItem = Forms.Translation.Translation_LinesListView.Items.Cast(Of ListViewItem).First(Function(r) r.Text = "@@add")
                   row.Selected = True
                   Forms.Translation.Translation_TextBox.Text = "Lägg till"
                   Forms.Translation.Translation_ApplyButton.PerformClick()
                   ' Save writes the active language, Testish, from the edited list.
                   Forms.Translation.Translation_MenuSaveToolStripButton.PerformClick()
                   Forms.Translation.Close()
               End Sub)

        ' Read back from the file: the edited line holds the new text, and the untouched @@error
        ' line keeps "Fel".
        ImportTranslation("Testish")
        Assert.Equal("Lägg till", GetTranslationTranslatedTextFromID("@@add"))
        Assert.Equal("Fel", GetTranslationTranslatedTextFromID("@@error"))
        IO.File.WriteAllBytes(IO.Path.Combine(Data.AppDir(), "langs", "English.e5l"), english)
        IO.File.Delete(IO.Path.Combine(Data.AppDir(), "langs", "Testish.e5l"))
    End Sub

    <Fact>
    Public Sub TakenTranslationIDIsRefused()
        Data.Fresh()
        ' The count is taken with English active and nothing added yet.
        Dim lines As Integer = TranslationList.Count

        UI.Run(Sub()
                   Forms.Translation.Show()
                   ' @@ERROR differs from the existing @@error only in case, and the test expects
                   ' it to be refused.
                   Forms.Translation.Translation_NewIDTextBox.Text = "@@ERROR"
                   Forms.Translation.Translation_TextBox.Text = "Another error"
                   Forms.Translation.Translation_AddButton.PerformClick()
                   Forms.Translation.Translation_NewIDTextBox.Text = "@@brandnew"
                   ' The text box still holds "Another error", so the new line gets that text.
                   Forms.Translation.Translation_AddButton.PerformClick()
                   Forms.Translation.Close()
               End Sub)

        ' Only one line is added, because the refused ID left the list alone.
        Assert.Equal(lines + 1, TranslationList.Count)
        ' With English active, the typed text is stored as the original text with an empty
        ' translated text, and the test expects the lookup to return it.
        Assert.Equal("Another error", GetTranslationTranslatedTextFromID("@@brandnew"))
        ' The refused add left @@error unchanged.
        Assert.Equal("Error", GetTranslationTranslatedTextFromID("@@error"))
    End Sub

End Class
