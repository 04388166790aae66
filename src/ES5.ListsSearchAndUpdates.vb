' Handles the editing actions behind the music, video and link list views, and keeps the shared
' in-memory collections of multimedia and link records up to date. It also builds the table of
' searchable fields, sums scoresheet points, and lists the translation files found in the langs
' folder. Deleting a list row does not remove it: the row's third column gets a "|delete" or
' "|deletefile" marker and the row is struck through. Video rows are added and edited through the
' Edit_Multimedia dialog, whose results are read back from Transfer_Multimedia after it returns
' OK. The update functions report their outcome as status strings such as "ok", "exists",
' "notexists" or "brokenimage".
Imports System.IO
Imports System.Xml

Partial Module ES5

    ''' <summary>
    ''' Only the first selected row is handled, even when several are selected. The marker goes into
    ''' column index 2, which the add routines leave empty for this purpose.
    ''' </summary>
    Public Sub ListsActions_DeleteMusic(thelist As ListView)
        With thelist
            If .SelectedItems.Count > 0 Then
                ' A pipe already in column 2 means the row is marked, so a second call leaves it
                ' alone instead of appending a second marker.
                If .SelectedItems(0).SubItems(2).Text.Contains("|") = False Then
                    ' The conversion gets 1 here and 2 in ListsActions_DeleteVideo. The user is
                    ' asked about the file on disk only when that file exists; otherwise the row
                    ' just gets "|delete".
                    If My.Computer.FileSystem.FileExists(ConvertMultimediaDatastringToURL(.SelectedItems(0).Tag, 1)) = True Then
                        ' Yes marks the row "|deletefile" and No marks it "|delete", so the answer
                        ' is stored in the row rather than acted on here.
                        Dim theresult As MsgBoxResult = MsgBox(GetTranslationTranslatedTextFromID("@@deletefileaswell"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, GetTranslationTranslatedTextFromID("@@confirmation"))
                        If theresult = MsgBoxResult.Yes Then
                            .SelectedItems(0).SubItems(2).Text &= "|deletefile"
                        Else
                            .SelectedItems(0).SubItems(2).Text &= "|delete"
                        End If
                    Else
                        .SelectedItems(0).SubItems(2).Text &= "|delete"
                    End If
                    ' The new font is built from the list's own font with Strikeout added by Or,
                    ' so the list's other style bits are kept on the marked row.
                    .SelectedItems(0).Font = New Font(.Font, .Font.Style Or Drawing.FontStyle.Strikeout)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Country and year must both be filled in. They are passed to the dialog's list box in that
    ''' order, the same order ListsActions_EditVideo uses. Once the dialog returns OK,
    ''' Transfer_Multimedia(0) supplies the row text and the Tag, (1) column 1 and (2) column 3.
    ''' </summary>
    Public Sub ListsActions_AddVideo(thelist As ListView, thecountry As String, theyear As String, Optional filenamestring As String = "")
        ' Or evaluates both tests, and an empty value in either one only shows the error; the
        ' dialog is never opened.
        If thecountry = "" Or theyear = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@fillcountryandyear"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
        Else
            ' The initialization runs before any field is filled, so the country, year and
            ' filename set below are not cleared by it.
            Edit_Multimedia.ModeActionInitialize(2)
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(thecountry)
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(theyear)
            Edit_Multimedia.MultimediaEdit_FilenameText.Text = filenamestring
            Edit_Multimedia.MultimediaEdit_FilenameText.Focus()
            If Edit_Multimedia.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' An empty first transfer value counts as nothing chosen, and no row is added even
                ' though the dialog returned OK.
                If Transfer_Multimedia(0) <> "" Then
                    With thelist
                        ' Each SubItems.Add appends, so the order of these calls fixes the column
                        ' indexes: 1 for the description, 2 left empty for delete markers, 3 for
                        ' the start value.
                        .Items.Add(GetShownFilenameOfMultimedia(Transfer_Multimedia(0)))
                        .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(1))
                        .Items(.Items.Count - 1).SubItems.Add("")
                        .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(2))
                        .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(Transfer_Multimedia(0), 2)
                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The dialog is preloaded from the first selected row: the Tag as filename, column 1 as
    ''' description, column 2 as ID and column 3 as start time. Nothing happens when no row is
    ''' selected.
    ''' </summary>
    Public Sub ListsActions_EditVideo(thelist As ListView, thecountry As String, theyear As String)
        If thecountry = "" Or theyear = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@fillcountryandyear"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
        Else
            If thelist.SelectedItems.Count >= 1 Then
                Edit_Multimedia.ModeActionInitialize(2)
                Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(thecountry)
                Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(theyear)
                Edit_Multimedia.MultimediaEdit_FilenameText.Text = thelist.SelectedItems(0).Tag
                Edit_Multimedia.MultimediaEdit_DescriptionComboBox.Text = thelist.SelectedItems(0).SubItems(1).Text
                Edit_Multimedia.MultimediaEdit_IDTextBox.Text = thelist.SelectedItems(0).SubItems(2).Text
                ' Column 3 must hold integer text, because CInt runs on it before GetTimeInString
                ' formats it for the dialog.
                Edit_Multimedia.MultimediaEdit_VideoStartFromTextBox.Text = GetTimeInString(CInt(thelist.SelectedItems(0).SubItems(3).Text))
                If Edit_Multimedia.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Only the row text, column 1, column 3 and the Tag are rewritten. Column 2 is
                    ' left untouched, so any delete marker already in it stays.
                    If Transfer_Multimedia(0) <> "" Then
                        With thelist
                            .SelectedItems(0).Text = GetShownFilenameOfMultimedia(Transfer_Multimedia(0))
                            .SelectedItems(0).SubItems(1).Text = Transfer_Multimedia(1)
                            .SelectedItems(0).SubItems(3).Text = Transfer_Multimedia(2)
                            .SelectedItems(0).Tag = ConvertMultimediaDatastringToURL(Transfer_Multimedia(0), 2)
                        End With
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as ListsActions_DeleteMusic, but 2 is passed to the conversion before the file
    ''' check.
    ''' </summary>
    Public Sub ListsActions_DeleteVideo(thelist As ListView)
        With thelist
            If .SelectedItems.Count > 0 Then
                If .SelectedItems(0).SubItems(2).Text.Contains("|") = False Then
                    If My.Computer.FileSystem.FileExists(ConvertMultimediaDatastringToURL(.SelectedItems(0).Tag, 2)) = True Then
                        Dim theresult As MsgBoxResult = MsgBox(GetTranslationTranslatedTextFromID("@@deletefileaswell"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, GetTranslationTranslatedTextFromID("@@confirmation"))
                        If theresult = MsgBoxResult.Yes Then
                            .SelectedItems(0).SubItems(2).Text &= "|deletefile"
                        Else
                            .SelectedItems(0).SubItems(2).Text &= "|delete"
                        End If
                    Else
                        .SelectedItems(0).SubItems(2).Text &= "|delete"
                    End If
                    .SelectedItems(0).Font = New Font(.Font, .Font.Style Or Drawing.FontStyle.Strikeout)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' A new link row gets GetRealURL's result both as its text and as its Tag, the description in
    ''' column 1 and an empty column 2.
    ''' </summary>
    Public Sub ListsActions_AddLink(thelist As ListView)
        Dim thetxt As String = InputBox(GetTranslationTranslatedTextFromID("@@inserturl"), GetTranslationTranslatedTextFromID("@@newurl"), "http:\\")
        ' InputBox returns an empty string on Cancel, so Cancel and an untouched "http:\\" default
        ' both end the routine without adding a row.
        If thetxt = "http:\\" Or thetxt = "" Then
        Else
            ' The description is not checked, so cancelling this second box still adds the link,
            ' with an empty description.
            Dim theinfo As String = InputBox(GetTranslationTranslatedTextFromID("@@insertdescription"), GetTranslationTranslatedTextFromID("@@newdescription"))
            With thelist
                .Items.Add(GetRealURL(thetxt))
                .Items(.Items.Count - 1).SubItems.Add(theinfo)
                .Items(.Items.Count - 1).SubItems.Add("")
                .Items(.Items.Count - 1).Tag = GetRealURL(thetxt)
            End With
        End If
    End Sub

    ''' <summary>
    ''' The boxes are prefilled with the selected row's text and description. The same rule as
    ''' ListsActions_AddLink stops the edit when the URL box is cancelled or left at "http:\\".
    ''' </summary>
    Public Sub ListsActions_EditLink(thelist As ListView)
        If thelist.SelectedItems.Count > 0 Then
            With thelist
                Dim thetxt As String = InputBox(GetTranslationTranslatedTextFromID("@@inserturl"), GetTranslationTranslatedTextFromID("@@editurl"), .SelectedItems(0).Text)
                If thetxt = "http:\\" Or thetxt = "" Then
                    Exit Sub
                End If
                ' Cancelling the description box returns an empty string, and that empty string
                ' replaces the old description.
                Dim theinfo As String = InputBox(GetTranslationTranslatedTextFromID("@@insertdescription"), GetTranslationTranslatedTextFromID("@@editdescription"), .SelectedItems(0).SubItems(1).Text)
                .SelectedItems(0).Text = GetRealURL(thetxt)
                .SelectedItems(0).SubItems(1).Text = theinfo
                .SelectedItems(0).Tag = GetRealURL(thetxt)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Links have no file to ask about, and there is no check for an existing pipe, so each call
    ''' appends one more "|delete" to column 2.
    ''' </summary>
    Public Sub ListsActions_DeleteLink(thelist As ListView)
        With thelist
            If .SelectedItems.Count > 0 Then
                .SelectedItems(0).SubItems(2).Text &= "|delete"
                .SelectedItems(0).Font = New Font(.Font, .Font.Style Or Drawing.FontStyle.Strikeout)
            End If
        End With
    End Sub

    Public Sub ListsActions_MoveUp(thelist As ListView)
        With thelist
            ' Selected rows are visited from the top down, the opposite order to
            ' ListsActions_MoveDown. The index is read from the row itself at the moment it is
            ' visited.
            For Each therow As ListViewItem In .Items
                If therow.Selected = True Then
                    MoveListViewItemUp(thelist, therow.Index)
                End If
            Next
        End With
    End Sub

    Public Sub ListsActions_MoveDown(thelist As ListView)
        With thelist
            ' Selected rows are walked from the bottom by index i. The row's own Index is what
            ' gets passed to MoveListViewItemDown.
            Dim i As Integer = .Items.Count - 1
            Do While i >= 0
                Dim therow As ListViewItem = .Items(i)
                If therow.Selected = True Then
                    MoveListViewItemDown(thelist, therow.Index)
                End If
                i -= 1
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Every selected row is copied in source order, as its text plus the values of columns 1 and
    ''' 2. Tags and fonts are not copied, so copied rows carry no strikethrough. Nothing happens
    ''' when no row is selected.
    ''' </summary>
    Public Sub ListsActions_CopyToOther(sourcelist As ListView, targetlist As ListView)
        If sourcelist.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            With sourcelist
                Dim therow As Integer
                For therow = 0 To .Items.Count - 1
                    If .Items(therow).Selected = True Then
                        targetlist.Items.Add(.Items(therow).Text)
                        If .Items(therow).SubItems.Count > 0 Then
                            targetlist.Items(targetlist.Items.Count - 1).SubItems.Add(.Items(therow).SubItems(1).Text)
                        End If
                        If .Items(therow).SubItems.Count > 1 Then
                            targetlist.Items(targetlist.Items.Count - 1).SubItems.Add(.Items(therow).SubItems(2).Text)
                        End If
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Marks every row as selected. An empty list skips the loop.
    ''' </summary>
    Public Sub ListsActions_SelectAll(thelist As ListView)
        With thelist
            If .Items.Count > 0 Then
                For therow As Integer = 0 To .Items.Count - 1
                    .Items(therow).Selected = True
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Clears the selection on every row. An empty list skips the loop.
    ''' </summary>
    Public Sub ListsActions_SelectNone(thelist As ListView)
        With thelist
            If .Items.Count > 0 Then
                For therow As Integer = 0 To .Items.Count - 1
                    .Items(therow).Selected = False
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds SearchList from scratch with 13 entries, in order: year, country, song title,
    ''' artist, composer, lyricist, then appearance order, position and points for the semifinal and
    ''' then for the final, and last the rating. Display names come from the current translation,
    ''' and the three lookups below match on DisplayName, so names built under another translation
    ''' will not be found.
    ''' </summary>
    Public Sub FillSearchList()
        ' A fresh instance is made for each entry, so every Add gets its own set of values.
        Dim thestructure As SearchStructure
        SearchList.Clear()
        'Year
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@year")
        ' Type is "number" or "string". ListToLoad is "none", "countries" or "names", and
        ' EntryField is the record field the entry searches.
        thestructure.Type = "number"
        thestructure.ListToLoad = "none"
        thestructure.EntryField = "year"
        SearchList.Add(thestructure)
        'Country
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@country")
        thestructure.Type = "string"
        thestructure.ListToLoad = "countries"
        thestructure.EntryField = "country"
        SearchList.Add(thestructure)
        'Song title
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@songtitle")
        thestructure.Type = "string"
        thestructure.ListToLoad = "none"
        thestructure.EntryField = "songtitle"
        SearchList.Add(thestructure)
        'Artist
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@artist")
        thestructure.Type = "string"
        thestructure.ListToLoad = "names"
        thestructure.EntryField = "artists"
        SearchList.Add(thestructure)
        'Composer
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@composer")
        thestructure.Type = "string"
        thestructure.ListToLoad = "names"
        thestructure.EntryField = "composers"
        SearchList.Add(thestructure)
        'Lyricist
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@lyricist")
        thestructure.Type = "string"
        thestructure.ListToLoad = "names"
        thestructure.EntryField = "lyricists"
        SearchList.Add(thestructure)
        'Appearance order in semifinal
        thestructure = New SearchStructure
        ' The display name is two translated parts joined by a space, which tells the semifinal
        ' and final versions of the same field apart.
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@appearanceorder") & " " & GetTranslationTranslatedTextFromID("@@insemifinal")
        thestructure.Type = "number"
        thestructure.ListToLoad = "none"
        thestructure.EntryField = "semiappear"
        SearchList.Add(thestructure)
        'Position in semifinal
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@position") & " " & GetTranslationTranslatedTextFromID("@@insemifinal")
        thestructure.Type = "number"
        thestructure.ListToLoad = "none"
        thestructure.EntryField = "semiposition"
        SearchList.Add(thestructure)
        'Points in semifinal
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@points") & " " & GetTranslationTranslatedTextFromID("@@insemifinal")
        thestructure.Type = "number"
        thestructure.ListToLoad = "none"
        thestructure.EntryField = "semipoints"
        SearchList.Add(thestructure)
        'Appearance order in final
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@appearanceorder") & " " & GetTranslationTranslatedTextFromID("@@infinal")
        thestructure.Type = "number"
        thestructure.ListToLoad = "none"
        thestructure.EntryField = "appear"
        SearchList.Add(thestructure)
        'Position in final
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@position") & " " & GetTranslationTranslatedTextFromID("@@infinal")
        thestructure.Type = "number"
        thestructure.ListToLoad = "none"
        thestructure.EntryField = "position"
        SearchList.Add(thestructure)
        'Points in final
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@points") & " " & GetTranslationTranslatedTextFromID("@@infinal")
        thestructure.Type = "number"
        thestructure.ListToLoad = "none"
        thestructure.EntryField = "points"
        SearchList.Add(thestructure)
        'Rating
        thestructure = New SearchStructure
        thestructure.DisplayName = GetTranslationTranslatedTextFromID("@@rating")
        thestructure.Type = "number"
        thestructure.ListToLoad = "none"
        thestructure.EntryField = "rating"
        SearchList.Add(thestructure)
    End Sub

    ''' <summary>
    ''' Linear search by display name, where the first match wins. The result is "" when the name is
    ''' not in SearchList or the list is empty. The two functions that follow work the same way for
    ''' ListToLoad and EntryField.
    ''' </summary>
    Public Function GetSearchTypeByName(displayname As String) As String
        If SearchList.Count > 0 Then
            For i As Integer = 0 To SearchList.Count - 1
                If SearchList(i).DisplayName = displayname Then
                    Return SearchList(i).Type
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Same search as GetSearchTypeByName, returning ListToLoad.
    ''' </summary>
    Public Function GetSearchListToLoadByName(displayname As String) As String
        If SearchList.Count > 0 Then
            For i As Integer = 0 To SearchList.Count - 1
                If SearchList(i).DisplayName = displayname Then
                    Return SearchList(i).ListToLoad
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Same search as GetSearchTypeByName, returning EntryField.
    ''' </summary>
    Public Function GetSearchEntryFieldByName(displayname As String) As String
        If SearchList.Count > 0 Then
            For i As Integer = 0 To SearchList.Count - 1
                If SearchList(i).DisplayName = displayname Then
                    Return SearchList(i).EntryField
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Adds up the Points of every scoresheet row with the given year and receiving country,
    ''' counting only rows whose Participation equals thetype. For rows worth 12 and 5 with
    ''' Participation 0 and a row worth 8 with Participation 1, thetype 0 gives 17 and 1 gives 8.
    ''' Any thetype other than 0 or 1 gives 0.
    ''' </summary>
    Public Function Scoresheets_GetCountryTotalReceivedPoints(thecountry As String, theyear As String, thetype As Byte) As Integer
        If ES_Scoresheets.Count = 0 Then
            Return 0
        End If
        Dim thetotal As Integer = 0
        With ES_Scoresheets
            For i As Integer = 0 To .Count - 1
                If .Item(i).Year = theyear And .Item(i).CountryReceive = thecountry Then
                    Select Case thetype
                        Case 0
                            If .Item(i).Participation = 0 Then
                                thetotal += ES_Scoresheets(i).Points
                            End If
                        Case 1
                            If .Item(i).Participation = 1 Then
                                thetotal += ES_Scoresheets(i).Points
                            End If
                    End Select
                End If
            Next
        End With
        Return thetotal
    End Function

    ''' <summary>
    ''' Works like Scoresheets_GetCountryTotalReceivedPoints but also requires the giving country to
    ''' match. Two rows from the same giver to the same receiver in one year, worth 10 and 2 with
    ''' Participation 1, give 12 for thetype 1.
    ''' </summary>
    Public Function Scoresheets_GetGivenPointsToACountry(theyear As String, thecountryg As String, thecountryr As String, thetype As Byte) As Integer
        If ES_Scoresheets.Count = 0 Then
            Return 0
        End If
        Dim thetotal As Integer = 0
        With ES_Scoresheets
            For i As Integer = 0 To .Count - 1
                If .Item(i).Year = theyear And .Item(i).CountryGive = thecountryg And .Item(i).CountryReceive = thecountryr Then
                    Select Case thetype
                        Case 0
                            If .Item(i).Participation = 0 Then
                                thetotal += ES_Scoresheets(i).Points
                            End If
                        Case 1
                            If .Item(i).Participation = 1 Then
                                thetotal += ES_Scoresheets(i).Points
                            End If
                    End Select
                End If
            Next
        End With
        Return thetotal
    End Function

    ''' <summary>
    ''' Sorting is off while the box is cleared and refilled, then turned on so the items are sorted
    ''' once at the end. The order of ES_Countries therefore has no effect on the display.
    ''' BeginUpdate and EndUpdate hold off repainting until the box is full.
    ''' </summary>
    Public Sub FillCountriesInCombobox(thecombobox As ComboBox)
        With thecombobox
            .BeginUpdate()
            .Sorted = False
            .Items.Clear()
            If ES_Countries.Count > 0 Then
                For i As Integer = 0 To ES_Countries.Count - 1
                    .Items.Add(ES_Countries(i).Name)
                Next
            End If
            .Sorted = True
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' A record counts as a duplicate when year, country and link match; type is not compared, so
    ''' the same link cannot be added twice under two types. When no image is supplied, type 0 gets
    ''' one generated from the link, and an empty result returns "brokenimage" without adding
    ''' anything. Other types are stored with an empty image.
    ''' </summary>
    Public Function UpdateActions_PutMultimediaIntoDatabase(themultimediaentry As MultimediaUpdateStructure) As String
        If ES_Multimedia.Count > 0 Then
            For t As Integer = 0 To ES_Multimedia.Count - 1
                If ES_Multimedia(t).Year = themultimediaentry.Year And ES_Multimedia(t).Country = themultimediaentry.Country And ES_Multimedia(t).Link = themultimediaentry.Link Then
                    Return "exists"
                End If
            Next
        End If
        Dim thenewrecord As New MultimediaStructure
        With thenewrecord
            .Year = themultimediaentry.Year
            .Country = themultimediaentry.Country
            .Link = themultimediaentry.Link
            .Description = themultimediaentry.Description
            .Type = themultimediaentry.Type
            .StartFrom = themultimediaentry.StartFrom

            If themultimediaentry.Image = "" Then
                If themultimediaentry.Type = 0 Then
                    .Image = CreateMultimediaResizedImageToBinaryData(themultimediaentry.Link)
                    If .Image = "" Then
                        Return "brokenimage"
                    End If
                Else
                    .Image = ""
                End If
            Else
                .Image = themultimediaentry.Image
            End If

            ' The count is taken before the Add, so the new record is not counted in its own
            ' Order.
            .Order = GetHowManyMultimedia(themultimediaentry.Type, themultimediaentry.Country, themultimediaentry.Year)
        End With
        ES_Multimedia.Add(thenewrecord)
        Return "ok"
    End Function

    ''' <summary>
    ''' Unlike the put routine, the match also compares the type. Only the first matching record is
    ''' removed. The function returns right after RemoveAt, so the loop never runs on past the
    ''' shortened list.
    ''' </summary>
    Public Function UpdateActions_DeleteMultimediaFromDatabase(themultimediaentry As MultimediaUpdateStructure) As String
        If ES_Multimedia.Count > 0 Then
            For t As Integer = 0 To ES_Multimedia.Count - 1
                If ES_Multimedia(t).Year = themultimediaentry.Year And ES_Multimedia(t).Country = themultimediaentry.Country And ES_Multimedia(t).Type = themultimediaentry.Type And ES_Multimedia(t).Link = themultimediaentry.Link Then
                    ES_Multimedia.RemoveAt(t)
                    Return "ok"
                End If
            Next
        End If
        Return "notexists"
    End Function

    ''' <summary>
    ''' Duplicates are detected by URL alone, across every year and country. Order is computed
    ''' before the Add, as it is for multimedia.
    ''' </summary>
    Public Function UpdateActions_PutLinkIntoDatabase(thelinkentry As LinksUpdateStructure) As String
        If ES_Links.Count > 0 Then
            For t As Integer = 0 To ES_Links.Count - 1
                If ES_Links(t).URL = thelinkentry.URL Then
                    Return "exists"
                End If
            Next
        End If
        Dim thenewrecord As New LinksStructure
        With thenewrecord
            .Year = thelinkentry.Year
            .Country = thelinkentry.Country
            .URL = thelinkentry.URL
            .Description = thelinkentry.Description
            .Image = thelinkentry.Image
            .Order = GetHowManyLinks(thelinkentry.Country, thelinkentry.Year)
        End With
        ES_Links.Add(thenewrecord)
        Return "ok"
    End Function

    ''' <summary>
    ''' The match is by URL only, and only the first matching link is removed before returning.
    ''' </summary>
    Public Function UpdateActions_DeleteLinkFromDatabase(thelinkentry As LinksUpdateStructure) As String
        If ES_Links.Count > 0 Then
            For t As Integer = 0 To ES_Links.Count - 1
                If ES_Links(t).URL = thelinkentry.URL Then
                    ES_Links.RemoveAt(t)
                    Return "ok"
                End If
            Next
        End If
        Return "notexists"
    End Function

    ''' <summary>
    ''' Lists each .e5l file at the top level of the langs folder, showing its name without the
    ''' extension, its creator in column 1 and its flag as the image key into the flags image list.
    ''' When the folder is missing, the list is not touched or cleared.
    ''' </summary>
    Public Sub FillLanguagesToList(thelist As ListView)
        If My.Computer.FileSystem.DirectoryExists(ESDirectoryPath() & "langs") Then
            Dim dir As New DirectoryInfo(ESDirectoryPath() & "langs")
            Dim fileL As System.IO.FileInfo() = dir.GetFiles("*.e5l", IO.SearchOption.TopDirectoryOnly)
            With thelist
                .BeginUpdate()
                .Items.Clear()
                .SmallImageList = Main.FlagsSImageList
                For Each filF As System.IO.FileInfo In fileL
                    'read language header
                    Dim creatorofthelanguage As String = ""
                    Dim theflag As String = ""
                    ' Left with length minus 4 drops the ".e5l" extension, so "English.e5l"
                    ' becomes "English". That is the same form ReadTranslationHeaderInfo rebuilds
                    ' the path from.
                    ReadTranslationHeaderInfo(Strings.Left(filF.Name, Len(filF.Name) - 4), creatorofthelanguage, theflag)
                    .Items.Add(Strings.Left(filF.Name, Len(filF.Name) - 4), theflag)
                    .Items(.Items.Count - 1).SubItems.Add(creatorofthelanguage)
                Next
                .EndUpdate()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Streams the translation file only as far as its first Header element and copies its Creator
    ''' and Flag attributes into the ByRef arguments. When the file is missing, or the header has no
    ''' attributes, the arguments keep whatever the caller passed in.
    ''' </summary>
    Public Sub ReadTranslationHeaderInfo(languagename As String, ByRef creator As String, ByRef flag As String)
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "langs\" & languagename & ".e5l") = True Then
            Dim e5ltxtReader As New XmlTextReader(ESDirectoryPath() & "langs\" & languagename & ".e5l")
            ' With XmlResolver set to Nothing, the reader does not fetch external resources the
            ' file might reference.
            e5ltxtReader.XmlResolver = Nothing
            Try
                While e5ltxtReader.Read
                    If e5ltxtReader.NodeType = XmlNodeType.Element Then
                        If e5ltxtReader.Name = "Header" Then
                            If e5ltxtReader.AttributeCount > 0 Then
                                e5ltxtReader.MoveToAttribute("Creator")
                                creator = e5ltxtReader.Value
                                e5ltxtReader.MoveToAttribute("Flag")
                                flag = e5ltxtReader.Value
                            End If
                            ' Reading stops at the first Header whether or not it had attributes,
                            ' so the rest of the file is never parsed.
                            Exit While
                        End If
                    End If
                End While
            Catch ex As XmlException
                ' A file that cannot be read is listed all the same, without its creator and flag.
            Finally
                ' Finally closes the reader after success, after an XmlException and after any
                ' other exception.
                e5ltxtReader.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Compares file names without their extension, lowercasing both sides, so "english" matches
    ''' "English.e5l". Returns False when the langs folder does not exist.
    ''' </summary>
    Public Function LanguageExists(thelanguage As String) As Boolean
        If My.Computer.FileSystem.DirectoryExists(ESDirectoryPath() & "langs") Then
            Dim dir As New DirectoryInfo(ESDirectoryPath() & "langs")
            Dim fileL As System.IO.FileInfo() = dir.GetFiles("*.e5l", IO.SearchOption.TopDirectoryOnly)
            For Each filF As System.IO.FileInfo In fileL
                If Strings.Left(filF.Name, Len(filF.Name) - 4).ToLower = thelanguage.ToLower Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function

End Module
