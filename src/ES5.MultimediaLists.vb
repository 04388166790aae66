' Saves multimedia list views back into ES_Multimedia and drives the Edit_Multimedia dialog that
' fills those lists. The add and edit actions load the dialog with the country and year, show it,
' and read its result from Transfer_Multimedia, where index 0 is the file datastring and index 1
' the description. The delete action only marks a row. Each row keeps its link in Tag, the
' description in column two and its state in column three, which PutMultimediaIntoDatabase reads
' later: empty means new, an index means existing, and an index plus "|delete" or "|deletefile"
' means removal.
Partial Module ES5

    Sub PutMultimediaIntoDatabase(ByVal thelistview As ListView, ByVal source As String, ByVal type As Byte, Optional ByVal year As String = "", Optional ByVal country As String = "")
        With thelistview
            If .Items.Count > 0 Then
                Dim order As Integer = 0
                For i As Integer = 0 To .Items.Count - 1
                    ' New rows are appended. Order counts from 0 here, unlike the links list, and
                    ' rows marked for removal take no number.
                    If .Items(i).SubItems(2).Text = "" Then
                        Dim newmultimedia As New MultimediaStructure
                        With newmultimedia
                            ' A source other than these three leaves Year and Country unset, and
                            ' "country" items are stored with Year "0".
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
                            .Type = type
                            .Order = order
                            .Link = ConvertMultimediaURLToDatastring(thelistview.Items(i).Tag.ToString)
                            .Description = thelistview.Items(i).SubItems(1).Text
                            ' Only type 2 keeps the converted datastring and reads a start point
                            ' from a fourth column. Every other type replaces the datastring with
                            ' the raw Tag and starts from 0.
                            If type = 2 Then
                                .StartFrom = thelistview.Items(i).SubItems(3).Text
                            Else
                                .Link = thelistview.Items(i).Tag.ToString
                                .StartFrom = 0
                            End If
                        End With
                        ES_Multimedia.Add(newmultimedia)
                        order += 1
                    Else
                        If .Items(i).SubItems(2).Text.Contains("|") = False Then
                            ' The state text doubles as the index into ES_Multimedia, so it must
                            ' still name the entry the row was loaded from. Existing rows take the
                            ' converted link whatever the type, and only type 2 updates StartFrom.
                            ES_Multimedia(.Items(i).SubItems(2).Text).Order = order
                            ES_Multimedia(.Items(i).SubItems(2).Text).Link = ConvertMultimediaURLToDatastring(thelistview.Items(i).Tag.ToString)
                            ES_Multimedia(.Items(i).SubItems(2).Text).Description = thelistview.Items(i).SubItems(1).Text
                            If type = 2 Then ES_Multimedia(.Items(i).SubItems(2).Text).StartFrom = thelistview.Items(i).SubItems(3).Text
                            order += 1
                        Else
                            ' The text before "|" is the entry index and the text after it is the
                            ' mark set by ListsActions_DeletePicture. A row added and deleted in
                            ' one session has an empty index and changes nothing in ES_Multimedia.
                            Dim typesplit() As String = .Items(i).SubItems(2).Text.Split("|")
                            If typesplit(1) = "deletefile" Then
                                Try
                                    ' With "deletefile", the file at the row's Tag is removed from
                                    ' disk. A failed delete is ignored, and the entry is still
                                    ' emptied below.
                                    My.Computer.FileSystem.DeleteFile(.Items(i).Tag.ToString)
                                Catch ex As Exception
                                End Try
                            End If
                            If typesplit(0) <> "" Then
                                ' The entry is emptied, not removed, so that the indices held by
                                ' later rows and lists of the same save stay right; ExportAll
                                ' removes the emptied entries.
                                ES_Multimedia(typesplit(0)) = Nothing
                            End If

                        End If

                    End If

                Next


            End If
        End With
    End Sub

    Sub ListsActions_AddPicture(ByVal thelist As ListView, ByVal thecountry As String, ByVal theyear As String, Optional ByVal filenamestring As String = "")
        If thecountry = "" Or theyear = "" Then
            ' The message texts go through GetTranslationTranslatedTextFromID, so without a loaded
            ' translation the box shows the bracketed ID instead.
            MsgBox(GetTranslationTranslatedTextFromID("@@fillcountryandyear"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Exit Sub
        End If
        ' Mode 0 is the setup both picture actions use; the music actions use 1. The country and
        ' then the year are passed through the dialog's list box.
        Edit_Multimedia.ModeActionInitialize(0)
        Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(thecountry)
        Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(theyear)
        Edit_Multimedia.MultimediaEdit_FilenameText.Text = filenamestring
        Edit_Multimedia.MultimediaEdit_FilenameText.Focus()
        If Edit_Multimedia.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' An empty datastring after OK leaves the list unchanged.
            If Transfer_Multimedia(0) <> "" Then
                With thelist
                    .Items.Add(GetShownFilenameOfMultimedia(Transfer_Multimedia(0)))
                    .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(1))
                    ' The empty third column marks the row as new, so the next
                    ' PutMultimediaIntoDatabase appends it rather than updating an entry.
                    .Items(.Items.Count - 1).SubItems.Add("")
                    ' Tag keeps the link form of the dialog's datastring, and the save reads the
                    ' link from here, not from the shown text.
                    .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(Transfer_Multimedia(0), 0)

                End With
            End If
        End If


    End Sub

    Sub ListsActions_EditPicture(ByVal thelist As ListView, ByVal thecountry As String, ByVal theyear As String)
        If thecountry = "" Or theyear = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@fillcountryandyear"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Exit Sub
        End If
        ' Only the first selected row is edited.
        If thelist.SelectedItems.Count > 0 Then

            Edit_Multimedia.ModeActionInitialize(0)
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(thecountry)
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(theyear)
            Edit_Multimedia.MultimediaEdit_FilenameText.Text = thelist.SelectedItems(0).Tag
            Edit_Multimedia.MultimediaEdit_DescriptionComboBox.Text = thelist.SelectedItems(0).SubItems(1).Text
            ' The row's state text goes to the dialog as its ID, and the column itself is left
            ' unchanged, so the save still updates the same entry.
            Edit_Multimedia.MultimediaEdit_IDTextBox.Text = thelist.SelectedItems(0).SubItems(2).Text
            If Edit_Multimedia.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Transfer_Multimedia(0) <> "" Then
                    With thelist
                        .SelectedItems(0).Text = GetShownFilenameOfMultimedia(Transfer_Multimedia(0))
                        .SelectedItems(0).SubItems(1).Text = Transfer_Multimedia(1)
                        .SelectedItems(0).Tag = ConvertMultimediaDatastringToURL(Transfer_Multimedia(0), 0)

                    End With
                End If
            End If


        End If
    End Sub

    Sub ListsActions_DeletePicture(ByVal thelist As ListView)
        With thelist
            If .SelectedItems.Count > 0 Then
                ' Rows already marked contain "|" and are skipped, so a mark is never appended
                ' twice.
                If .SelectedItems(0).SubItems(2).Text.Contains("|") = False Then
                    ' The question about removing the file from disk is asked only when the row's
                    ' link resolves to an existing local file.
                    If My.Computer.FileSystem.FileExists(ConvertMultimediaDatastringToURL(.SelectedItems(0).Tag, 0)) = True Then
                        Select Case MsgBox(GetTranslationTranslatedTextFromID("@@deletefileaswell"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, GetTranslationTranslatedTextFromID("@@confirmation"))
                            Case MsgBoxResult.Yes
                                .SelectedItems(0).SubItems(2).Text &= "|deletefile"
                            Case Else
                                .SelectedItems(0).SubItems(2).Text &= "|delete"
                        End Select
                    Else
                        .SelectedItems(0).SubItems(2).Text &= "|delete"

                    End If
                    ' The row stays in the list, struck through, until the next save acts on the
                    ' mark; ES_Multimedia does not change yet.
                    .SelectedItems(0).Font = New Font(.Font, .Font.Style Or FontStyle.Strikeout)
                End If
            End If
        End With
    End Sub

    Sub ListsActions_AddMusic(ByVal thelist As ListView, ByVal thecountry As String, ByVal theyear As String, Optional ByVal filenamestring As String = "")
        If thecountry = "" Or theyear = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@fillcountryandyear"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Exit Sub
        End If
        ' This is the same flow as the picture add, with mode 1 and conversion kind 1 for the Tag.
        Edit_Multimedia.ModeActionInitialize(1)
        Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(thecountry)
        Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(theyear)
        Edit_Multimedia.MultimediaEdit_FilenameText.Text = filenamestring
        Edit_Multimedia.MultimediaEdit_FilenameText.Focus()
        If Edit_Multimedia.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Transfer_Multimedia(0) <> "" Then
                With thelist
                    .Items.Add(GetShownFilenameOfMultimedia(Transfer_Multimedia(0)))
                    .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(1))
                    .Items(.Items.Count - 1).SubItems.Add("")
                    .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(Transfer_Multimedia(0), 1)

                End With
            End If
        End If


    End Sub

    Sub ListsActions_EditMusic(ByVal thelist As ListView, ByVal thecountry As String, ByVal theyear As String)
        If thecountry = "" Or theyear = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@fillcountryandyear"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Exit Sub
        End If
        If thelist.SelectedItems.Count > 0 Then

            ' This is the same flow as ListsActions_EditPicture, with mode 1 and conversion kind
            ' 1.
            Edit_Multimedia.ModeActionInitialize(1)
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(thecountry)
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(theyear)
            Edit_Multimedia.MultimediaEdit_FilenameText.Text = thelist.SelectedItems(0).Tag
            Edit_Multimedia.MultimediaEdit_DescriptionComboBox.Text = thelist.SelectedItems(0).SubItems(1).Text
            Edit_Multimedia.MultimediaEdit_IDTextBox.Text = thelist.SelectedItems(0).SubItems(2).Text
            If Edit_Multimedia.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Transfer_Multimedia(0) <> "" Then
                    With thelist
                        .SelectedItems(0).Text = GetShownFilenameOfMultimedia(Transfer_Multimedia(0))
                        .SelectedItems(0).SubItems(1).Text = Transfer_Multimedia(1)
                        .SelectedItems(0).Tag = ConvertMultimediaDatastringToURL(Transfer_Multimedia(0), 1)

                    End With
                End If
            End If


        End If

    End Sub
End Module
