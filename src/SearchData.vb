''' <summary>
''' Provides a form where the user builds a list of search criteria rows and filters the shared
''' ES_Entries collection with them. ClearAll resets the form, fills the translated comparison texts
''' and fills the field list from SearchList. Choosing a field then fills the comparison list
''' according to the field's search type, and fills the value list from ES_Countries or ES_Names.
''' The add buttons append rows that hold the displayed texts, and SearchProcedure evaluates those
''' rows from left to right for each entry through IsSearchLineTrue, which identifies a comparison
''' by its translated text in ComparisonValues. Matching entries fill the results list, with their
''' ES_Entries index in a hidden last column that a double-click hands to Main.CreateEntryPage.
''' </summary>
Public Class SearchData

    ''' <summary>
    ''' Seven translated comparison labels. Indices 0 to 2 are text-only, 3 and 4 serve text and
    ''' numbers, and 5 and 6 are number-only. Only FillComparisonValues fills them. IsSearchLineTrue
    ''' identifies each comparison by comparing a row's text with these entries, so a row added
    ''' under one language matches no case once the array holds another language's texts.
    ''' </summary>
    Private ComparisonValues(6) As String


    Private Sub SearchData_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Loading only translates the captions. The comparison texts and the field list are filled
        ' by ClearAll, not here.
        LanguageFill()
    End Sub


    ''' <summary>
    ''' Update all texts to current language
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LanguageFill()
        Me.Text = GetTranslationTranslatedTextFromID("@@searchconsole")
        SearchData_FilterGroup.Text = GetTranslationTranslatedTextFromID("@@addnewcriteria")
        SearchData_CriteriaFieldLabel.Text = GetTranslationTranslatedTextFromID("@@field")
        SearchData_CriteriaComparisonLabel.Text = GetTranslationTranslatedTextFromID("@@comparisonvalue")
        SearchData_CriteriaValueLabel.Text = GetTranslationTranslatedTextFromID("@@value")

        ' The uppercased AND and OR texts built here are the same strings the add handlers write
        ' into column 0 and that SearchProcedure compares against. All three places must keep the
        ' same translation ID and the ToUpper call.
        SearchData_CriteriaAddAsAndToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add") & " " & GetTranslationTranslatedTextFromID("@@and").ToUpper
        SearchData_CriteriaAddAsOrToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add") & " " & GetTranslationTranslatedTextFromID("@@or").ToUpper
        SearchData_CriteriaDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")

        ' The order of these headers (connector, field, comparison, value) matches sub-item
        ' indices 0 to 3, which SearchProcedure reads from every criteria row.
        SearchData_CriteriaListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@and") & "/" & GetTranslationTranslatedTextFromID("@@or")
        SearchData_CriteriaListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@field")
        SearchData_CriteriaListView.Columns(2).Text = GetTranslationTranslatedTextFromID("@@comparisonvalue")
        SearchData_CriteriaListView.Columns(3).Text = GetTranslationTranslatedTextFromID("@@value")
        SearchData_SearchButton.Text = GetTranslationTranslatedTextFromID("@@search")

        ' Columns 0 to 7 get translated headers. The ninth column holds the entry index, gets no
        ' header and is given width 0 in ResizeResultsColumns.
        SearchData_ResultsListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@year")
        SearchData_ResultsListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@country")
        SearchData_ResultsListView.Columns(2).Text = GetTranslationTranslatedTextFromID("@@songtitle")
        SearchData_ResultsListView.Columns(3).Text = GetTranslationTranslatedTextFromID("@@artist")
        SearchData_ResultsListView.Columns(4).Text = GetTranslationTranslatedTextFromID("@@composer")
        SearchData_ResultsListView.Columns(5).Text = GetTranslationTranslatedTextFromID("@@lyricist")
        SearchData_ResultsListView.Columns(6).Text = GetTranslationTranslatedTextFromID("@@points") & " " & GetTranslationTranslatedTextFromID("@@insemifinal")
        SearchData_ResultsListView.Columns(7).Text = GetTranslationTranslatedTextFromID("@@points") & " " & GetTranslationTranslatedTextFromID("@@infinal")
    End Sub


    ''' <summary>
    '''  Clear all search results and criterias
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearAll()
        ' ClearForNext comes first so that the comparison and value lists stay disabled until a
        ' field is chosen again. FillComparisonValues runs before the field list is filled, so the
        ' texts exist by the time the selection handler reads them.
        ClearForNext()
        SearchData_CriteriaFieldList.Items.Clear()
        SearchData_CriteriaListView.Items.Clear()
        SearchData_ResultsListView.Items.Clear()
        Call FillComparisonValues()

        ''fill searchable list
        FillSearchList()

        ' Items are added with sorting off and sorted once by switching Sorted back on. An empty
        ' SearchList leaves the field list empty.
        If SearchList.Count > 0 Then
            With SearchData_CriteriaFieldList
                .BeginUpdate()
                .Sorted = False
                For i As Integer = 0 To SearchList.Count - 1
                    .Items.Add(SearchList(i).DisplayName)
                Next
                .Sorted = True
                .EndUpdate()
            End With
        End If

        ' Right after clearing, the results list is empty, so this always shows a count of 0.
        SearchData_TotalToolStripStatusLabel.Text = SearchData_ResultsListView.Items.Count & " " & GetTranslationTranslatedTextFromID("@@entries")
    End Sub

    ''' <summary>
    ''' Clear currently items in second filter step
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearForNext()
        ' Resets the comparison and value lists, which depend on the chosen field.
        ' SearchData_CriteriaFieldList_SelectedIndexChanged enables them again.
        SearchData_CriteriaComparisonList.Items.Clear()
        SearchData_CriteriaComparisonList.Enabled = False
        SearchData_CriteriaValueList.Items.Clear()
        SearchData_CriteriaValueList.Text = ""
        SearchData_CriteriaValueList.Enabled = False
    End Sub

    ''' <summary>
    '''  Fill second step filter comparison combobox with multilingual comparison values
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillComparisonValues()
        ' The index positions matter. The field selection handler adds ranges 0 to 4 or 3 to 6,
        ' and IsSearchLineTrue tests each index with a fixed operator, such as 5 with greater than
        ' and 6 with less than.
        ComparisonValues(0) = GetTranslationTranslatedTextFromID("@@comparisonvalues_contains")
        ComparisonValues(1) = GetTranslationTranslatedTextFromID("@@comparisonvalues_startswith")
        ComparisonValues(2) = GetTranslationTranslatedTextFromID("@@comparisonvalues_endswith")
        ComparisonValues(3) = GetTranslationTranslatedTextFromID("@@comparisonvalues_equals")
        ComparisonValues(4) = GetTranslationTranslatedTextFromID("@@comparisonvalues_notequals")
        ComparisonValues(5) = GetTranslationTranslatedTextFromID("@@comparisonvalues_morethan")
        ComparisonValues(6) = GetTranslationTranslatedTextFromID("@@comparisonvalues_lessthan")
    End Sub

    ''' <summary>
    ''' Change lists because of first combobox change
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_CriteriaFieldList_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SearchData_CriteriaFieldList.SelectedIndexChanged
        With SearchData_CriteriaComparisonList
            'fill second step filter search comparison field combobox  based on selection of first step filter search comparison field combobox 
            .BeginUpdate()
            .Sorted = False
            .Items.Clear()
            ' A "string" type gets contains, starts with, ends with, equals and not equals
            ' (indices 0 to 4). A "number" type gets equals, not equals, more than and less than
            ' (indices 3 to 6). Any other type leaves the list empty, although it is still
            ' enabled.
            Select Case GetSearchTypeByName(SearchData_CriteriaFieldList.SelectedItem.ToString)
                Case "string"
                    For i As Integer = 0 To 4
                        .Items.Add(ComparisonValues(i))
                    Next
                Case "number"
                    For i As Integer = 3 To 6
                        .Items.Add(ComparisonValues(i))
                    Next
            End Select
            ' The list is sorted by the translated text, so its order depends on the language and
            ' not on the array index. This is why rows keep the comparison text rather than a
            ' position.
            .Sorted = True
            .Enabled = True
            .EndUpdate()
        End With

        With SearchData_CriteriaValueList
            ''Second filter step value combobox list fill
            'Clear
            'search in datas for values
            'fill then
            .BeginUpdate()
            .Sorted = False
            .Items.Clear()
            .Text = ""
            ' The value list is filled according to the field's list name: "countries" loads
            ' country names and "names" loads person names. Any other name leaves the list empty,
            ' with its text cleared.
            Select Case GetSearchListToLoadByName(SearchData_CriteriaFieldList.SelectedItem.ToString)
                Case "countries"
                    If ES_Countries.Count > 0 Then
                        For i As Integer = 0 To ES_Countries.Count - 1
                            .Items.Add(ES_Countries(i).Name)
                        Next
                    End If
                Case "names"
                    If ES_Names.Count > 0 Then
                        For i As Integer = 0 To ES_Names.Count - 1
                            ' Trim drops the joining space when one part is empty. A surname alone
                            ' with an empty first name gives " Surname", which becomes "Surname".
                            .Items.Add(Trim(ES_Names(i).FirstName & " " & ES_Names(i).Surname))
                        Next
                    End If
            End Select
            .Sorted = True
            .Enabled = True
            .EndUpdate()
        End With
    End Sub


    ''' <summary>
    ''' Add criteria line as AND condition
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_CriteriaAddAsAndToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SearchData_CriteriaAddAsAndToolStripButton.Click
        With SearchData_CriteriaListView
            ' SearchProcedure never reads column 0 of the first row, so the empty text there has
            ' no effect on the result.
            If .Items.Count > 0 Then .Items.Add(GetTranslationTranslatedTextFromID("@@and").ToUpper) Else .Items.Add("")   'If it's first, no need for "AND"
            ' The row stores the texts currently shown in the three combo boxes, without checking
            ' them. A row with a blank or unknown comparison text matches no case in
            ' IsSearchLineTrue and so always evaluates to False.
            .Items(.Items.Count - 1).SubItems.Add(SearchData_CriteriaFieldList.Text)
            .Items(.Items.Count - 1).SubItems.Add(SearchData_CriteriaComparisonList.Text)
            .Items(.Items.Count - 1).SubItems.Add(SearchData_CriteriaValueList.Text)
        End With
    End Sub


    ''' <summary>
    ''' Move selected entry in listview up
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_CriteriaMoveUpToolStripButton_Click(sender As System.Object, e As System.EventArgs)
        ListsActions_MoveUp(SearchData_CriteriaListView)
    End Sub

    ''' <summary>
    ''' Move selected entry in listview down
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_CriteriaMoveDownToolStripButton_Click(sender As System.Object, e As System.EventArgs)
        ListsActions_MoveDown(SearchData_CriteriaListView)
    End Sub

    ''' <summary>
    ''' Add criteria line as OR condition
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_CriteriaAddAsOrToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SearchData_CriteriaAddAsOrToolStripButton.Click
        With SearchData_CriteriaListView
            ' This mirrors the AND handler. The uppercased OR text written here is what
            ' SearchProcedure compares against to pick the OR branch.
            If .Items.Count > 0 Then .Items.Add(GetTranslationTranslatedTextFromID("@@or").ToUpper) Else .Items.Add("")
            .Items(.Items.Count - 1).SubItems.Add(SearchData_CriteriaFieldList.Text)
            .Items(.Items.Count - 1).SubItems.Add(SearchData_CriteriaComparisonList.Text)
            .Items(.Items.Count - 1).SubItems.Add(SearchData_CriteriaValueList.Text)
        End With
    End Sub


    ''' <summary>
    ''' Test if search line is true for the entry
    ''' </summary>
    ''' <param name="theentryindex"></param>
    ''' <param name="thefield"></param>
    ''' <param name="thecomparison"></param>
    ''' <param name="thevalue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsSearchLineTrue(ByVal theentryindex As Integer, ByVal thefield As String, ByVal thecomparison As String, ByVal thevalue As String) As Boolean
        ' Maps the displayed field name to an entry field key, then applies the comparison to that
        ' field of ES_Entries(theentryindex). Only a branch whose test succeeds returns True. An
        ' unknown field, a comparison text that is not offered for that field, or a failed test
        ' all fall through to False at the end.
        Dim mystring As String

        ''Get field name for entry structure
        thefield = GetSearchEntryFieldByName(thefield)

        ''Switch field name
        Select Case thefield
            ' Year supports only the numeric comparisons 3 to 6, so a text comparison such as
            ' contains returns False here. Val reads the leading number of the typed value: "1990"
            ' gives 1990, "19x" gives 19 and "abc" gives 0.
            Case "year"
                ''Get string based on comparison value
                With ES_Entries(theentryindex)
                    Select Case thecomparison
                        Case ComparisonValues(3)
                            If CDbl(.Year) = Val(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If CDbl(.Year) <> Val(thevalue) Then Return True
                        Case ComparisonValues(5)
                            If CDbl(.Year) > Val(thevalue) Then Return True
                        Case ComparisonValues(6)
                            If CDbl(.Year) < Val(thevalue) Then Return True
                    End Select
                End With

            Case "country"
                ''Get string based on comparison value
                With ES_Entries(theentryindex)
                    Select Case thecomparison
                        Case ComparisonValues(0)
                            ' InStr with CompareMethod.Text ignores case, so "fin" matches
                            ' "Finland". An empty value makes InStr return 1, and StartsWith or
                            ' EndsWith return True, so these three comparisons match every entry
                            ' when the value is blank.
                            If InStr(.Country, thevalue, CompareMethod.Text) > 0 Then Return True
                        Case ComparisonValues(1)
                            If .Country.StartsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(2)
                            If .Country.EndsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(3)
                            ' Equality lowercases both sides, so "france" equals "France". Not
                            ' equals is the exact opposite of this test.
                            If LCase(.Country) = LCase(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If LCase(.Country) <> LCase(thevalue) Then Return True
                    End Select
                End With
            Case "songtitle"
                ''Get string based on comparison value
                With ES_Entries(theentryindex)
                    Select Case thecomparison
                        Case ComparisonValues(0)
                            If InStr(.SongTitle, thevalue, CompareMethod.Text) > 0 Then Return True
                        Case ComparisonValues(1)
                            If .SongTitle.StartsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(2)
                            If .SongTitle.EndsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(3)
                            If LCase(.SongTitle) = LCase(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If LCase(.SongTitle) <> LCase(thevalue) Then Return True
                    End Select
                End With
            Case "artists"
                ''Get string based on comparison value
                With ES_Entries(theentryindex)
                    ' The artists field is passed through
                    ' ConvertSyntelestisIDStringToNormalStringAll before comparing, so the match
                    ' runs on the same text the results list shows in its artist column.
                    mystring = ConvertSyntelestisIDStringToNormalStringAll(.Artists)
                    Select Case thecomparison
                        Case ComparisonValues(0)
                            If InStr(mystring, thevalue, CompareMethod.Text) > 0 Then Return True
                        Case ComparisonValues(1)
                            If mystring.StartsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(2)
                            If mystring.EndsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(3)
                            If LCase(mystring) = LCase(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If LCase(mystring) <> LCase(thevalue) Then Return True
                    End Select
                End With
            Case "composers"
                ''Get string based on comparison value
                With ES_Entries(theentryindex)
                    ' Composers follow the same pattern as artists: the text is converted first,
                    ' and the five text comparisons then run on the converted string.
                    mystring = ConvertSyntelestisIDStringToNormalStringAll(.Composers)
                    Select Case thecomparison
                        Case ComparisonValues(0)
                            If InStr(mystring, thevalue, CompareMethod.Text) > 0 Then Return True
                        Case ComparisonValues(1)
                            If mystring.StartsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(2)
                            If mystring.EndsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(3)
                            If LCase(mystring) = LCase(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If LCase(mystring) <> LCase(thevalue) Then Return True
                    End Select
                End With
            Case "lyricists"
                ''Get string based on comparison value
                With ES_Entries(theentryindex)
                    ' Lyricists follow the same pattern as artists and composers.
                    mystring = ConvertSyntelestisIDStringToNormalStringAll(.Lyricists)
                    Select Case thecomparison
                        Case ComparisonValues(0)
                            If InStr(mystring, thevalue, CompareMethod.Text) > 0 Then Return True
                        Case ComparisonValues(1)
                            If mystring.StartsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(2)
                            If mystring.EndsWith(thevalue, StringComparison.OrdinalIgnoreCase) Then Return True
                        Case ComparisonValues(3)
                            If LCase(mystring) = LCase(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If LCase(mystring) <> LCase(thevalue) Then Return True
                    End Select
                End With
            Case "semiappear"
                With ES_Entries(theentryindex)
                    ' When SemifinalAppear is 0, the function returns False before any comparison,
                    ' so even not equals fails. With "not equals 10", an entry with
                    ' SemifinalAppear 0 gives False, while an entry with SemifinalAppear 2 gives
                    ' True.
                    If .SemifinalAppear = 0 Then Return False    ''no appear in semifinal: return false
                    ''Get string based on comparison value
                    Select Case thecomparison
                        Case ComparisonValues(3)
                            If .SemifinalAppear = Val(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If .SemifinalAppear <> Val(thevalue) Then Return True
                        Case ComparisonValues(5)
                            If .SemifinalAppear > Val(thevalue) Then Return True
                        Case ComparisonValues(6)
                            If .SemifinalAppear < Val(thevalue) Then Return True
                    End Select
                End With
            Case "semiposition"
                With ES_Entries(theentryindex)
                    ' The guard checks SemifinalAppear even though the comparison uses
                    ' SemifinalPosition, so entries with no semifinal appearance never match a
                    ' position criterion.
                    If .SemifinalAppear = 0 Then Return False    ''no appear in semifinal: return false
                    ''Get string based on comparison value
                    Select Case thecomparison
                        Case ComparisonValues(3)
                            If .SemifinalPosition = Val(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If .SemifinalPosition <> Val(thevalue) Then Return True
                        Case ComparisonValues(5)
                            If .SemifinalPosition > Val(thevalue) Then Return True
                        Case ComparisonValues(6)
                            If .SemifinalPosition < Val(thevalue) Then Return True
                    End Select
                End With
            Case "semipoints"
                With ES_Entries(theentryindex)
                    ' The same SemifinalAppear guard applies to semifinal points. An entry shown
                    ' with "000" in the semifinal column can therefore match no semifinal points
                    ' criterion at all.
                    If .SemifinalAppear = 0 Then Return False    ''no appear in semifinal: return false
                    ''Get string based on comparison value
                    Select Case thecomparison
                        Case ComparisonValues(3)
                            If .SemifinalPoints = Val(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If .SemifinalPoints <> Val(thevalue) Then Return True
                        Case ComparisonValues(5)
                            If .SemifinalPoints > Val(thevalue) Then Return True
                        Case ComparisonValues(6)
                            If .SemifinalPoints < Val(thevalue) Then Return True
                    End Select
                End With
            Case "appear"
                With ES_Entries(theentryindex)
                    ' For the final, FinalAppear plays the same role as SemifinalAppear does
                    ' above. A value of 0 rejects the entry for the appear, position and points
                    ' criteria alike.
                    If .FinalAppear = 0 Then Return False    ''no appear in final: return false
                    Select Case thecomparison
                        Case ComparisonValues(3)
                            If .FinalAppear = Val(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If .FinalAppear <> Val(thevalue) Then Return True
                        Case ComparisonValues(5)
                            If .FinalAppear > Val(thevalue) Then Return True
                        Case ComparisonValues(6)
                            If .FinalAppear < Val(thevalue) Then Return True
                    End Select
                End With
            Case "position"
                With ES_Entries(theentryindex)
                    ' The guard checks FinalAppear, while the comparison uses FinalPosition.
                    If .FinalAppear = 0 Then Return False    ''no appear in final: return false
                    Select Case thecomparison
                        Case ComparisonValues(3)
                            If .FinalPosition = Val(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If .FinalPosition <> Val(thevalue) Then Return True
                        Case ComparisonValues(5)
                            If .FinalPosition > Val(thevalue) Then Return True
                        Case ComparisonValues(6)
                            If .FinalPosition < Val(thevalue) Then Return True
                    End Select
                End With
            Case "points"
                With ES_Entries(theentryindex)
                    ' The guard checks FinalAppear, while the comparison uses FinalPoints.
                    If .FinalAppear = 0 Then Return False    ''no appear in final: return false
                    Select Case thecomparison
                        Case ComparisonValues(3)
                            If .FinalPoints = Val(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If .FinalPoints <> Val(thevalue) Then Return True
                        Case ComparisonValues(5)
                            If .FinalPoints > Val(thevalue) Then Return True
                        Case ComparisonValues(6)
                            If .FinalPoints < Val(thevalue) Then Return True
                    End Select
                End With
            ' Rating has no appearance guard, so a Rate of 0 is compared directly. For example,
            ' "less than 3" includes entries whose Rate is 0.
            Case "rating"
                ''Get string based on comparison value
                With ES_Entries(theentryindex)
                    Select Case thecomparison
                        Case ComparisonValues(3)
                            If .Rate = Val(thevalue) Then Return True
                        Case ComparisonValues(4)
                            If .Rate <> Val(thevalue) Then Return True
                        Case ComparisonValues(5)
                            If .Rate > Val(thevalue) Then Return True
                        Case ComparisonValues(6)
                            If .Rate < Val(thevalue) Then Return True
                    End Select
                End With
        End Select

        ' This is reached by every path that did not return True.
        Return False
    End Function

    ''' <summary>
    ''' Make searching for valid cells
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchProcedure()
        ' For each entry, the first criteria row gives the starting result, and each later row
        ' folds its own result in with its AND or OR connector, from top to bottom. Matching
        ' entries are written to the results list, which is then sorted, and the status label is
        ' updated.
        Dim myloopresult As Boolean

        ' With no criteria, the method returns before touching anything, so the previous results
        ' and count stay as they were.
        If SearchData_CriteriaListView.Items.Count = 0 Then Exit Sub

        ''perform search
        myloopresult = False
        ' The wait cursor is reset at the end of the method, after the results list is filled.
        Cursor = Cursors.WaitCursor
        With SearchData_ResultsListView
            .Sorting = SortOrder.None   ''disable sorting to speed up item adding
            .Items.Clear()
            .BeginUpdate()
            If ES_Entries.Count > 0 Then
                For i As Integer = 0 To ES_Entries.Count - 1

                    ''detect for every search if entry match the search and fill listview
                    myloopresult = IsSearchLineTrue(i, SearchData_CriteriaListView.Items(0).SubItems(1).Text, SearchData_CriteriaListView.Items(0).SubItems(2).Text, SearchData_CriteriaListView.Items(0).SubItems(3).Text)
                    If SearchData_CriteriaListView.Items.Count > 1 Then
                        For lineindex As Integer = 1 To SearchData_CriteriaListView.Items.Count - 1
                            ' The connector cell is matched against the current translated AND and
                            ' OR texts. A row whose connector matches neither falls to Case Else,
                            ' so it leaves the result unchanged and is in effect skipped.
                            Select Case SearchData_CriteriaListView.Items(lineindex).Text
                                Case GetTranslationTranslatedTextFromID("@@and").ToUpper
                                    ' VB's And does not short-circuit, so IsSearchLineTrue runs
                                    ' for this row even when myloopresult is already False. There
                                    ' is no precedence: rows A, OR B, AND C are evaluated as (A or
                                    ' B) and C. With A true, B false and C false, the OR gives
                                    ' True and the AND then gives False.
                                    If myloopresult And IsSearchLineTrue(i, SearchData_CriteriaListView.Items(lineindex).SubItems(1).Text, SearchData_CriteriaListView.Items(lineindex).SubItems(2).Text, SearchData_CriteriaListView.Items(lineindex).SubItems(3).Text) Then
                                        myloopresult = True
                                    Else
                                        ' A failed AND does not end the loop: with rows A, AND B,
                                        ' OR C, an entry where A is true, B false and C true is
                                        ' found through C.
                                        myloopresult = False
                                    End If
                                Case GetTranslationTranslatedTextFromID("@@or").ToUpper
                                    ' Or also evaluates both sides. A True result carried in stays
                                    ' True whatever this row gives, until a later AND row fails.
                                    If myloopresult Or IsSearchLineTrue(i, SearchData_CriteriaListView.Items(lineindex).SubItems(1).Text, SearchData_CriteriaListView.Items(lineindex).SubItems(2).Text, SearchData_CriteriaListView.Items(lineindex).SubItems(3).Text) Then
                                        myloopresult = True
                                    Else
                                        myloopresult = False
                                    End If
                                Case Else
                            End Select
                        Next
                    End If
                    ' The cells are added in the same order as the column headers set in
                    ' LanguageFill.
                    If myloopresult Then
                        ''finally fill the search result list
                        .Items.Add(ES_Entries(i).Year)
                        .Items(.Items.Count - 1).SubItems.Add(ES_Entries(i).Country)
                        .Items(.Items.Count - 1).SubItems.Add(ES_Entries(i).SongTitle)
                        .Items(.Items.Count - 1).SubItems.Add(ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(i).Artists))
                        .Items(.Items.Count - 1).SubItems.Add(ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(i).Composers))
                        .Items(.Items.Count - 1).SubItems.Add(ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(i).Lyricists))
                        ' D3 pads the points to three digits: 7 becomes "007" and 125 stays "125".
                        .Items(.Items.Count - 1).SubItems.Add(ES_Entries(i).SemifinalPoints.ToString("D3"))
                        .Items(.Items.Count - 1).SubItems.Add(ES_Entries(i).FinalPoints.ToString("D3"))
                        ' The ES_Entries index is stored as the text of the ninth cell. The
                        ' double-click handler reads it back from SubItems(8).
                        .Items(.Items.Count - 1).SubItems.Add(i)
                    End If
                Next
            End If
            ' Sorting is switched back on only after all rows are in, so the list is ordered once
            ' instead of on each insert.
            .Sorting = SortOrder.Ascending  ''enable again sorting
            .Sort()
            .EndUpdate()
        End With
        ' The count shown is the number of matching entries just added.
        SearchData_TotalToolStripStatusLabel.Text = SearchData_ResultsListView.Items.Count & " " & GetTranslationTranslatedTextFromID("@@entries")
        Cursor = Cursors.Default
    End Sub

    Private Sub SearchData_SearchButton_Click(sender As System.Object, e As System.EventArgs) Handles SearchData_SearchButton.Click
        SearchProcedure()
    End Sub


    ''' <summary>
    ''' Delete selected search line in criteria list
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_CriteriaDeleteToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SearchData_CriteriaDeleteToolStripButton.Click
        ' Nothing is deleted unless a row is selected.
        If SearchData_CriteriaListView.SelectedItems.Count = 0 Then Exit Sub
        ' Answering No ends the method without changing the criteria list.
        If MsgBox(GetTranslationTranslatedTextFromID("@@deletecriteria"), vbYesNo + vbQuestion, GetTranslationTranslatedTextFromID("@@confirmation")) = vbNo Then Exit Sub
        Try
            ' Only the first selected row is removed. If that was the top row, the next row
            ' becomes the first one, and SearchProcedure then ignores its AND or OR text.
            SearchData_CriteriaListView.Items.RemoveAt(SearchData_CriteriaListView.SelectedIndices(0))
        Catch ex As Exception
            MsgBox(GetTranslationTranslatedTextFromID("@@faileddeletecriteria") & vbNewLine & vbNewLine & ex.Message, vbCritical, GetTranslationTranslatedTextFromID("@@error"))
        End Try
    End Sub

    ''' <summary>
    ''' Listview keypressess processing
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_CriteriaListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchData_CriteriaListView.KeyUp
        Select Case e.KeyCode
            Case Keys.Delete
                ' The key is forwarded through PerformClick, so the same selection check and
                ' confirmation prompt apply as for the toolbar button.
                SearchData_CriteriaDeleteToolStripButton.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Open selected search result in main window
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_ResultsListView_DoubleClick(sender As System.Object, e As System.EventArgs) Handles SearchData_ResultsListView.DoubleClick
        If SearchData_ResultsListView.SelectedItems.Count > 0 Then
            Try
                ' The main window's tab control is set to tab index 2 before the entry page is
                ' built from the hidden index. Any exception from these calls is shown in a
                ' message box.
                Main.ViewAllTabControl.SelectedIndex = 2
                ' The ninth cell holds the ES_Entries index that SearchProcedure wrote for this
                ' row.
                Main.CreateEntryPage(SearchData_ResultsListView.SelectedItems(0).SubItems(8).Text)
                Main.Show()
                Main.BringToFront()
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, GetTranslationTranslatedTextFromID("@@error"))
            End Try
        End If
    End Sub

    Private Sub ResizeResultsColumns()
        With SearchData_ResultsListView
            .BeginUpdate()
            ' Columns 0, 6 and 7 are fixed at 50 pixels each, 150 in total. The remaining width is
            ' shared by percentages that add up to 90 percent. For example, a width of 1150 leaves
            ' 1000, giving column 1 a width of 100 and columns 2 to 5 a width of 200 each, with
            ' 100 pixels left over.
            .Columns(0).Width = 50
            .Columns(1).Width = CInt((.Width - 150) * 0.1)
            .Columns(2).Width = CInt((.Width - 150) * 0.2)
            .Columns(3).Width = CInt((.Width - 150) * 0.2)
            .Columns(4).Width = CInt((.Width - 150) * 0.2)
            .Columns(5).Width = CInt((.Width - 150) * 0.2)
            .Columns(6).Width = 50
            .Columns(7).Width = 50
            ' A width of 0 hides the index column while keeping its text available to the
            ' double-click handler.
            .Columns(8).Width = 0
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Resize searchresults listview columns
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_ResizeEnd(sender As System.Object, e As System.EventArgs) Handles Me.ResizeEnd
        ' Recalculates the column widths after the user finishes dragging the window edge.
        ResizeResultsColumns()
    End Sub

    ''' <summary>
    ''' Resize results listview columns
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchData_SizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.SizeChanged
        ' Also recalculates the widths on every size change, which includes size changes that do
        ' not raise ResizeEnd, such as maximizing the window.
        ResizeResultsColumns()
    End Sub


    Private Sub SearchData_ResultsListView_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SearchData_ResultsListView.SelectedIndexChanged
    End Sub
End Class
