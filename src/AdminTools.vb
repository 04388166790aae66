''' <summary>
''' Admin form that loads admin settings and pending update commands through ES5 and shows them in
''' two list views. It lets the admin queue "add" and "delete" commands for multimedia and links,
''' and saves settings and updates back through ES5. The update lists live in ES5 and are shared
''' with the rest of the program. Each display method adds rows in list order, so a row's index
''' equals its list index. The delete handlers rely on that match.
''' </summary>
Public Class AdminTools
    Private Sub Tools_CreateSettingsINIToolStripButton_Click(sender As Object, e As EventArgs) Handles Tools_CreateSettingsINIToolStripButton.Click
        ExportSettings()
    End Sub

    Private Sub AdminTools_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ImportSettings()
        ' Update entries must be imported before the display calls at the end of Load, because
        ' those calls read ES5's update lists.
        ES5.ImportUpdateEntries()

        With MultimediaUpdateListView
            ' Widths are fractions of the control's width and add up to 0.9, so an 800-pixel view
            ' gets 80, 80, 80, 120, 160 and 200.
            .Columns(0).Width = .Width * 0.1
            .Columns(1).Width = .Width * 0.1
            .Columns(2).Width = .Width * 0.1
            .Columns(3).Width = .Width * 0.15
            .Columns(4).Width = .Width * 0.2
            .Columns(5).Width = .Width * 0.25
        End With

        With LinksUpdateListView
            ' These fractions add up to 0.95; an 800-pixel view gets 80, 80, 80, 240 and 280.
            .Columns(0).Width = .Width * 0.1
            .Columns(1).Width = .Width * 0.1
            .Columns(2).Width = .Width * 0.1
            .Columns(3).Width = .Width * 0.3
            .Columns(4).Width = .Width * 0.35
        End With

        DisplayMultimediaUpdateList()
        DisplayLinksUpdateList()
    End Sub

    Private Sub ImportSettings()
        ES5.ReadAdminSettings()

        Versions_ApplicationTextBox.Text = ES5.VersionCheck(0)
        ' Expects text with at least one dot and an integer after it, the form ExportSettings
        ' writes, e.g. "3.07" gives "3" and 7. A value outside the up-down's range (minimum 1)
        ' throws.
        Dim versionparts() As String = ES5.VersionCheck(1).Split("."c)
        Versions_BasicTextBox.Text = versionparts(0)
        Versions_BasicNumericUpDown.Value = CInt(versionparts(1))
        ' CInt throws on text that is not a number.
        Versions_UserNumericUpDown.Value = CInt(ES5.VersionCheck(2))

        NextContestDateTimePicker.Value = ES5.NextContestDate
    End Sub

    Private Sub ExportSettings()
        ' The stored text is built from the assembly version, not from the text box, so a version
        ' of 1.2.3 gives "1 2 3".
        ES5.VersionCheck(0) = My.Application.Info.Version.Major & " " & My.Application.Info.Version.Minor & " " & My.Application.Info.Version.Build
        ' The minor part is padded to two digits, so "3" and 7 give "3.07", which ImportSettings
        ' splits back on the dot.
        ES5.VersionCheck(1) = Versions_BasicTextBox.Text + "." + Convert.ToInt32(Versions_BasicNumericUpDown.Value).ToString("D2")
        ES5.VersionCheck(2) = Convert.ToInt32(Versions_UserNumericUpDown.Value).ToString("D2")

        ' Values are copied into ES5 first because WriteAdminSettings persists ES5's fields, not
        ' the controls.
        ES5.NextContestDate = NextContestDateTimePicker.Value

        ES5.WriteAdminSettings()
    End Sub

    Private Sub DisplayMultimediaUpdateList()
        ' With an empty list the view is only cleared.
        If ES5.ES_MultimediaUpdate.Count > 0 Then
            With MultimediaUpdateListView
                .BeginUpdate()
                .Items.Clear()

                ' The subitems are added in the same order as the columns sized in Load: action,
                ' type, year, country, link, description.
                For n = 0 To ES5.ES_MultimediaUpdate.Count - 1
                    .Items.Add(ES5.ES_MultimediaUpdate(n).Action)
                    .Items(.Items.Count - 1).SubItems.Add(ES5.ES_MultimediaUpdate(n).Type)
                    .Items(.Items.Count - 1).SubItems.Add(ES5.ES_MultimediaUpdate(n).Year)
                    .Items(.Items.Count - 1).SubItems.Add(ES5.ES_MultimediaUpdate(n).Country)
                    .Items(.Items.Count - 1).SubItems.Add(ES5.ES_MultimediaUpdate(n).Link)
                    .Items(.Items.Count - 1).SubItems.Add(ES5.ES_MultimediaUpdate(n).Description)
                Next

                .EndUpdate()
            End With
        Else
            MultimediaUpdateListView.Items.Clear()
        End If
        ' The count comes from the view's rows, which match the list after a refresh.
        TotalMultimediaToolStripStatusLabel.Text = MultimediaUpdateListView.Items.Count.ToString & " multimedia entries"
    End Sub

    Private Sub DisplayLinksUpdateList()
        If ES5.ES_LinksUpdate.Count > 0 Then
            With LinksUpdateListView
                .BeginUpdate()
                ' Sorting is turned off so that rows stay in insertion order and keep matching
                ' list indexes.
                .Sorting = SortOrder.None
                .Items.Clear()

                For n = 0 To ES5.ES_LinksUpdate.Count - 1
                    .Items.Add(ES5.ES_LinksUpdate(n).Action)
                    .Items(.Items.Count - 1).SubItems.Add(ES5.ES_LinksUpdate(n).Year)
                    .Items(.Items.Count - 1).SubItems.Add(ES5.ES_LinksUpdate(n).Country)
                    .Items(.Items.Count - 1).SubItems.Add(ES5.ES_LinksUpdate(n).URL)
                    .Items(.Items.Count - 1).SubItems.Add(ES5.ES_LinksUpdate(n).Description)
                Next

                .EndUpdate()
            End With
        End If
        TotalLinksToolStripStatusLabel.Text = LinksUpdateListView.Items.Count.ToString & " links"
    End Sub

    Private Sub UserMenu_ScanAndAddMultimediaToolStripButton_Click(sender As Object, e As EventArgs) Handles UserMenu_ScanAndAddToolStripButton.Click
        Cursor = Cursors.WaitCursor

        ' Each existing multimedia item and each link is passed to ES5 with the action "add". Each
        ' view is refreshed only when its source list had items.
        If ES5.ES_Multimedia.Count > 0 Then
            For n = 0 To ES5.ES_Multimedia.Count - 1
                ES5.AdminActions_AddMultimediaUpdateEntry(ES5.ES_Multimedia(n), "add")
            Next
            DisplayMultimediaUpdateList()
        End If

        If ES5.ES_Links.Count > 0 Then
            For n = 0 To ES5.ES_Links.Count - 1
                ES5.AdminActions_AddLinksUpdateEntry(ES5.ES_Links(n), "add")
            Next
            DisplayLinksUpdateList()
        End If

        Cursor = Cursors.Default
    End Sub

    Private Sub UserMenu_SaveUpdateFileToolStripButton_Click(sender As Object, e As EventArgs) Handles UserMenu_SaveUpdateFileToolStripButton.Click
        ES5.ExportUpdateEntries()
    End Sub

    Private Sub UserMenu_DeleteCommandMultimediaToolStripButton_Click(sender As Object, e As EventArgs) Handles UserMenu_DeleteCommandMultimediaToolStripButton.Click
        ' Only the first selected row is used.
        If MultimediaUpdateListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim pos As Integer = MultimediaUpdateListView.SelectedItems(0).Index

        With ES5.ES_MultimediaUpdate
            ' A new "delete" command is built from the selected entry's fields and appended to the
            ' list. The selected entry stays in place.
            Dim t As New ES5.MultimediaUpdateStructure

            t.Action = "delete"
            t.Country = .Item(pos).Country
            t.Description = .Item(pos).Description
            t.Image = .Item(pos).Image
            t.Link = .Item(pos).Link
            t.StartFrom = .Item(pos).StartFrom
            t.Type = .Item(pos).Type
            t.Year = .Item(pos).Year

            .Add(t)
        End With

        DisplayMultimediaUpdateList()
        ' The new command is the last list item, so after the refresh it is also the last row.
        MultimediaUpdateListView.Items(MultimediaUpdateListView.Items.Count - 1).EnsureVisible()
    End Sub

    Private Sub UserMenu_DeleteMultimediaToolStripButton_Click(sender As Object, e As EventArgs) Handles UserMenu_DeleteMultimediaToolStripButton.Click
        If MultimediaUpdateListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim pos As Integer = MultimediaUpdateListView.SelectedItems(0).Index

        With ES5.ES_MultimediaUpdate
            ' The command is removed only on Yes. The list is redisplayed either way.
            If MsgBox("Do you want to delete this update command?", vbQuestion + vbYesNo, "Confirmation") = vbYes Then
                .RemoveAt(pos)
            End If
        End With

        DisplayMultimediaUpdateList()
    End Sub
End Class
