' Collects the entry editor's controls into the ES_Entries list and keeps the editor's lists and
' star display in step with user actions. When saving, ErrorsFound runs first and ExportEntryData
' runs only if every check passes. ExportEntryData appends a new EntryStructure or overwrites an
' existing record, writes the lyrics to a per-country text file, and passes the links and
' multimedia lists to the database helpers keyed by year and country. The artist, composer and
' lyricist toolbars read the name key that the name dialogs leave in Transfer_Multimedia(0) and
' store it in column 2 of each row, which is the column the export later reads.
' ModeActionInitialize clears the form and, in edit mode, locks the year and country fields that
' those file paths and database keys are built from.
Partial Public Class Edit_Entry
    Inherits System.Windows.Forms.Form

#Region "Data management"

    ''' <summary>
    ''' An ID that is empty or not numeric creates a new record; any other ID overwrites the
    ''' matching record in ES_Entries. Both branches assign the same fields in the same order, so a
    ''' field added to one branch must also be added to the other. The save handler calls
    ''' ErrorsFound before this method, so the country is known to be selected before its text is
    ''' used in file paths and database keys below.
    ''' </summary>
    Public Sub ExportEntryData(theid As String)
        Me.Cursor = Cursors.WaitCursor
        ' Or evaluates both operands. IsNumeric("") is False, so the empty test and the numeric
        ' test agree on a blank ID. For example, "12" updates ES_Entries("12"), while "" or "abc"
        ' appends a new record.
        If theid = "" Or Not IsNumeric(theid) Then
            Dim newentry As New EntryStructure
            With newentry
                ' The year is stored as the raw text. It is not parsed here; ErrorsFound only
                ' checks that Val of this text is at least 1956.
                .Year = EntryEdit_YearTextBox.Text
                ' GetItemText returns the display text of the selected country. This same text is
                ' the folder name for the lyrics file and the key for links and media further
                ' down.
                .Country = EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem)
                .SongTitle = EntryEdit_SongTitleTextBox.Text
                ' Index 2 is passed because the Add handlers put the name key in the third column
                ' of each row, after the surname and first name.
                .Artists = CreateNameStringFromListview(EntryEdit_ArtistsListView, 2)
                .Composers = CreateNameStringFromListview(EntryEdit_ComposersListView, 2)
                .Lyricists = CreateNameStringFromListview(EntryEdit_LyricistsListView, 2)
                If EntryEdit_SemifinalCheckBox.Checked Then
                    ' SelectedIndex is zero-based, so the first item stores semifinal 1. With no
                    ' selection it is -1, so 0 is stored, and ErrorsFound allows that only when
                    ' the year is 2007 or lower.
                    .SemifinalNumber = EntryEdit_Semifinal_NumberComboBox.SelectedIndex + 1
                    ' Convert.ToByte rounds the decimal value and throws OverflowException outside
                    ' 0 to 255, so the order and position controls need ranges inside that span.
                    ' Points use Int32 instead.
                    .SemifinalAppear = Convert.ToByte(EntryEdit_Semifinal_OrderNumeric.Value)
                    .SemifinalPosition = Convert.ToByte(EntryEdit_Semifinal_PositionNumericUpDown.Value)
                    .SemifinalPoints = Convert.ToInt32(EntryEdit_Semifinal_PointsNumericUpDown.Value)
                Else
                    ' When a stage is unchecked, all of its fields are set to zero. Values left in
                    ' the disabled panel are therefore never saved.
                    .SemifinalNumber = 0
                    .SemifinalAppear = 0
                    .SemifinalPosition = 0
                    .SemifinalPoints = 0
                End If
                If EntryEdit_FinalCheckBox.Checked Then
                    .FinalAppear = Convert.ToByte(EntryEdit_Final_OrderNumericUpDown.Value)
                    .FinalPosition = Convert.ToByte(EntryEdit_Final_PositionNumericUpDown.Value)
                    .FinalPoints = Convert.ToInt32(EntryEdit_Final_PointsNumericUpDown.Value)
                Else
                    .FinalAppear = 0
                    .FinalPosition = 0
                    .FinalPoints = 0
                End If
                ' When rating is enabled, the track bar value is stored. With the no-rate box
                ' checked, 0 is stored, and RefreshRate hides every star for that case.
                If Not EntryEdit_NoRateCheckBox.Checked Then
                    .Rate = EntryEdit_RateTrackBar.Value
                Else
                    .Rate = 0
                End If
            End With
            ' A new record always goes to the end of ES_Entries.
            ES_Entries.Add(newentry)
        Else
            ' These are the same assignments as the new-entry branch, applied to the record that
            ' already exists under this ID.
            With ES_Entries(theid)
                .Year = EntryEdit_YearTextBox.Text
                .Country = EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem)
                .SongTitle = EntryEdit_SongTitleTextBox.Text
                .Artists = CreateNameStringFromListview(EntryEdit_ArtistsListView, 2)
                .Composers = CreateNameStringFromListview(EntryEdit_ComposersListView, 2)
                .Lyricists = CreateNameStringFromListview(EntryEdit_LyricistsListView, 2)
                If EntryEdit_SemifinalCheckBox.Checked Then
                    .SemifinalNumber = EntryEdit_Semifinal_NumberComboBox.SelectedIndex + 1
                    .SemifinalAppear = Convert.ToByte(EntryEdit_Semifinal_OrderNumeric.Value)
                    .SemifinalPosition = Convert.ToByte(EntryEdit_Semifinal_PositionNumericUpDown.Value)
                    .SemifinalPoints = Convert.ToInt32(EntryEdit_Semifinal_PointsNumericUpDown.Value)
                Else
                    .SemifinalNumber = 0
                    .SemifinalAppear = 0
                    .SemifinalPosition = 0
                    .SemifinalPoints = 0
                End If
                If EntryEdit_FinalCheckBox.Checked Then
                    .FinalAppear = Convert.ToByte(EntryEdit_Final_OrderNumericUpDown.Value)
                    .FinalPosition = Convert.ToByte(EntryEdit_Final_PositionNumericUpDown.Value)
                    .FinalPoints = Convert.ToInt32(EntryEdit_Final_PointsNumericUpDown.Value)
                Else
                    .FinalAppear = 0
                    .FinalPosition = 0
                    .FinalPoints = 0
                End If
                If Not EntryEdit_NoRateCheckBox.Checked Then
                    .Rate = EntryEdit_RateTrackBar.Value
                Else
                    .Rate = 0
                End If
            End With
        End If

        'lyrics
        If Not EntryEdit_LyricsText.Text = "" Then
            ' Lyrics are written only when the box has text, so clearing the box leaves any
            ' earlier file in place. If creating the country folder fails, the error is ignored
            ' here. WriteAllText then fails with a missing-directory error, and that error is
            ' reported below.
            If Not My.Computer.FileSystem.DirectoryExists(ESDirectoryPath() & "Countries\" & EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem)) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(ESDirectoryPath() & "Countries\" & EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem))
                Catch ex As Exception

                End Try

            End If
            Try
                ' The path is ESDirectoryPath() & "Countries\" & country & "\" & year & ".txt".
                ' For example, year 1999 with country X gives Countries\X\1999.txt. Append is
                ' False, so the previous lyrics are replaced.
                My.Computer.FileSystem.WriteAllText(ESDirectoryPath() & "Countries\" & EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem) & "\" & EntryEdit_YearTextBox.Text & ".txt", EntryEdit_LyricsText.Text, False)
            Catch ex As Exception
                ' The message appears, but the method continues. Links and media are still stored,
                ' and the save handler still closes the dialog with OK.
                MsgBox(ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@errorcreatringlyricsfile"))
            End Try
        End If
        ' Links are stored under the kind "entry" plus the year and country text, so changing
        ' either field points the entry at a different set of stored links.
        PutLinksIntoDatabase(EntryEdit_LinksListview, "entry", EntryEdit_YearTextBox.Text, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem))
        ' The numeric argument is 0 for pictures, 1 for music and 2 for videos. It tells the
        ' shared helper which kind of list it is given.
        PutMultimediaIntoDatabase(EntryEdit_PicturesListview, "entry", 0, EntryEdit_YearTextBox.Text, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem))
        PutMultimediaIntoDatabase(EntryEdit_MusicListview, "entry", 1, EntryEdit_YearTextBox.Text, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem))
        PutMultimediaIntoDatabase(EntryEdit_VideosListview, "entry", 2, EntryEdit_YearTextBox.Text, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem))
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: title, country, semifinal number, stage choice, then year. The
    ''' method returns True at the first failure, after showing one message, so only one problem is
    ''' reported per attempt. Only the year check moves the focus.
    ''' </summary>
    Private Function ErrorsFound() As Boolean
        If EntryEdit_SongTitleTextBox.Text = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@requiredfield"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return True
        End If

        ' The country names the entry's lyrics folder, links and media, so it is required too.
        If EntryEdit_CountriesComboBox.SelectedItem Is Nothing Then
            MsgBox(GetTranslationTranslatedTextFromID("@@chooseavalidcountry"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return True
        End If

        ' A missing semifinal number is an error only when Val(year) is above 2007. For example,
        ' year 2005 with no number passes and saves SemifinalNumber 0, while year 2010 fails. A
        ' non-numeric year gives Val 0, so it passes this check but is caught by the year check
        ' below.
        If EntryEdit_SemifinalCheckBox.Checked And EntryEdit_Semifinal_NumberComboBox.SelectedIndex = -1 Then
            If Val(EntryEdit_YearTextBox.Text) > 2007 Then
                MsgBox(GetTranslationTranslatedTextFromID("@@choosesemifinalnumber"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
                Return True
            End If


        End If

        ' At least one stage must be checked. Otherwise the export would store zeros for every
        ' semifinal and final field.
        If Not EntryEdit_SemifinalCheckBox.Checked And Not EntryEdit_FinalCheckBox.Checked Then
            MsgBox(GetTranslationTranslatedTextFromID("@@choosesemifinalorfinal"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return True
        End If

        ' Val reads only the leading digits. "1955" fails, "2010abc" becomes 2010 and passes, and
        ' an empty box becomes 0 and fails.
        If Val(EntryEdit_YearTextBox.Text) < 1956 Then
            MsgBox(GetTranslationTranslatedTextFromID("@@wrongyear"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            EntryEdit_YearTextBox.Focus()
            Return True
        End If
        Return False

    End Function

#End Region

#Region "Semifinal and final checked"

    ''' <summary>
    ''' The panel's enabled state only follows the check box. The export itself ignores the panel's
    ''' controls whenever the box is unchecked.
    ''' </summary>
    Private Sub EntryEdit_SemifinalCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles EntryEdit_SemifinalCheckBox.CheckedChanged
        EntryEdit_Semifinal_Panel.Enabled = EntryEdit_SemifinalCheckBox.Checked
    End Sub

    ''' <summary>
    ''' The final panel mirrors the semifinal panel. Its values are saved only while this box is
    ''' checked.
    ''' </summary>
    Private Sub EntryEdit_FinalCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles EntryEdit_FinalCheckBox.CheckedChanged
        EntryEdit_Final_Panel.Enabled = EntryEdit_FinalCheckBox.Checked
    End Sub

#End Region

#Region "Rating"

    ''' <summary>
    ''' Enabled must be set before RefreshRate runs, because RefreshRate decides between hiding all
    ''' stars and drawing the rating by reading Enabled.
    ''' </summary>
    Private Sub EntryEdit_NoRateCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles EntryEdit_NoRateCheckBox.CheckedChanged
        If EntryEdit_NoRateCheckBox.Checked Then
            EntryEdit_RateTrackBar.Enabled = False
        Else
            EntryEdit_RateTrackBar.Enabled = True
        End If
        RefreshRate()
    End Sub

    ''' <summary>
    ''' Any slider move redraws the stars immediately, so the display always matches the value that
    ''' would be saved.
    ''' </summary>
    Private Sub EntryEdit_RateTrackBar_ValueChanged(sender As Object, e As EventArgs) Handles EntryEdit_RateTrackBar.ValueChanged
        RefreshRate()
    End Sub

    ''' <summary>
    ''' StarPics is used as five images at indexes 0 to 4. For a value v, stars 0 to v-1 are shown
    ''' and the rest are hidden. For example, value 3 shows stars 0, 1 and 2 and hides 3 and 4. Any
    ''' exception, such as StarPics holding fewer than five images, is swallowed so a rating change
    ''' never raises an error.
    ''' </summary>
    Protected Sub RefreshRate()
        Dim i As Byte
        Try
            If Not EntryEdit_RateTrackBar.Enabled Then
                For i = 0 To 4
                    StarPics(i).Visible = False
                Next
            Else
                For i = 0 To 4
                    ' For value 0 the bound is -1, which no Byte index can meet, so no star is
                    ' shown.
                    If i <= EntryEdit_RateTrackBar.Value - 1 Then
                        StarPics(i).Visible = True
                    Else
                        StarPics(i).Visible = False
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Toolbar buttons"

#Region "Artists"

    ''' <summary>
    ''' The shared search dialog is cleared before it is reused. After OK, Transfer_Multimedia(0)
    ''' holds the chosen name key, and an empty key leaves the list unchanged. Each new row gets the
    ''' surname, the first name and the key in columns 0, 1 and 2. The Edit handler and the export
    ''' both depend on that column order.
    ''' </summary>
    Private Sub EntryEdit_ArtistsAddToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ArtistsAddToolStripButton.Click
        Edit_Entry_SearchName.ClearAll()
        If Edit_Entry_SearchName.ShowDialog = DialogResult.OK Then
            If Transfer_Multimedia(0) = "" Then
            Else
                With EntryEdit_ArtistsListView
                    .Items.Add(ES_Names(Transfer_Multimedia(0)).Surname)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Names(Transfer_Multimedia(0)).FirstName)
                    .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(0))
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the first selected row is edited, and a row with no key in column 2 is skipped. The key
    ''' goes into the save button's Tag before ImportNameData loads it. After OK, the surname and
    ''' first name are refreshed from ES_Names, and the key column is left unchanged.
    ''' </summary>
    Private Sub EntryEdit_ArtistsEditToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ArtistsEditToolStripButton.Click
        If EntryEdit_ArtistsListView.SelectedItems.Count > 0 Then
            If EntryEdit_ArtistsListView.SelectedItems(0).SubItems(2).Text = "" Then
            Else
                Edit_Name.ClearAll()
                Edit_Name.NameEdit_MenuSaveToolStripButton.Tag = EntryEdit_ArtistsListView.SelectedItems(0).SubItems(2).Text
                Edit_Name.ImportNameData(EntryEdit_ArtistsListView.SelectedItems(0).SubItems(2).Text)
                If Edit_Name.ShowDialog = DialogResult.OK Then
                    If Transfer_Multimedia(0) = "" Then
                    Else
                        With EntryEdit_ArtistsListView
                            .SelectedItems(0).Text = ES_Names(Transfer_Multimedia(0)).Surname
                            .SelectedItems(0).SubItems(1).Text = ES_Names(Transfer_Multimedia(0)).FirstName
                        End With
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The row order here is the order in which the artists are passed to the export.
    ''' </summary>
    Private Sub EntryEdit_ArtistsUpToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ArtistsUpToolStripButton.Click
        ListsActions_MoveUp(EntryEdit_ArtistsListView)
    End Sub

    Private Sub EntryEdit_ArtistsDownToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ArtistsDownToolStripButton.Click
        ListsActions_MoveDown(EntryEdit_ArtistsListView)
    End Sub

    ''' <summary>
    ''' Only the first selected row is removed, even when several rows are selected. The name itself
    ''' stays in ES_Names.
    ''' </summary>
    Private Sub EntryEdit_ArtistsDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ArtistsDeleteToolStripButton.Click
        With EntryEdit_ArtistsListView
            If .SelectedItems.Count > 0 Then
                .Items.RemoveAt(.SelectedItems(0).Index)
            End If
        End With
    End Sub

#End Region

#Region "Composers"

    ''' <summary>
    ''' This works like the artist Add handler: a search dialog, a key from Transfer_Multimedia(0),
    ''' and a row with surname, first name and key.
    ''' </summary>
    Private Sub EntryEdit_ComposersAddToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ComposersAddToolStripButton.Click
        Edit_Entry_SearchName.ClearAll()
        If Edit_Entry_SearchName.ShowDialog = DialogResult.OK Then
            If Transfer_Multimedia(0) = "" Then
            Else
                With EntryEdit_ComposersListView
                    .Items.Add(ES_Names(Transfer_Multimedia(0)).Surname)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Names(Transfer_Multimedia(0)).FirstName)
                    .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(0))
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the lyricist version of the same Add pattern. It fills column 2 with the key that
    ''' the export reads.
    ''' </summary>
    Private Sub EntryEdit_LyricistsAddToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LyricistsAddToolStripButton.Click
        Edit_Entry_SearchName.ClearAll()
        If Edit_Entry_SearchName.ShowDialog = DialogResult.OK Then
            If Transfer_Multimedia(0) = "" Then
            Else
                With EntryEdit_LyricistsListView
                    .Items.Add(ES_Names(Transfer_Multimedia(0)).Surname)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Names(Transfer_Multimedia(0)).FirstName)
                    .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(0))
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the composer counterpart of the artist Edit handler. It rewrites only columns 0 and
    ''' 1 of the first selected row.
    ''' </summary>
    Private Sub EntryEdit_ComposersEditToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ComposersEditToolStripButton.Click
        If EntryEdit_ComposersListView.SelectedItems.Count > 0 Then
            If EntryEdit_ComposersListView.SelectedItems(0).SubItems(2).Text = "" Then
            Else
                Edit_Name.ClearAll()
                Edit_Name.NameEdit_MenuSaveToolStripButton.Tag = EntryEdit_ComposersListView.SelectedItems(0).SubItems(2).Text
                Edit_Name.ImportNameData(EntryEdit_ComposersListView.SelectedItems(0).SubItems(2).Text)
                If Edit_Name.ShowDialog = DialogResult.OK Then
                    If Transfer_Multimedia(0) = "" Then
                    Else
                        With EntryEdit_ComposersListView
                            .SelectedItems(0).Text = ES_Names(Transfer_Multimedia(0)).Surname
                            .SelectedItems(0).SubItems(1).Text = ES_Names(Transfer_Multimedia(0)).FirstName
                        End With
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the lyricist counterpart of the artist Edit handler, with the same rules for the key
    ''' column and the first selected row.
    ''' </summary>
    Private Sub EntryEdit_LyricistsEditToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LyricistsEditToolStripButton.Click
        If EntryEdit_LyricistsListView.SelectedItems.Count > 0 Then
            If EntryEdit_LyricistsListView.SelectedItems(0).SubItems(2).Text = "" Then
            Else
                Edit_Name.ClearAll()
                Edit_Name.NameEdit_MenuSaveToolStripButton.Tag = EntryEdit_LyricistsListView.SelectedItems(0).SubItems(2).Text
                Edit_Name.ImportNameData(EntryEdit_LyricistsListView.SelectedItems(0).SubItems(2).Text)
                If Edit_Name.ShowDialog = DialogResult.OK Then
                    If Transfer_Multimedia(0) = "" Then
                    Else
                        With EntryEdit_LyricistsListView
                            .SelectedItems(0).Text = ES_Names(Transfer_Multimedia(0)).Surname
                            .SelectedItems(0).SubItems(1).Text = ES_Names(Transfer_Multimedia(0)).FirstName
                        End With
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This removes only the first selected composer row. The stored name is not touched.
    ''' </summary>
    Private Sub EntryEdit_ComposersDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ComposersDeleteToolStripButton.Click
        With EntryEdit_ComposersListView
            If .SelectedItems.Count > 0 Then
                .Items.RemoveAt(.SelectedItems(0).Index)
            End If
        End With
    End Sub

    ''' <summary>
    ''' This removes only the first selected lyricist row, in the same way as the other Delete
    ''' handlers.
    ''' </summary>
    Private Sub EntryEdit_LyricistsDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LyricistsDeleteToolStripButton.Click
        With EntryEdit_LyricistsListView
            If .SelectedItems.Count > 0 Then
                .Items.RemoveAt(.SelectedItems(0).Index)
            End If
        End With
    End Sub

    Private Sub EntryEdit_ComposersUpToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ComposersUpToolStripButton.Click
        ListsActions_MoveUp(EntryEdit_ComposersListView)
    End Sub

    Private Sub EntryEdit_LyricistsUpToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LyricistsUpToolStripButton.Click
        ListsActions_MoveUp(EntryEdit_LyricistsListView)
    End Sub

    Private Sub EntryEdit_ComposersDownToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ComposersDownToolStripButton.Click
        ListsActions_MoveDown(EntryEdit_ComposersListView)
    End Sub

    Private Sub EntryEdit_LyricistsDownToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LyricistsDownToolStripButton.Click
        ListsActions_MoveDown(EntryEdit_LyricistsListView)
    End Sub

#End Region

#Region "Pictures"

    ''' <summary>
    ''' The country and year are read when the button is clicked, so they need to be filled in
    ''' before a picture is added. The empty last argument means no dropped source is passed.
    ''' </summary>
    Private Sub EntryEdit_PicturesAddToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_PicturesAddToolStripButton.Click
        ListsActions_AddPicture(EntryEdit_PicturesListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text, "")
    End Sub
    ''' <summary>
    ''' The edit uses the current country and year, in the same way the add does.
    ''' </summary>
    Private Sub EntryEdit_PicturesEditToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_PicturesEditToolStripButton.Click
        ListsActions_EditPicture(EntryEdit_PicturesListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text)
    End Sub
    Private Sub EntryEdit_PicturesDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_PicturesDeleteToolStripButton.Click
        ListsActions_DeletePicture(EntryEdit_PicturesListview)
    End Sub
    ''' <summary>
    ''' A double-click is routed through the Edit button only when a row is selected, so the edit
    ''' never runs on an empty selection.
    ''' </summary>
    Private Sub EntryEdit_PicturesListview_DoubleClick(sender As Object, e As EventArgs) Handles EntryEdit_PicturesListview.DoubleClick
        If EntryEdit_PicturesListview.SelectedItems.Count > 0 Then
            EntryEdit_PicturesEditToolStripButton.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The text and file-drop checks are independent. Data that carries both formats adds a picture
    ''' twice, once for each format. Only the first file of a multi-file drop is used. HTML, which
    ''' DragEnter accepts, is added only when it also offers Text.
    ''' </summary>
    Private Sub EntryEdit_PicturesListview_DragDrop(sender As Object, e As DragEventArgs) Handles EntryEdit_PicturesListview.DragDrop

        If e.Data.GetDataPresent(DataFormats.Text) Then
            Me.Cursor = Cursors.WaitCursor

            ListsActions_AddPicture(EntryEdit_PicturesListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text, e.Data.GetData("Text").ToString)

            Me.Cursor = Cursors.Default
        End If

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Me.Cursor = Cursors.WaitCursor
            Dim droppedFilePaths() As String
            ' GetData returns Object. Assigning it directly to a String array relies on implicit
            ' late conversion, which is allowed only with Option Strict Off.
            droppedFilePaths = e.Data.GetData(DataFormats.FileDrop)

            ListsActions_AddPicture(EntryEdit_PicturesListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text, droppedFilePaths(0))

            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub EntryEdit_PicturesListview_DragEnter(sender As Object, e As DragEventArgs) Handles EntryEdit_PicturesListview.DragEnter
        ' Only file lists, HTML and text get the Copy effect; any other data is refused at drop time.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Html) Or e.Data.GetDataPresent(DataFormats.Text) Then

            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Insert and Delete go through the toolbar buttons, so the keyboard behaves the same as
    ''' clicking.
    ''' </summary>
    Private Sub EntryEdit_PicturesListview_KeyUp(sender As Object, e As KeyEventArgs) Handles EntryEdit_PicturesListview.KeyUp
        Select Case e.KeyCode
            Case Keys.Insert
                EntryEdit_PicturesAddToolStripButton.PerformClick()
            Case Keys.Delete
                EntryEdit_PicturesDeleteToolStripButton.PerformClick()
        End Select
    End Sub

    Private Sub EntryEdit_PicturesUpToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_PicturesUpToolStripButton.Click
        ListsActions_MoveUp(EntryEdit_PicturesListview)
    End Sub

    Private Sub EntryEdit_PicturesDownToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_PicturesDownToolStripButton.Click
        ListsActions_MoveDown(EntryEdit_PicturesListview)
    End Sub

#End Region

#Region "Links"

    ''' <summary>
    ''' The links list keeps no year or country of its own. They are attached only when
    ''' ExportEntryData stores the list.
    ''' </summary>
    Private Sub EntryEdit_LinksAddToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LinksAddToolStripButton.Click
        ListsActions_AddLink(EntryEdit_LinksListview)
    End Sub

    Private Sub EntryEdit_LinksEditToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LinksEditToolStripButton.Click
        ListsActions_EditLink(EntryEdit_LinksListview)
    End Sub

    Private Sub EntryEdit_LinksDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LinksDeleteToolStripButton.Click
        ListsActions_DeleteLink(EntryEdit_LinksListview)
    End Sub

    Private Sub EntryEdit_LinksUpToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LinksUpToolStripButton.Click
        ListsActions_MoveUp(EntryEdit_LinksListview)
    End Sub

    Private Sub EntryEdit_LinksDownToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LinksDownToolStripButton.Click
        ListsActions_MoveDown(EntryEdit_LinksListview)
    End Sub

#End Region

#Region "Main menu"

    ''' <summary>
    ''' The save order is: validate, update ES_Entries, write the lyrics, links and media, then call
    ''' ExportAll("", ""). Setting DialogResult to OK closes the modal form. When validation fails,
    ''' the cursor is restored and the form stays open, with nothing written.
    ''' </summary>
    Private Sub EntryEdit_MenuSaveToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_MenuSaveToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        If ErrorsFound() Then
            Me.Cursor = Cursors.Default
            Return
        End If
        ExportEntryData(EntryEdit_IDText.Text)
        ExportAll("", "")
        Me.DialogResult = DialogResult.OK
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Notes open only when the year box has text and a country is selected. This handler uses the
    ''' combo box's Text rather than GetItemText, and passes True to GetEntryNotesFilename as given.
    ''' </summary>
    Private Sub EntryEdit_MenuEditInfoToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_MenuEditInfoToolStripButton.Click
        If Not EntryEdit_YearTextBox.Text = "" And EntryEdit_CountriesComboBox.SelectedIndex > -1 Then
            OpenProgram_LocalOrWeb(GetEntryNotesFilename(EntryEdit_YearTextBox.Text, EntryEdit_CountriesComboBox.Text, True))
        End If
    End Sub

#End Region

#Region "Copy names, final checked"

    ''' <summary>
    ''' Each copy button passes its own list as the source and the named list as the target, for
    ''' example from artists to composers.
    ''' </summary>
    Private Sub EntryEdit_ArtistsCopyComposersToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ArtistsCopyComposersToolStripButton.Click
        ListsActions_CopyToOther(EntryEdit_ArtistsListView, EntryEdit_ComposersListView)
    End Sub

    Private Sub EntryEdit_ArtistsCopyLyricistsToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ArtistsCopyLyricistsToolStripButton.Click
        ListsActions_CopyToOther(EntryEdit_ArtistsListView, EntryEdit_LyricistsListView)
    End Sub

    ''' <summary>
    ''' The composer list is the source here, and the artist list is the target.
    ''' </summary>
    Private Sub EntryEdit_ComposersCopyArtistsToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ComposersCopyArtistsToolStripButton.Click
        ListsActions_CopyToOther(EntryEdit_ComposersListView, EntryEdit_ArtistsListView)
    End Sub

    Private Sub EntryEdit_ComposersCopyLyricistsToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_ComposersCopyLyricistsToolStripButton.Click
        ListsActions_CopyToOther(EntryEdit_ComposersListView, EntryEdit_LyricistsListView)
    End Sub

    ''' <summary>
    ''' The lyricist list is the source here, and the artist list is the target.
    ''' </summary>
    Private Sub EntryEdit_LyricistsCopyArtistsToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LyricistsCopyArtistsToolStripButton.Click
        ListsActions_CopyToOther(EntryEdit_LyricistsListView, EntryEdit_ArtistsListView)
    End Sub

    Private Sub EntryEdit_LyricistsCopyComposersToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_LyricistsCopyComposersToolStripButton.Click
        ListsActions_CopyToOther(EntryEdit_LyricistsListView, EntryEdit_ComposersListView)
    End Sub

#End Region

#Region "Music"

    ''' <summary>
    ''' Music works like pictures: the current country and year are passed, with an empty source
    ''' because nothing was dropped.
    ''' </summary>
    Private Sub EntryEdit_MusicAddToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_MusicAddToolStripButton.Click
        ListsActions_AddMusic(EntryEdit_MusicListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text, "")
    End Sub

    ''' <summary>
    ''' The music edit also reads the country and year when clicked. This list is stored under media
    ''' kind 1.
    ''' </summary>
    Private Sub EntryEdit_MusicEditToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_MusicEditToolStripButton.Click
        ListsActions_EditMusic(EntryEdit_MusicListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text)
    End Sub

    ''' <summary>
    ''' Only the helper removes music rows here. Stored media are rewritten from the list when the
    ''' entry is exported.
    ''' </summary>
    Private Sub EntryEdit_MusicDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles EntryEdit_MusicDeleteToolStripButton.Click
        ListsActions_DeleteMusic(EntryEdit_MusicListview)
    End Sub

#End Region

#End Region

#Region "Others"

    ''' <summary>
    ''' ClearAll always runs first, whatever the mode. Mode 1 locks the year and country, because
    ''' they name the lyrics file and key the stored links and media. Any other value unlocks both
    ''' fields for a new entry.
    ''' </summary>
    Public Sub ModeActionInitialize(ByVal mode0new1edit As Byte)
        ClearAll()

        Select Case mode0new1edit
            Case 1 'editing
                EntryEdit_YearTextBox.Enabled = False
                EntryEdit_CountriesComboBox.Enabled = False
            Case Else 'creating
                EntryEdit_YearTextBox.Enabled = True
                EntryEdit_CountriesComboBox.Enabled = True
        End Select
    End Sub

#End Region

End Class
