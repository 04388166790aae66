' Connects the entry editor's list views, toolbar buttons and song title box to shared list
' helpers and to the info file deletion. The video toolbar buttons and the music up and down
' buttons call ListsActions_ routines with the list view. When adding or editing a video they also
' pass the selected country text and the year box text. Double-click and the Insert and Delete
' keys on each list view call PerformClick on the matching Edit, Add or Delete button, so the
' button handlers stay the one place where those actions run. Dropping onto the videos and music
' lists passes the dropped text or the first dropped file path to the add routine as its last
' argument.
Partial Public Class Edit_Entry
    Inherits System.Windows.Forms.Form

#Region "Music tab"

    Private Sub EntryEdit_MusicUpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_MusicUpToolStripButton.Click
        ' The whole list view goes to the shared helper rather than an index, and the music and
        ' video up and down buttons all share these two helpers.
        ListsActions_MoveUp(EntryEdit_MusicListview)
    End Sub

    Private Sub EntryEdit_MusicDownToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_MusicDownToolStripButton.Click
        ListsActions_MoveDown(EntryEdit_MusicListview)
    End Sub

#End Region

#Region "Videos tab"

    Private Sub EntryEdit_VideosAddToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_VideosAddToolStripButton.Click
        ' The empty last argument is what separates a button add from a drop add, which puts the
        ' dropped text or file path in that slot. No check here ensures that the country or year
        ' is filled.
        ListsActions_AddVideo(EntryEdit_VideosListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text, "")
    End Sub

    Private Sub EntryEdit_VideosEditToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_VideosEditToolStripButton.Click
        ' Gets the same country and year values as the add button, but takes no fourth argument.
        ListsActions_EditVideo(EntryEdit_VideosListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text)
    End Sub

    Private Sub EntryEdit_VideosDeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_VideosDeleteToolStripButton.Click
        ListsActions_DeleteVideo(EntryEdit_VideosListview)
    End Sub

    Private Sub EntryEdit_VideosUpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_VideosUpToolStripButton.Click
        ListsActions_MoveUp(EntryEdit_VideosListview)
    End Sub

    Private Sub EntryEdit_VideosDownToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_VideosDownToolStripButton.Click
        ListsActions_MoveDown(EntryEdit_VideosListview)
    End Sub

#End Region

#Region "Info tab"

    Private Sub EntryEdit_MenuDeleteInfoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_MenuDeleteInfoToolStripButton.Click
        ' Unlike the video handlers, this reads the combo box's Text property rather than the
        ' display text of its selected item, and passes True straight through to
        ' GetEntryNotesFilename.
        DeleteInfoFile(GetEntryNotesFilename(EntryEdit_YearTextBox.Text, EntryEdit_CountriesComboBox.Text, True))
    End Sub

#End Region

#Region "Styles tab"

#Region "Styles tab - Artists"
    Private Sub EntryEdit_ArtistsListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntryEdit_ArtistsListView.DoubleClick
        ' Unlike the videos, music and links lists, no selection count is checked here before the
        ' Edit button's handler is reached.
        EntryEdit_ArtistsEditToolStripButton.PerformClick()
    End Sub

    Private Sub EntryEdit_ArtistsListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EntryEdit_ArtistsListView.KeyUp
        ' Sending keys through PerformClick keeps the keyboard and the toolbar on one code path,
        ' so changing a button handler changes the key behaviour too.
        Select Case e.KeyCode
            Case Keys.Insert
                EntryEdit_ArtistsAddToolStripButton.PerformClick()
            Case Keys.Delete
                EntryEdit_ArtistsDeleteToolStripButton.PerformClick()
        End Select
    End Sub

    Private Sub EntryEdit_ArtistsListView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_ArtistsListView.SelectedIndexChanged
    End Sub

#End Region

#Region "Styles tab - Composers"
    Private Sub EntryEdit_ComposersListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntryEdit_ComposersListView.DoubleClick
        EntryEdit_ComposersEditToolStripButton.PerformClick()
    End Sub

    Private Sub EntryEdit_ComposersListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EntryEdit_ComposersListView.KeyUp
        ' Same Insert and Delete mapping as the artists list, aimed at the composers buttons.
        Select Case e.KeyCode
            Case Keys.Insert
                EntryEdit_ComposersAddToolStripButton.PerformClick()
            Case Keys.Delete
                EntryEdit_ComposersDeleteToolStripButton.PerformClick()
        End Select
    End Sub

    Private Sub EntryEdit_ComposersListView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_ComposersListView.SelectedIndexChanged
    End Sub


#End Region

#Region "Styles tab - Lyricists"
    Private Sub EntryEdit_LyricistsListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntryEdit_LyricistsListView.DoubleClick
        EntryEdit_LyricistsEditToolStripButton.PerformClick()
    End Sub

    Private Sub EntryEdit_LyricistsListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EntryEdit_LyricistsListView.KeyUp
        Select Case e.KeyCode
            Case Keys.Insert
                EntryEdit_LyricistsAddToolStripButton.PerformClick()
            Case Keys.Delete
                EntryEdit_LyricistsDeleteToolStripButton.PerformClick()
        End Select
    End Sub

    Private Sub EntryEdit_LyricistsListView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_LyricistsListView.SelectedIndexChanged
    End Sub

#End Region

#End Region

#Region "Data tab"
    Private Sub EntryEdit_SongTitleTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_SongTitleTextBox.LostFocus
        ' Trimming when focus leaves rather than on each keystroke lets spaces be typed between
        ' words, so "  Blue Song " becomes "Blue Song". Assigning Text raises TextChanged, whose
        ' handler below has no body.
        EntryEdit_SongTitleTextBox.Text = Trim(EntryEdit_SongTitleTextBox.Text)
    End Sub

    Private Sub EntryEdit_SongTitleTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_SongTitleTextBox.TextChanged
    End Sub

    Private Sub EntryEdit_PicturesListview_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EntryEdit_PicturesListview.SelectedIndexChanged

    End Sub


#Region "Data tab - Videos listview"
    Private Sub EntryEdit_VideosListview_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntryEdit_VideosListview.DoubleClick
        ' This count guard means a double-click with nothing selected never reaches the Edit
        ' handler.
        If EntryEdit_VideosListview.SelectedItems.Count > 0 Then
            EntryEdit_VideosEditToolStripButton.PerformClick()
        End If
    End Sub

    Private Sub EntryEdit_VideosListview_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EntryEdit_VideosListview.DragDrop
        Dim myArrayFiles() As String

        ' The Text and FileDrop checks are separate Ifs rather than ElseIf, so data offering both
        ' formats calls ListsActions_AddVideo once for each, with Text first. HTML passes
        ' DragEnter but only gets here if it also carries Text.
        If e.Data.GetDataPresent(DataFormats.Text) Then
            ' No Try/Finally surrounds the call, so the default cursor comes back only if
            ' ListsActions_AddVideo returns normally.
            Me.Cursor = Cursors.WaitCursor
            ListsActions_AddVideo(EntryEdit_VideosListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text, e.Data.GetData("Text").ToString)
            Me.Cursor = Cursors.Default
        End If

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Me.Cursor = Cursors.WaitCursor
            ' FileDrop data is a String array of paths. Assigning it from the Object that GetData
            ' returns relies on implicit narrowing, which compiles only with Option Strict off.
            myArrayFiles = e.Data.GetData(DataFormats.FileDrop)
            ' Only the first path is used, so dropping three files adds just the first one and
            ' ignores the other two.
            ListsActions_AddVideo(EntryEdit_VideosListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text, myArrayFiles(0))
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Only file drops, HTML and text get the copy effect. Any other data gets None, and WinForms then
    ''' refuses the drop, so DragDrop never runs for it.
    ''' </summary>
    Private Sub EntryEdit_VideosListview_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EntryEdit_VideosListview.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Html) Or e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub EntryEdit_VideosListview_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EntryEdit_VideosListview.KeyUp
        Select Case e.KeyCode
            Case Keys.Insert
                ' Insert and Delete reach the same button handlers as the toolbar, so a key press
                ' gets whatever selection checks or prompts those handlers have.
                EntryEdit_VideosAddToolStripButton.PerformClick()
            Case Keys.Delete
                EntryEdit_VideosDeleteToolStripButton.PerformClick()
        End Select
    End Sub

    Private Sub EntryEdit_VideosListview_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_VideosListview.SelectedIndexChanged
    End Sub

#End Region

#Region "Data tab - Music listview"
    Private Sub EntryEdit_MusicListview_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntryEdit_MusicListview.DoubleClick
        If EntryEdit_MusicListview.SelectedItems.Count > 0 Then
            EntryEdit_MusicEditToolStripButton.PerformClick()
        End If
    End Sub

    Private Sub EntryEdit_MusicListview_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EntryEdit_MusicListview.DragDrop
        Dim myArrayFiles() As String

        ' Mirrors the videos drop handler but feeds ListsActions_AddMusic. As there, both format
        ' checks can fire for one drop.
        If e.Data.GetDataPresent(DataFormats.Text) Then
            Me.Cursor = Cursors.WaitCursor
            ListsActions_AddMusic(EntryEdit_MusicListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text, e.Data.GetData("Text").ToString)
            Me.Cursor = Cursors.Default
        End If

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Me.Cursor = Cursors.WaitCursor
            myArrayFiles = e.Data.GetData(DataFormats.FileDrop)
            ' As with videos, only myArrayFiles(0) is passed, so a multi-file drop adds one item.
            ListsActions_AddMusic(EntryEdit_MusicListview, EntryEdit_CountriesComboBox.GetItemText(EntryEdit_CountriesComboBox.SelectedItem), EntryEdit_YearTextBox.Text, myArrayFiles(0))
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Only file drops, HTML and text get the copy effect. Any other data gets None, and WinForms then
    ''' refuses the drop, so DragDrop never runs for it.
    ''' </summary>
    Private Sub EntryEdit_MusicListview_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EntryEdit_MusicListview.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Html) Or e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub EntryEdit_MusicListview_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EntryEdit_MusicListview.KeyUp
        Select Case e.KeyCode
            Case Keys.Insert
                EntryEdit_MusicAddToolStripButton.PerformClick()
            Case Keys.Delete
                EntryEdit_MusicDeleteToolStripButton.PerformClick()
        End Select
    End Sub

    Private Sub EntryEdit_MusicListview_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_MusicListview.SelectedIndexChanged
    End Sub

#End Region

#Region "Data tab - Links listview"
    Private Sub EntryEdit_LinksListview_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntryEdit_LinksListview.DoubleClick
        ' Same selection guard as the videos and music lists, so an empty selection never opens
        ' the links Edit handler.
        If EntryEdit_LinksListview.SelectedItems.Count > 0 Then
            EntryEdit_LinksEditToolStripButton.PerformClick()
        End If
    End Sub

    Private Sub EntryEdit_LinksListview_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EntryEdit_LinksListview.KeyUp
        Select Case e.KeyCode
            Case Keys.Insert
                EntryEdit_LinksAddToolStripButton.PerformClick()
            Case Keys.Delete
                EntryEdit_LinksDeleteToolStripButton.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Wired through Handles but empty, so a selection change in the links list runs no code here.
    ''' </summary>
    Private Sub EntryEdit_LinksListview_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryEdit_LinksListview.SelectedIndexChanged
    End Sub
#End Region

#End Region

End Class
