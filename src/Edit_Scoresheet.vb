''' <summary>
''' The votes of one contest year. The left list holds the receiving countries with the points they
''' received in the semifinal and the final; the right list the votes of the selected one. Votes are
''' inserted and edited through Edit_Scoresheet_Insert, which calls RefreshLists when it closes,
''' and saved with ExportAll when this form closes.
''' </summary>
Public Class Edit_Scoresheet
    ' True while RefreshLists fills the lists, so that selecting the country again does not refill.
    Private Filling As Boolean = False

    ''' <summary>
    ''' Only the captions are set here. Main fills the data with ImportScoresheetData before it
    ''' calls ShowDialog.
    ''' </summary>
    Private Sub Edit_Scoresheet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LanguageFill()
    End Sub

    Private Sub LanguageFill()
        Me.Text = GetTranslationTranslatedTextFromID("@@scoresheets")
        Scoresheet_MenuInsertToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        Scoresheet_MenuEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        Scoresheet_MenuCloseToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@close")
        Scoresheet_MenuYearToolStripLabel.ToolTipText = GetTranslationTranslatedTextFromID("@@year")
        Scoresheet_CountriesListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@countryreceived")
        Scoresheet_CountriesListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@semifinal")
        Scoresheet_CountriesListView.Columns(2).Text = GetTranslationTranslatedTextFromID("@@final")
        Scoresheet_VotesListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@countrygive")
        Scoresheet_VotesListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@points")
        Scoresheet_VotesListView.Columns(2).Text = GetTranslationTranslatedTextFromID("@@contest")
        Scoresheet_VotesListView.Columns(3).Text = GetTranslationTranslatedTextFromID("@@type")
    End Sub

    ''' <summary>
    ''' Shows the votes of theyear, which the year label keeps for the lists and the insert dialog.
    ''' </summary>
    Public Sub ImportScoresheetData(ByVal theyear As String)
        ' The year label is the only place the form keeps the year. RefreshLists and both toolbar
        ' buttons read it back from there, and the insert dialog gets a copy of it.
        Scoresheet_MenuYearToolStripLabel.Text = theyear
        ' Clearing the countries first makes SelectedCountry return nothing in RefreshLists. A
        ' country selected for the previous year is therefore not carried over, and the votes list
        ' starts empty.
        Scoresheet_CountriesListView.Items.Clear()
        RefreshLists()
    End Sub

    ''' <summary>
    ''' Refills the receiving countries, the year's entries and any country that received a vote,
    ''' with their totals, and the votes of the selected country, which stays selected.
    ''' </summary>
    Public Sub RefreshLists()
        Dim theyear As String = Scoresheet_MenuYearToolStripLabel.Text
        Dim selected As String = SelectedCountry()
        ' Every country with an entry that year is listed, and so is every country that received a
        ' vote that year even without an entry. The names are then sorted alphabetically.
        Dim countries As IEnumerable(Of String) = ES_Entries.Where(Function(x) x.Year = theyear).Select(Function(x) x.Country).Union(ES_Scoresheets.Where(Function(x) x.Year = theyear).Select(Function(x) x.CountryReceive)).Distinct.OrderBy(Function(x) x)

        ' Setting Selected on a row raises SelectedIndexChanged. Without this flag, the handler
        ' would call RefreshLists again in the middle of the fill.
        Filling = True
        With Scoresheet_CountriesListView
            .BeginUpdate()
            .Items.Clear()
            For Each thecountry As String In countries
                .Items.Add(thecountry)
                ' The third argument 0 fills the semifinal column and 1 fills the final column.
                ' These are the same codes the votes list reads from Participation.
                .Items(.Items.Count - 1).SubItems.Add(Scoresheets_GetCountryTotalReceivedPoints(thecountry, theyear, 0).ToString)
                .Items(.Items.Count - 1).SubItems.Add(Scoresheets_GetCountryTotalReceivedPoints(thecountry, theyear, 1).ToString)
                ' Re-selecting the country that was selected before keeps the right list on that
                ' country after an insert or an edit.
                If thecountry = selected Then .Items(.Items.Count - 1).Selected = True
            Next
            .EndUpdate()
        End With
        Filling = False

        With Scoresheet_VotesListView
            .BeginUpdate()
            .Items.Clear()
            ' The loop goes by index rather than by query so that each row's Tag can keep its
            ' ES_Scoresheets index, which the edit button hands to the insert dialog.
            For i As Integer = 0 To ES_Scoresheets.Count - 1
                If ES_Scoresheets(i).Year = theyear And ES_Scoresheets(i).CountryReceive = selected Then
                    .Items.Add(ES_Scoresheets(i).CountryGive).Tag = i
                    .Items(.Items.Count - 1).SubItems.Add(ES_Scoresheets(i).Points.ToString)
                    ' Participation 0 shows as semifinal and any other value as final. Type 1
                    ' shows as televoting and any other value as jury.
                    .Items(.Items.Count - 1).SubItems.Add(GetTranslationTranslatedTextFromID(If(ES_Scoresheets(i).Participation = 0, "@@semifinal", "@@final")))
                    .Items(.Items.Count - 1).SubItems.Add(GetTranslationTranslatedTextFromID(If(ES_Scoresheets(i).Type = 1, "@@televoting", "@@jury")))
                End If
            Next
            .EndUpdate()
        End With
    End Sub

    Private Function SelectedCountry() As String
        If Scoresheet_CountriesListView.SelectedItems.Count = 0 Then Return ""
        Return Scoresheet_CountriesListView.SelectedItems(0).Text
    End Function

    Private Sub Scoresheet_CountriesListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Scoresheet_CountriesListView.SelectedIndexChanged
        ' The test skips the refill while RefreshLists is selecting, and also when the selection
        ' is only cleared. That happens between leaving one row and choosing another, so each new
        ' selection refills just once.
        If Not Filling And Scoresheet_CountriesListView.SelectedItems.Count > 0 Then RefreshLists()
    End Sub

    Private Sub Scoresheet_MenuInsertToolStripButton_Click(sender As Object, e As EventArgs) Handles Scoresheet_MenuInsertToolStripButton.Click
        ' The dialog is prefilled with the receiving country, so nothing opens until one is
        ' selected.
        If SelectedCountry() = "" Then Exit Sub
        Edit_Scoresheet_Insert.ClearAll()
        Edit_Scoresheet_Insert.ScoresheetInsert_MenuYearToolStripLabel.Text = Scoresheet_MenuYearToolStripLabel.Text
        Edit_Scoresheet_Insert.ScoresheetInsert_CountryRTextBox.Text = SelectedCountry()
        Edit_Scoresheet_Insert.IsForEdit(False)
        Edit_Scoresheet_Insert.CalculateTotals()
        Edit_Scoresheet_Insert.ShowDialog()
    End Sub

    Private Sub Scoresheet_MenuEditToolStripButton_Click(sender As Object, e As EventArgs) Handles Scoresheet_MenuEditToolStripButton.Click
        If Scoresheet_VotesListView.SelectedItems.Count = 0 Then Exit Sub
        Edit_Scoresheet_Insert.ClearAll()
        Edit_Scoresheet_Insert.ScoresheetInsert_MenuYearToolStripLabel.Text = Scoresheet_MenuYearToolStripLabel.Text
        Edit_Scoresheet_Insert.ScoresheetInsert_CountryRTextBox.Text = SelectedCountry()
        ' The vote's ES_Scoresheets index, taken from the row's Tag, reaches the dialog as text on
        ' its save button. It is placed there before the dialog is asked to load the vote.
        Edit_Scoresheet_Insert.ScoresheetInsert_MenuSaveToolStripButton.Tag = CStr(Scoresheet_VotesListView.SelectedItems(0).Tag)
        Edit_Scoresheet_Insert.GetInfoByScoresheetIndex()
        Edit_Scoresheet_Insert.IsForEdit(True)
        Edit_Scoresheet_Insert.ShowDialog()
    End Sub

    Private Sub Scoresheet_VotesListView_DoubleClick(sender As Object, e As EventArgs) Handles Scoresheet_VotesListView.DoubleClick
        ' A double-click behaves exactly like the edit button, including doing nothing when no
        ' vote is selected.
        Scoresheet_MenuEditToolStripButton.PerformClick()
    End Sub

    Private Sub Scoresheet_MenuCloseToolStripButton_Click(sender As Object, e As EventArgs) Handles Scoresheet_MenuCloseToolStripButton.Click
        Me.Close()
    End Sub

    Private Sub Edit_Scoresheet_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing runs for the close button as well as the window's own close box, so every
        ' way of leaving writes all the data out.
        ExportAll()
    End Sub
End Class
