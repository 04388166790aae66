' Writes the rows of a link list view back into ES_Links when an edit is saved. Each row's third
' column holds its state: empty for a row added in this session, a bare index for an existing
' entry, or an index followed by "|" for a row marked deleted. New and existing rows get
' consecutive Order values from 1 in list order, and their favicon is fetched again from the URL
' in the Tag. Deleted rows take no order number, so the remaining rows close up.
Partial Module ES5

    Sub PutLinksIntoDatabase(ByVal thelistview As ListView, ByVal source As String, Optional ByVal year As String = "", Optional ByVal country As String = "")
        With thelistview
            If .Items.Count > 0 Then
                Dim order As Integer = 1
                For i As Integer = 0 To .Items.Count - 1
                    ' Example: rows with states "", "4", "7|delete" and "" get Order 1, 2, none
                    ' and 3, and the first and last are appended as new entries.
                    If .Items(i).SubItems(2).Text = "" Then
                        Dim newlink As New LinksStructure
                        With newlink
                            ' A source other than these three leaves Year and Country unset, and
                            ' "country" links are stored with Year "0".
                            Select Case source
                                Case Is = "contest"
                                    .Year = year
                                    .Country = "Contest"
                                Case Is = "country"
                                    .Year = "0"
                                    .Country = country
                                Case Is = "entry"
                                    .Year = year
                                    .Country = country
                            End Select
                            .Order = order
                            .URL = thelistview.Items(i).Tag.ToString
                            ' An empty description falls back to the URL itself; existing rows
                            ' below follow the same rule.
                            If thelistview.Items(i).SubItems(1).Text <> "" Then
                                .Description = thelistview.Items(i).SubItems(1).Text
                            Else
                                .Description = thelistview.Items(i).Tag.ToString
                            End If
                            .Image = GetBinaryDataFromImage(GetPageFavIcon(thelistview.Items(i).Tag.ToString))



                        End With
                        ES_Links.Add(newlink)
                        order += 1
                    Else
                        If .Items(i).SubItems(2).Text.Contains("|") = False Then
                            ' The state text is used directly as the index into ES_Links, so it
                            ' must still point at the entry the row was loaded from.
                            ES_Links(.Items(i).SubItems(2).Text).Order = order
                            ES_Links(.Items(i).SubItems(2).Text).URL = thelistview.Items(i).Tag.ToString
                            If thelistview.Items(i).SubItems(1).Text <> "" Then
                                ES_Links(.Items(i).SubItems(2).Text).Description = thelistview.Items(i).SubItems(1).Text
                            Else
                                ES_Links(.Items(i).SubItems(2).Text).Description = thelistview.Items(i).Tag.ToString
                            End If

                            ES_Links(.Items(i).SubItems(2).Text).Image = GetBinaryDataFromImage(GetPageFavIcon(thelistview.Items(i).Tag.ToString))

                            order += 1
                        Else
                            Dim typesplit() As String = .Items(i).SubItems(2).Text.Split("|")
                            If typesplit(0) <> "" Then
                                ' Emptied, not removed, as in PutMultimediaIntoDatabase.
                                ES_Links(typesplit(0)) = Nothing
                            Else
                                'Do nothing (Just for the situation of the person adds an extra link and then deletes it in the same instance of Multimedia Edit)
                            End If

                        End If

                    End If

                Next


            End If
        End With
    End Sub

End Module
