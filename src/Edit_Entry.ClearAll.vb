' Resets the entry editor form to a blank new-entry state. On load, it applies translated captions
' through LanguageFill and opens the first tab. ClearAll separately empties the text fields, lists
' and counters, refills the country list, sizes list columns in proportion to each list's width
' and rebuilds the rating stars. Column sizes are taken from each list's current width, so calling
' ClearAll before or after layout gives different widths.
Partial Public Class Edit_Entry
    Inherits System.Windows.Forms.Form

    Private Sub Edit_Entry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LanguageFill()
        EntryEdit_TabControl.SelectedIndex = 0
    End Sub

    Public Sub ClearAll()
        ' The caption comes from the translation table, so the title follows the current language
        ' rather than a fixed string.
        Me.Text = ES5.GetTranslationTranslatedTextFromID("@@newentry")
        EntryEdit_IDText.Text = ""
        EntryEdit_YearTextBox.Text = ""
        ' The country combo box is refilled through ES5 instead of having its selection reset
        ' here.
        ES5.FillCountriesInCombobox(EntryEdit_CountriesComboBox)
        EntryEdit_SongTitleTextBox.Text = ""
        EntryEdit_ArtistsListView.Items.Clear()
        EntryEdit_ComposersListView.Items.Clear()
        EntryEdit_LyricistsListView.Items.Clear()
        EntryEdit_SemifinalCheckBox.Checked = False
        ' The panel is disabled together with unchecking the box, so the semifinal inputs cannot
        ' be edited while no semifinal is set.
        EntryEdit_Semifinal_Panel.Enabled = False
        EntryEdit_Semifinal_NumberComboBox.SelectedIndex = -1
        ' The running order starts at 1, while position and points start at 0.
        EntryEdit_Semifinal_OrderNumeric.Value = 1
        EntryEdit_Semifinal_PositionNumericUpDown.Value = 0
        EntryEdit_Semifinal_PointsNumericUpDown.Value = 0
        EntryEdit_FinalCheckBox.Checked = False
        EntryEdit_Final_Panel.Enabled = False
        EntryEdit_Final_OrderNumericUpDown.Value = 1
        EntryEdit_Final_PositionNumericUpDown.Value = 0
        EntryEdit_Final_PointsNumericUpDown.Value = 0
        EntryEdit_LyricsText.Text = ""
        EntryEdit_PicturesListview.Items.Clear()
        EntryEdit_MusicListview.Items.Clear()
        EntryEdit_VideosListview.Items.Clear()
        EntryEdit_LinksListview.Items.Clear()
        EntryEdit_NoRateCheckBox.Checked = True
        With EntryEdit_ArtistsListView
            ' The first two columns take 45% each and the third is hidden at width 0; a 400-pixel
            ' list gives 180, 180 and 0.
            .Columns(0).Width = CInt(.Width * 0.45)
            .Columns(1).Width = CInt(.Width * 0.45)
            .Columns(2).Width = 0
        End With
        With EntryEdit_ComposersListView
            .Columns(0).Width = CInt(.Width * 0.45)
            .Columns(1).Width = CInt(.Width * 0.45)
            .Columns(2).Width = 0
        End With
        With EntryEdit_LyricistsListView
            .Columns(0).Width = CInt(.Width * 0.45)
            .Columns(1).Width = CInt(.Width * 0.45)
            .Columns(2).Width = 0
        End With
        With EntryEdit_LinksListview
            .Columns(0).Width = CInt(.Width * 0.35)
            .Columns(1).Width = CInt(.Width * 0.6)
            .Columns(2).Width = 0
        End With
        With EntryEdit_PicturesListview
            .Columns(0).Width = CInt(.Width * 0.35)
            .Columns(1).Width = CInt(.Width * 0.6)
            .Columns(2).Width = 0
        End With
        With EntryEdit_MusicListview
            .Columns(0).Width = CInt(.Width * 0.35)
            .Columns(1).Width = CInt(.Width * 0.6)
            .Columns(2).Width = 0
        End With
        With EntryEdit_VideosListview
            .Columns(0).Width = CInt(.Width * 0.3)
            .Columns(1).Width = CInt(.Width * 0.5)
            .Columns(2).Width = 0
            ' The videos list keeps a fourth visible column: at 400 pixels the widths are 120,
            ' 200, 0 and 60.
            .Columns(3).Width = CInt(.Width * 0.15)
        End With
        ' Builds five star images above the rating track bar. Each call disposes the five
        ' PictureBoxes of the previous call, which takes them out of the group box.
        For i As Byte = 0 To 4 Step 1
            If StarPics(i) IsNot Nothing Then StarPics(i).Dispose()
            StarPics(i) = New PictureBox
            StarPics(i).Image = StarPicture.Image
            StarPics(i).SizeMode = PictureBoxSizeMode.AutoSize
            StarPics(i).Top = EntryEdit_RateTrackBar.Top - 20
            ' Stars are spaced 28.5 pixels apart, starting 5 pixels past the track bar's left
            ' edge; with Left at 10, star 2 lands at 10 + 5 + 57 = 72.
            StarPics(i).Left = CInt(EntryEdit_RateTrackBar.Left + 5 + i * 28.5)
            EntryEdit_RateGroupBox.Controls.Add(StarPics(i))
            ' Stars are added hidden, so a cleared form shows no rating.
            StarPics(i).Visible = False
        Next
    End Sub
End Class
