''' <summary>
''' Edits a single contest: its logo, basic facts, semifinal and final dates, and four lists of
''' links, pictures, music and videos. A caller prepares it with ModeActionInitialize, which empties
''' the form through ClearAll. For an existing contest, ImportContestData then fills it from
''' ES_Contests and, through Main's shared temporary filter list, from the link and multimedia rows
''' for that year. The list buttons, keys, double-clicks and drag-and-drop handlers pass each list
''' view to the ListsActions helpers or to the Edit_Multimedia dialog. Save runs ExportContestData,
''' which writes the logo file, the contest record and the four lists, and then sets DialogResult to
''' OK for the caller.
''' </summary>
Public Class Edit_Contest

    ''' <summary>
    ''' Lets the user pick an image file for the logo and shows it in the picture box. Nothing is
    ''' written to disk here: the picked path goes into the picture box Tag, and ExportContestData
    ''' later treats any Tag other than "0" as the sign that a new logo must be saved.
    ''' </summary>
    Private Sub ContestEdit_LogoPictureBox_Click(sender As Object, e As EventArgs) Handles ContestEdit_LogoPictureBox.Click
        Dim NewOpenPictureDialog As New OpenFileDialog
        Dim NewFileStream As System.IO.FileStream
        Dim NewGraphicImage As System.Drawing.Image


        NewOpenPictureDialog.CheckFileExists = True
        NewOpenPictureDialog.Filter = FilesSupportedPic

        ' Cancelling the dialog leaves the current logo and its Tag as they were.
        If NewOpenPictureDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            Try
                NewFileStream = New IO.FileStream(NewOpenPictureDialog.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                ' Image.FromStream needs its stream open for as long as the image lives, so the
                ' loaded image is copied into a new Bitmap. The copy owns its pixels, which lets
                ' the stream be closed straight away, so the picked file is not held open while
                ' the form shows it.
                Using LoadedImage As System.Drawing.Image = System.Drawing.Image.FromStream(NewFileStream)
                    NewGraphicImage = New System.Drawing.Bitmap(LoadedImage)
                End Using
                NewFileStream.Dispose()

                ContestEdit_LogoPictureBox.Image = NewGraphicImage
                ' ExportContestData saves the image shown in the box, not this path, so the path
                ' matters only as a value other than "0".
                ContestEdit_LogoPictureBox.Tag = NewOpenPictureDialog.FileName

            Catch eee As Exception
                ' Assignments to the picture box come after the load, so a failure here leaves the
                ' previous image and Tag in place. The file is released all the same.
                If NewFileStream IsNot Nothing Then NewFileStream.Dispose()
                MsgBox(GetTranslationTranslatedTextFromID("@@operationfailed") & vbNewLine & eee.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            End Try
        End If
    End Sub

    Private Sub Edit_Contest_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing from the title bar or with Alt+F4 reports Cancel, so the caller does not treat
        ' the dialog as saved. Mono also says UserClosing when Save sets OK, which stays OK.
        If e.CloseReason = Windows.Forms.CloseReason.UserClosing And Me.DialogResult <> Windows.Forms.DialogResult.OK Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Edit_Contest_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Resets the form to an empty contest: it refreshes the captions, clears the text boxes and
    ''' lists, sets the pickers and sizes the list columns. ImportContestData only appends to the
    ''' lists, so this has to run before it; ModeActionInitialize makes that call.
    ''' </summary>
    Private Sub ClearAll()
        LanguageFill()
        ContestEdit_LogoPictureBox.Image = Nothing
        ContestEdit_YearText.Text = ""
        ContestEdit_CityText.Text = ""
        ' For a new contest the final picker keeps today's date unless the user changes it.
        ' ExportContestData saves its Value without testing Checked, unlike the two semifinal
        ' pickers.
        ContestEdit_SemiFinal1DatePicker.Value = Date.Now
        ContestEdit_SemiFinal2DatePicker.Value = Date.Now
        ContestEdit_FinalDatePicker.Value = Date.Now
        ' Checked is what ExportContestData tests to choose between the picker's date and 1
        ' January 1900, so both semifinals start out as having no date.
        ContestEdit_SemiFinal1DatePicker.Checked = False
        ContestEdit_SemiFinal2DatePicker.Checked = False
        ContestEdit_VenueText.Text = ""
        ContestEdit_PresentersText.Text = ""
        ContestEdit_FinalActText.Text = ""

        ContestEdit_LinksListview.Items.Clear()
        ContestEdit_PicturesListview.Items.Clear()
        ContestEdit_MusicListview.Items.Clear()
        ContestEdit_VideosListview.Items.Clear()

        ContestEdit_MenuSaveToolStripButton.Tag = ""
        ' "0" means no new logo was picked, so a save leaves the logo file alone.
        ContestEdit_LogoPictureBox.Tag = "0"

        ' Columns 0 and 1 take 35% and 60% of the list width, leaving 5% unused; for a list 400
        ' pixels wide that is 140 and 240. Column 2 has width 0, so it is hidden; it carries the
        ' ES_Links or ES_Multimedia index that ImportContestData stores there.
        With ContestEdit_LinksListview
            .Columns.Item(0).Width = .Width * 0.35
            .Columns.Item(1).Width = .Width * 0.6
            .Columns.Item(2).Width = 0
        End With
        With ContestEdit_PicturesListview
            .Columns.Item(0).Width = .Width * 0.35
            .Columns.Item(1).Width = .Width * 0.6
            .Columns.Item(2).Width = 0
        End With
        With ContestEdit_MusicListview
            .Columns.Item(0).Width = .Width * 0.35
            .Columns.Item(1).Width = .Width * 0.6
            .Columns.Item(2).Width = 0
        End With
        ' The videos list has a fourth column for the start-from value, so its shares are 30%, 50%
        ' and 15%. On a 400-pixel list that gives 120, 200 and 60 pixels, again leaving 5% over.
        With ContestEdit_VideosListview
            .Columns.Item(0).Width = .Width * 0.3
            .Columns.Item(1).Width = .Width * 0.5
            .Columns.Item(2).Width = 0
            .Columns.Item(3).Width = .Width * 0.15
        End With
    End Sub

    ''' <summary>
    ''' Fills captions, tool tips and column headers from the translation table by ID. It runs from
    ''' ClearAll, so the form shows the current language each time it is prepared. The hidden column
    ''' 2 of each list gets no header, while the videos list also names column 3.
    ''' </summary>
    Private Sub LanguageFill()
        ContestEdit_MenuOpenInfoToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@editinformationfile")
        ContestEdit_MenuDeleteInfoToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@deleteinfo")

        EditContest_LogoGroupBox.Text = GetTranslationTranslatedTextFromID("@@logo")

        EditContest_BasicInfoGroupBox.Text = GetTranslationTranslatedTextFromID("@@basicinfo")
        ContestEdit_YearLabel.Text = GetTranslationTranslatedTextFromID("@@year")
        ContestEdit_CityLabel.Text = GetTranslationTranslatedTextFromID("@@city")
        ContestEdit_Semifinal1Label.Text = GetTranslationTranslatedTextFromID("@@semifinal") & " #1"
        ContestEdit_Semifinal2Label.Text = GetTranslationTranslatedTextFromID("@@semifinal") & " #2"
        ContestEdit_FinalLabel.Text = GetTranslationTranslatedTextFromID("@@final")
        ContestEdit_VenueLabel.Text = GetTranslationTranslatedTextFromID("@@venue")
        ContestEdit_PresentersLabel.Text = GetTranslationTranslatedTextFromID("@@presenters")
        ContestEdit_FinalActLabel.Text = GetTranslationTranslatedTextFromID("@@finalact")

        EditContest_LinksGroupBox.Text = GetTranslationTranslatedTextFromID("@@links")
        ContestEdit_LinksAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        ContestEdit_LinksEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        ContestEdit_LinksDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        ContestEdit_LinksUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        ContestEdit_LinksDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")
        ContestEdit_LinksListview.Columns(0).Text = GetTranslationTranslatedTextFromID("@@link")
        ContestEdit_LinksListview.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")

        EditContest_PicturesGroupBox.Text = GetTranslationTranslatedTextFromID("@@pictures")
        ContestEdit_PicturesAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        ContestEdit_PicturesEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        ContestEdit_PicturesDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        ContestEdit_PicturesUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        ContestEdit_PicturesDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")
        ContestEdit_PicturesListview.Columns(0).Text = GetTranslationTranslatedTextFromID("@@link")
        ContestEdit_PicturesListview.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")

        EditContest_MusicGroupBox.Text = GetTranslationTranslatedTextFromID("@@sounds")
        ContestEdit_MusicAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        ContestEdit_MusicEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        ContestEdit_MusicDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        ContestEdit_MusicUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        ContestEdit_MusicDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")
        ContestEdit_MusicListview.Columns(0).Text = GetTranslationTranslatedTextFromID("@@link")
        ContestEdit_MusicListview.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")

        EditContest_VideosGroupBox.Text = GetTranslationTranslatedTextFromID("@@videos")
        ContestEdit_VideosAddToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@add")
        ContestEdit_VideosEditToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@edit")
        ContestEdit_VideosDeleteToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@delete")
        ContestEdit_VideosUpToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselectedup")
        ContestEdit_VideosDownToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@moveselecteddown")
        ContestEdit_VideosListview.Columns(0).Text = GetTranslationTranslatedTextFromID("@@link")
        ContestEdit_VideosListview.Columns(1).Text = GetTranslationTranslatedTextFromID("@@description")
        ContestEdit_VideosListview.Columns(3).Text = GetTranslationTranslatedTextFromID("@@startfrom")

        ContestEdit_MenuSaveToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@save")
    End Sub

    ''' <summary>
    ''' Fills the form from the contest at theContestIndex in ES_Contests and from the rows of its
    ''' year. It only adds rows to the lists, so it must follow ModeActionInitialize; running it
    ''' twice without that call would list each row twice.
    ''' </summary>
    Public Sub ImportContestData(ByVal theContestIndex As String)
        Dim TheYear As String

        TheYear = ES_Contests(theContestIndex).Year

        ' In edit mode ModeActionInitialize leaves the window title alone, so the title is set
        ' here from the contest year.
        Me.Text = GetTranslationTranslatedTextFromID("@@edit") & " Eurovision " & TheYear

        ' The logo is looked up only as the year's .jpg in the Contests\Logos folder, the same
        ' name ExportContestData writes. Tag "0" marks it as unchanged, so saving without picking
        ' a new logo leaves the file as it is.
        ContestEdit_LogoPictureBox.Image = LocalImageDiskFree(ESDirectoryPath() & "Contests\Logos\" & TheYear & ".jpg")
        ContestEdit_LogoPictureBox.Tag = "0"

        ContestEdit_YearText.Text = TheYear
        ContestEdit_CityText.Text = ES_Contests(theContestIndex).City

        ' ExportContestData stores 1 January 1900 for an unchecked semifinal picker. That date has
        ' year 1900, which is not above 1900, so the else branch runs and the picker stays
        ' unchecked; any real date passes the test.
        If ES_Contests(theContestIndex).SemifinalDate1.Year > 1900 Then
            ContestEdit_SemiFinal1DatePicker.Value = ES_Contests(theContestIndex).SemifinalDate1
            ContestEdit_SemiFinal1DatePicker.Checked = True
        Else
            ContestEdit_SemiFinal1DatePicker.Checked = False
        End If

        If ES_Contests(theContestIndex).SemifinalDate2.Year > 1900 Then
            ContestEdit_SemiFinal2DatePicker.Value = ES_Contests(theContestIndex).SemifinalDate2
            ContestEdit_SemiFinal2DatePicker.Checked = True
        Else
            ContestEdit_SemiFinal2DatePicker.Checked = False
        End If

        ' The final picker has the same 1956 minimum, so a contest read with no final date keeps
        ' the picker's date.
        If ES_Contests(theContestIndex).FinalDate.Year > 1900 Then ContestEdit_FinalDatePicker.Value = ES_Contests(theContestIndex).FinalDate

        ContestEdit_VenueText.Text = ES_Contests(theContestIndex).Venue

        ContestEdit_PresentersText.Text = ES_Contests(theContestIndex).Presenters

        ContestEdit_FinalActText.Text = ES_Contests(theContestIndex).FinalAct

        Dim MyTempIndex As Integer


        ' Filter_FillTheTempList refills Main.TempFilterAndSortListView, a list owned by the main
        ' form. Each of the four blocks below must therefore read it completely before the next
        ' call replaces its rows. SubItems(1) of each row holds, as text, the ES_Links index of
        ' the link it stands for.
        Main.Filter_FillTheTempList(11, TheYear, "")
        If Main.TempFilterAndSortListView.Items.Count > 0 Then
            For MyTempIndex = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                With ContestEdit_LinksListview
                    ' Each links row shows the URL and the description. Hidden column 2 keeps the
                    ' ES_Links index as text, and Tag keeps the URL a second time.
                    .Items.Add(ES_Links(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).URL)
                    .Items(.Items.Count - 1).SubItems.Add(ES_Links(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Description)
                    .Items(.Items.Count - 1).SubItems.Add(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)
                    .Items(.Items.Count - 1).Tag = ES_Links(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).URL
                End With
            Next MyTempIndex
        End If


        ' Pictures, music and videos reuse the shared temp list; here SubItems(1) gives an
        ' ES_Multimedia index. Column 0 shows the name from GetShownFilenameOfMultimedia, while
        ' Tag holds the URL form of the stored link.
        Main.Filter_FillTheTempList(3, TheYear, "")
        If Main.TempFilterAndSortListView.Items.Count > 0 Then
            For MyTempIndex = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                With ContestEdit_PicturesListview
                    .Items.Add(GetShownFilenameOfMultimedia(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Link))
                    .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Description)
                    .Items(.Items.Count - 1).SubItems.Add(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)
                    ' The last argument to ConvertMultimediaDatastringToURL is 0 for pictures, 1
                    ' for music and 2 for videos. These are the same values ExportContestData
                    ' passes to PutMultimediaIntoDatabase for each list.
                    .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Link, 0)
                End With
            Next MyTempIndex
        End If


        ' Music rows have the same three columns as picture rows. They differ only in the filter
        ' value and in the last argument passed to ConvertMultimediaDatastringToURL.
        Main.Filter_FillTheTempList(4, TheYear, "")
        If Main.TempFilterAndSortListView.Items.Count > 0 Then
            For MyTempIndex = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                With ContestEdit_MusicListview
                    .Items.Add(GetShownFilenameOfMultimedia(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Link))
                    .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Description)
                    .Items(.Items.Count - 1).SubItems.Add(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)
                    .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Link, 1)
                End With
            Next MyTempIndex
        End If


        Main.Filter_FillTheTempList(5, TheYear, "")
        If Main.TempFilterAndSortListView.Items.Count > 0 Then
            For MyTempIndex = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                With ContestEdit_VideosListview
                    .Items.Add(GetShownFilenameOfMultimedia(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Link))
                    .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Description)
                    .Items(.Items.Count - 1).SubItems.Add(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)
                    ' Video rows add a fourth column with the StartFrom value, the column
                    ' LanguageFill heads as start-from.
                    .Items(.Items.Count - 1).SubItems.Add(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).StartFrom)
                    .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(ES_Multimedia(CInt(Main.TempFilterAndSortListView.Items.Item(MyTempIndex).SubItems(1).Text)).Link, 2)
                End With
            Next MyTempIndex
        End If
    End Sub

    ''' <summary>
    ''' Writes the form back for the given year: first the logo file when a new one was picked, then
    ''' the contest record in ES_Contests, then the four lists, and finally ExportAll. The Save
    ''' button passes ContestEdit_YearText.Text as theyear, and the lists are stored under that same
    ''' text box, so the record and the lists share one year.
    ''' </summary>
    Public Sub ExportContestData(ByVal theyear As String)
        Dim TheContestIndex As Integer
        Dim TheNewContestData As ES5.ContestStructure


        ' A result of -1 selects the new-contest branch below; any other value is used as an index
        ' into ES_Contests.
        TheContestIndex = GetContestIndexbyYear(theyear)

        ' The wait cursor covers the file and data writes and is set back to the default at the
        ' end.
        Me.Cursor = Cursors.WaitCursor

        'update the logo
        If ContestEdit_LogoPictureBox.Tag <> "0" Then

            ' delete the old file
            If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Contests\Logos\" & theyear & ".jpg") Then
                ' A failed delete is only reported, and the save below still runs. Its
                ' FileMode.Create replaces an existing file in any case.
                Try
                    My.Computer.FileSystem.DeleteFile(ESDirectoryPath() & "Contests\Logos\" & theyear & ".jpg")
                Catch ee As Exception
                    MsgBox(ee.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
                End Try
            End If

            'save the new file
            Try
                ' The logo is always written as JPEG under the year's name, whatever format the
                ' picked file had, because ImportContestData reads only that .jpg path. It is written
                ' through a stream, since Mono's native image save does not read backslash paths.
                Using LogoFile As New IO.FileStream(ESDirectoryPath() & "Contests\Logos\" & theyear & ".jpg", IO.FileMode.Create)
                    ContestEdit_LogoPictureBox.Image.Save(LogoFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Using
            Catch ee As Exception
                MsgBox(ee.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            End Try
        End If


        'update the contest information


        If TheContestIndex = -1 Then ' new contest
            ' Both branches set the same fields in the same way and differ only in appending a new
            ' record or updating one in place. A field added to the contest therefore has to be
            ' set in both.
            TheNewContestData = New ContestStructure

            With TheNewContestData
                .Year = theyear
                .City = ContestEdit_CityText.Text
                .Venue = ContestEdit_VenueText.Text
                .Presenters = ContestEdit_PresentersText.Text
                .FinalAct = ContestEdit_FinalActText.Text
                If ContestEdit_SemiFinal1DatePicker.Checked = True Then
                    .SemifinalDate1 = ContestEdit_SemiFinal1DatePicker.Value
                Else
                    .SemifinalDate1 = DateSerial(1900, 1, 1)
                End If
                If ContestEdit_SemiFinal2DatePicker.Checked = True Then
                    .SemifinalDate2 = ContestEdit_SemiFinal2DatePicker.Value
                Else
                    .SemifinalDate2 = DateSerial(1900, 1, 1)
                End If
                ' The final date is always taken from its picker; unlike the semifinals, it has no
                ' 1900 fallback.
                .FinalDate = ContestEdit_FinalDatePicker.Value

            End With

            ES_Contests.Add(TheNewContestData)

        Else ' existing contest
            ' When this is called from Save, theyear comes from the year box, which edit mode
            ' disables, so Year is written back with the value it already had.
            With ES_Contests(TheContestIndex)
                .Year = theyear
                .City = ContestEdit_CityText.Text
                .Venue = ContestEdit_VenueText.Text
                .Presenters = ContestEdit_PresentersText.Text
                .FinalAct = ContestEdit_FinalActText.Text
                If ContestEdit_SemiFinal1DatePicker.Checked = True Then
                    .SemifinalDate1 = ContestEdit_SemiFinal1DatePicker.Value
                Else
                    .SemifinalDate1 = DateSerial(1900, 1, 1)
                End If
                If ContestEdit_SemiFinal2DatePicker.Checked = True Then
                    .SemifinalDate2 = ContestEdit_SemiFinal2DatePicker.Value
                Else
                    .SemifinalDate2 = DateSerial(1900, 1, 1)
                End If
                .FinalDate = ContestEdit_FinalDatePicker.Value
            End With
        End If


        'update the link listview
        PutLinksIntoDatabase(ContestEdit_LinksListview, "contest", ContestEdit_YearText.Text, "")

        'update the pictures list
        PutMultimediaIntoDatabase(ContestEdit_PicturesListview, "contest", 0, ContestEdit_YearText.Text, "")

        'update the music list
        PutMultimediaIntoDatabase(ContestEdit_MusicListview, "contest", 1, ContestEdit_YearText.Text, "")

        'update the videos list
        PutMultimediaIntoDatabase(ContestEdit_VideosListview, "contest", 2, ContestEdit_YearText.Text, "")

        ExportAll("", "")

        Me.Cursor = Cursors.Default

    End Sub

    ' mode 1 prepares the form for editing an existing contest, any other value for a new one
    Public Sub ModeActionInitialize(ByVal mode0new1edit As Byte)
        ' ClearAll runs in both modes, so a form instance that is reused for another contest
        ' starts out empty.
        ClearAll()

        Select Case mode0new1edit
            Case 1 ' edit contest
                ' The year ties together the record, its logo file name and its lists, so it
                ' cannot be edited for an existing contest. In this mode ImportContestData sets
                ' the window title.
                ContestEdit_YearText.Enabled = False
            Case Else ' new contest
                ContestEdit_YearText.Enabled = True
                Me.Text = GetTranslationTranslatedTextFromID("@@addnewcontest")
        End Select
    End Sub

    ''' <summary>
    ''' Setting DialogResult to OK after the save closes the modal form. Edit_Contest_FormClosing
    ''' keeps OK, so the caller can tell a save from a cancel.
    ''' </summary>
    Private Sub ContestEdit_MenuSaveToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_MenuSaveToolStripButton.Click
        ExportContestData(ContestEdit_YearText.Text)
        ExportAll("", "")
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' The link, picture, music and video toolbar buttons pass the list view itself to the shared
    ''' ListsActions helpers, which work on its rows. Pictures, music and videos also pass "contest"
    ''' and the year.
    ''' </summary>
    Private Sub ContestEdit_LinksAddToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_LinksAddToolStripButton.Click
        ListsActions_AddLink(ContestEdit_LinksListview)
    End Sub

    Private Sub ContestEdit_LinksEditToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_LinksEditToolStripButton.Click
        ListsActions_EditLink(ContestEdit_LinksListview)
    End Sub

    Private Sub ContestEdit_LinksDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_LinksDeleteToolStripButton.Click
        ListsActions_DeleteLink(ContestEdit_LinksListview)
    End Sub

    Private Sub ContestEdit_LinksListview_KeyUp(sender As Object, e As KeyEventArgs) Handles ContestEdit_LinksListview.KeyUp
        ' Delete acts only when a row is selected. It goes through the toolbar button, so the key
        ' and the mouse share one path.
        If ContestEdit_LinksListview.SelectedItems.Count > 0 And e.KeyCode = Keys.Delete Then ContestEdit_LinksDeleteToolStripButton.PerformClick()
    End Sub

    Private Sub ContestEdit_PicturesAddToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_PicturesAddToolStripButton.Click
        ListsActions_AddPicture(ContestEdit_PicturesListview, "contest", ContestEdit_YearText.Text, "")
    End Sub

    Private Sub ContestEdit_PicturesEditToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_PicturesEditToolStripButton.Click
        ListsActions_EditPicture(ContestEdit_PicturesListview, "contest", ContestEdit_YearText.Text)
    End Sub

    Private Sub ContestEdit_PicturesUpToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_PicturesUpToolStripButton.Click
        ListsActions_MoveUp(ContestEdit_PicturesListview)
    End Sub

    Private Sub ContestEdit_PicturesDownToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_PicturesDownToolStripButton.Click
        ListsActions_MoveDown(ContestEdit_PicturesListview)
    End Sub

    ''' <summary>
    ''' Double-click opens the editor only when a row is selected.
    ''' </summary>
    Private Sub ContestEdit_PicturesListview_DoubleClick(sender As Object, e As EventArgs) Handles ContestEdit_PicturesListview.DoubleClick
        If ContestEdit_PicturesListview.SelectedItems.Count > 0 Then ContestEdit_PicturesEditToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Text is tested before file data, so a drop that carries both is added as its Text. The
    ''' dropped value becomes the last argument of ListsActions_AddPicture, where the Add button
    ''' passes an empty string.
    ''' </summary>
    Private Sub ContestEdit_PicturesListview_DragDrop(sender As Object, e As DragEventArgs) Handles ContestEdit_PicturesListview.DragDrop
        'drop
        If e.Data.GetDataPresent(DataFormats.Text) Then
            Me.Cursor = Cursors.WaitCursor
            ListsActions_AddPicture(ContestEdit_PicturesListview, "contest", ContestEdit_YearText.Text, e.Data.GetData("Text").ToString)
            Me.Cursor = Cursors.Default
        ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Of several files dropped from the file manager, the first is taken.
            ListsActions_AddPicture(ContestEdit_PicturesListview, "contest", ContestEdit_YearText.Text, e.Data.GetData(DataFormats.FileDrop)(0))
        End If
    End Sub

    Private Sub ContestEdit_PicturesListview_DragEnter(sender As Object, e As DragEventArgs) Handles ContestEdit_PicturesListview.DragEnter
        ' Copy is offered for file, HTML or text data; the DragDrop handler reads the Text of an
        ' HTML or text drop, or else the first dropped file, so the two handlers have to be changed
        ' together.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Html) Or e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Insert and Delete go through the toolbar buttons, the same path as a click.
    ''' </summary>
    Private Sub ContestEdit_PicturesListview_KeyUp(sender As Object, e As KeyEventArgs) Handles ContestEdit_PicturesListview.KeyUp
        If e.KeyCode = Keys.Insert Then ContestEdit_PicturesAddToolStripButton.PerformClick()
        If e.KeyCode = Keys.Delete Then ContestEdit_PicturesDeleteToolStripButton.PerformClick()
    End Sub

    Private Sub ContestEdit_PicturesDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_PicturesDeleteToolStripButton.Click
        ListsActions_DeletePicture(ContestEdit_PicturesListview)
    End Sub

    Private Sub ContestEdit_MusicAddToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_MusicAddToolStripButton.Click
        ListsActions_AddMusic(ContestEdit_MusicListview, "contest", ContestEdit_YearText.Text, "")
    End Sub

    Private Sub ContestEdit_VideosAddToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_VideosAddToolStripButton.Click
        ListsActions_AddVideo(ContestEdit_VideosListview, "contest", ContestEdit_YearText.Text, "")
    End Sub

    Private Sub ContestEdit_MusicEditToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_MusicEditToolStripButton.Click
        ListsActions_EditMusic(ContestEdit_MusicListview, "contest", ContestEdit_YearText.Text)
    End Sub

    Private Sub ContestEdit_VideosEditToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_VideosEditToolStripButton.Click
        ListsActions_EditVideo(ContestEdit_VideosListview, "contest", ContestEdit_YearText.Text)
    End Sub

    Private Sub ContestEdit_MusicDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_MusicDeleteToolStripButton.Click
        ListsActions_DeleteMusic(ContestEdit_MusicListview)
    End Sub

    Private Sub ContestEdit_VideosDeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_VideosDeleteToolStripButton.Click
        ListsActions_DeleteVideo(ContestEdit_VideosListview)
    End Sub

    ''' <summary>
    ''' Rows are walked from the top down, while the Down handlers walk from the bottom up. Either
    ''' way, a selected item that is moved lands at an index the loop has already passed, so the
    ''' loop does not meet it again and move it a second time.
    ''' </summary>
    Private Sub ContestEdit_MusicUpToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_MusicUpToolStripButton.Click
        With ContestEdit_MusicListview
            For Each MyItem As ListViewItem In .Items
                If MyItem.Selected Then MoveListViewItemUp(ContestEdit_MusicListview, MyItem.Index)
            Next MyItem
        End With
    End Sub

    Private Sub ContestEdit_VideosUpToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_VideosUpToolStripButton.Click
        With ContestEdit_VideosListview
            For Each MyItem As ListViewItem In .Items
                If MyItem.Selected Then MoveListViewItemUp(ContestEdit_VideosListview, MyItem.Index)
            Next MyItem
        End With
    End Sub

    Private Sub ContestEdit_MusicDownToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_MusicDownToolStripButton.Click
        With ContestEdit_MusicListview
            ' The loop counts down, so an item moved to index MyCounter + 1 lies behind it. A loop
            ' counting up would meet that item again at the next index.
            For MyCounter As Integer = .Items.Count - 1 To 0 Step -1
                If .Items(MyCounter).Selected Then MoveListViewItemDown(ContestEdit_MusicListview, .Items(MyCounter).Index)
            Next MyCounter
        End With
    End Sub

    Private Sub ContestEdit_VideosDownToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_VideosDownToolStripButton.Click
        With ContestEdit_VideosListview
            For MyCounter As Integer = .Items.Count - 1 To 0 Step -1
                If .Items(MyCounter).Selected Then MoveListViewItemDown(ContestEdit_VideosListview, .Items(MyCounter).Index)
            Next MyCounter
        End With
    End Sub

    Private Sub ContestEdit_PicturesListview_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ContestEdit_PicturesListview.SelectedIndexChanged

    End Sub

    Private Sub ContestEdit_MusicListview_DoubleClick(sender As Object, e As EventArgs) Handles ContestEdit_MusicListview.DoubleClick
        If ContestEdit_MusicListview.SelectedItems.Count > 0 Then ContestEdit_MusicEditToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Unlike a picture drop, a music drop opens Edit_Multimedia in mode 1, filled with the dropped
    ''' text or file, with "contest" and the year added to its useful-fields list. A row is added
    ''' only if the dialog returns OK.
    ''' </summary>
    Private Sub ContestEdit_MusicListview_DragDrop(sender As Object, e As DragEventArgs) Handles ContestEdit_MusicListview.DragDrop
        If e.Data.GetDataPresent(DataFormats.Text) Or e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Me.Cursor = Cursors.WaitCursor

            Edit_Multimedia.ModeActionInitialize(1)
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add("contest")
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(ContestEdit_YearText.Text)
            ' The Text of an HTML drop, or else the first file dropped from the file manager.
            Edit_Multimedia.MultimediaEdit_FilenameText.Text = If(e.Data.GetDataPresent(DataFormats.Text), e.Data.GetData("Text"), e.Data.GetData(DataFormats.FileDrop)(0)).ToString
            Edit_Multimedia.MultimediaEdit_FilenameText.Focus()

            Me.Cursor = Cursors.Default

            If Edit_Multimedia.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Transfer_Multimedia carries the dialog's result: item 0 is used as the link and
                ' item 1 as the description. An empty link means nothing is added.
                If Transfer_Multimedia(0) <> "" Then
                    With ContestEdit_MusicListview
                        .Items.Add(GetShownFilenameOfMultimedia(Transfer_Multimedia(0)))
                        .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(1))
                        ' Hidden column 2 stays empty, because a dropped row has no ES_Multimedia
                        ' index yet, unlike rows loaded by ImportContestData.
                        .Items(.Items.Count - 1).SubItems.Add("")
                        .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(Transfer_Multimedia(0), 1)
                    End With
                End If
            End If
        End If
    End Sub

    Private Sub ContestEdit_MusicListview_DragEnter(sender As Object, e As DragEventArgs) Handles ContestEdit_MusicListview.DragEnter
        ' Copy is offered for HTML as well, but the DragDrop handler acts only when Text or file
        ' data is present too.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Html) Or e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ContestEdit_MusicListview_KeyUp(sender As Object, e As KeyEventArgs) Handles ContestEdit_MusicListview.KeyUp
        ' As with pictures, Insert and Delete reach the list helpers through the toolbar buttons.
        If e.KeyCode = Keys.Insert Then ContestEdit_MusicAddToolStripButton.PerformClick()
        If e.KeyCode = Keys.Delete Then ContestEdit_MusicDeleteToolStripButton.PerformClick()
    End Sub

    Private Sub ContestEdit_VideosListview_DoubleClick(sender As Object, e As EventArgs) Handles ContestEdit_VideosListview.DoubleClick
        If ContestEdit_VideosListview.SelectedItems.Count > 0 Then ContestEdit_VideosEditToolStripButton.PerformClick()
    End Sub

    Private Sub ContestEdit_VideosListview_DragDrop(sender As Object, e As DragEventArgs) Handles ContestEdit_VideosListview.DragDrop
        ' Same flow as the music drop, with Edit_Multimedia in mode 2, the value used for videos
        ' elsewhere in this form.
        If e.Data.GetDataPresent(DataFormats.Text) Or e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Me.Cursor = Cursors.WaitCursor

            Edit_Multimedia.ModeActionInitialize(2)
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add("contest")
            Edit_Multimedia.MultimediaEdit_UsefulFieldsListBox.Items.Add(ContestEdit_YearText.Text)
            ' The Text of an HTML drop, or else the first file dropped from the file manager.
            Edit_Multimedia.MultimediaEdit_FilenameText.Text = If(e.Data.GetDataPresent(DataFormats.Text), e.Data.GetData("Text"), e.Data.GetData(DataFormats.FileDrop)(0)).ToString
            Edit_Multimedia.MultimediaEdit_FilenameText.Focus()

            Me.Cursor = Cursors.Default

            If Edit_Multimedia.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Transfer_Multimedia(0) <> "" Then
                    With ContestEdit_VideosListview
                        .Items.Add(GetShownFilenameOfMultimedia(Transfer_Multimedia(0)))
                        .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(1))
                        .Items(.Items.Count - 1).SubItems.Add("")
                        ' Transfer_Multimedia(2) fills the start-from column, which only video
                        ' rows have.
                        .Items(.Items.Count - 1).SubItems.Add(Transfer_Multimedia(2))
                        .Items(.Items.Count - 1).Tag = ConvertMultimediaDatastringToURL(Transfer_Multimedia(0), 2)
                    End With
                End If
            End If
        End If
    End Sub

    Private Sub ContestEdit_VideosListview_DragEnter(sender As Object, e As DragEventArgs) Handles ContestEdit_VideosListview.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or e.Data.GetDataPresent(DataFormats.Html) Or e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ContestEdit_VideosListview_KeyUp(sender As Object, e As KeyEventArgs) Handles ContestEdit_VideosListview.KeyUp
        If e.KeyCode = Keys.Insert Then ContestEdit_VideosAddToolStripButton.PerformClick()
        If e.KeyCode = Keys.Delete Then ContestEdit_VideosDeleteToolStripButton.PerformClick()
    End Sub

    Private Sub ContestEdit_VideosListview_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ContestEdit_VideosListview.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same top-down walk as the music and video Up buttons.
    ''' </summary>
    Private Sub ContestEdit_LinksUpToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_LinksUpToolStripButton.Click
        With ContestEdit_LinksListview
            For Each MyItem As ListViewItem In .Items
                If MyItem.Selected Then MoveListViewItemUp(ContestEdit_LinksListview, MyItem.Index)
            Next MyItem
        End With
    End Sub

    ''' <summary>
    ''' Same bottom-up walk as the music and video Down buttons.
    ''' </summary>
    Private Sub ContestEdit_LinksDownToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_LinksDownToolStripButton.Click
        With ContestEdit_LinksListview
            For MyCounter As Integer = .Items.Count - 1 To 0 Step -1
                If .Items(MyCounter).Selected Then MoveListViewItemDown(ContestEdit_LinksListview, .Items(MyCounter).Index)
            Next MyCounter
        End With
    End Sub

    Private Sub ContestEdit_MenuOpenInfoToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_MenuOpenInfoToolStripButton.Click
        ' The notes file name is asked for only when a year has been entered, since the year is
        ' the only input to GetContestNotesFilename besides the flag.
        If ContestEdit_YearText.Text <> "" Then
            OpenProgram_LocalOrWeb(GetContestNotesFilename(ContestEdit_YearText.Text, True))
        End If
    End Sub

    Private Sub ContestEdit_LinksListview_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ContestEdit_LinksListview.SelectedIndexChanged

    End Sub

    Private Sub ContestEdit_MenuDeleteInfoToolStripButton_Click(sender As Object, e As EventArgs) Handles ContestEdit_MenuDeleteInfoToolStripButton.Click
        ' Passes False as the second argument, where the Open button passes True.
        DeleteInfoFile(GetContestNotesFilename(ContestEdit_YearText.Text, False))
    End Sub
End Class
