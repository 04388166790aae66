''' <summary>
''' Builds a printable HTML page for one record, shows it in an embedded web browser, and uses that
''' browser for printing and print preview. The form's Tag chooses the page kind, "0", "1" or "2",
''' and the browser's Tag holds an index into ES_Entries, ES_Countries or ES_Contests to match.
''' SetOptions enables the check boxes that kind reads, and PrintProcedureDone renders the page into
''' print.htm under ESDirectoryPath() and navigates to it. Multi-row tables are filled by calling
''' Main.Filter_FillTheTempList and reading back the shared Main.TempFilterAndSortListView.
''' </summary>
Public Class PrintForm

    ''' <summary>
    ''' Escape goes through the close button's PerformClick, so closing by key runs the same handler
    ''' as clicking close, which sets DialogResult to Cancel.
    ''' </summary>
    Private Sub PrintForm_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then ExitToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Only captions are set on load; SetOptions and PrintProcedureDone are public and are not
    ''' called here, so the option state and the page depend on calls from outside the form.
    ''' </summary>
    Private Sub PrintForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LanguageFill()

    End Sub

    ''' <summary>
    ''' Every visible caption is looked up by its @@ key; the window title and the print button
    ''' tooltip share the same key.
    ''' </summary>
    Private Sub LanguageFill()

        Me.Text = GetTranslationTranslatedTextFromID("@@print")

        PrintToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@print")
        PrintPreviewToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@printpreview")
        ExitToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@close")

        PrintOptionsGroupBox.Text = GetTranslationTranslatedTextFromID("@@options")

        OptBorderCheckBox.Text = GetTranslationTranslatedTextFromID("@@borders")
        OptSemifinalCheckBox.Text = GetTranslationTranslatedTextFromID("@@semifinals")
        OptFinalCheckBox.Text = GetTranslationTranslatedTextFromID("@@finals")
        OptInfoCheckBox.Text = GetTranslationTranslatedTextFromID("@@information")
        OptLyricsCheckBox.Text = GetTranslationTranslatedTextFromID("@@lyrics")
        OptImagesCheckBox.Text = GetTranslationTranslatedTextFromID("@@showimages")
        
        OptFontLabel.Text = GetTranslationTranslatedTextFromID("@@font")
        OptRefreshButton.Text = GetTranslationTranslatedTextFromID("@@refresh")

    End Sub

    ''' <summary>
    ''' Resets every check box to checked and disabled and picks the first font, then enables only
    ''' the options that the current Me.Tag page kind reads in PrintProcedureDone. Options left
    ''' disabled stay checked, but that page kind never reads them.
    ''' </summary>
    Public Sub SetOptions()

        OptBorderCheckBox.Enabled = False
        OptBorderCheckBox.Checked = True
        OptSemifinalCheckBox.Enabled = False
        OptSemifinalCheckBox.Checked = True
        OptFinalCheckBox.Enabled = False
        OptFinalCheckBox.Checked = True
        OptInfoCheckBox.Enabled = False
        OptInfoCheckBox.Checked = True
        OptLyricsCheckBox.Enabled = False
        OptLyricsCheckBox.Checked = True
        OptImagesCheckBox.Enabled = False
        OptImagesCheckBox.Checked = True
        ' Needs at least one item in the font list, since setting index 0 on an empty ComboBox
        ' throws ArgumentOutOfRangeException. The combo box is not disabled in the reset above, so
        ' with a Tag outside the three cases it keeps its earlier Enabled state while every check
        ' box stays disabled.
        OptFontComboBox.SelectedIndex = 0

        ' Me.Tag is compared with the strings "0", "1" and "2"; any other value, including
        ' Nothing, matches no case.
        Select Case Me.Tag

            ' Single entry page: border, lyrics, images, font and information switches.
            Case "0"
                OptBorderCheckBox.Enabled = True
                OptLyricsCheckBox.Enabled = True
                OptImagesCheckBox.Enabled = True
                OptFontComboBox.Enabled = True
                OptInfoCheckBox.Enabled = True

            ' Country page: border, semifinal and final tables, and font.
            Case "1"
                OptBorderCheckBox.Enabled = True
                OptSemifinalCheckBox.Enabled = True
                OptFinalCheckBox.Enabled = True
                OptFontComboBox.Enabled = True

            ' Contest page: the same options as the country page plus images, which controls the
            ' logo and the flag in each row.
            Case "2"
                OptBorderCheckBox.Enabled = True
                OptSemifinalCheckBox.Enabled = True
                OptFinalCheckBox.Enabled = True
                OptFontComboBox.Enabled = True
                OptImagesCheckBox.Enabled = True

        End Select

    End Sub

    ''' <summary>
    ''' Returns False without touching the browser when no record index is set or no font is
    ''' selected. Otherwise it rebuilds the whole page from scratch, replaces print.htm, starts
    ''' navigation and returns True. True only means a page was written, because WebBrowser.Navigate
    ''' loads asynchronously and the document may still be loading when this returns.
    ''' </summary>
    Public Function PrintProcedureDone() As Boolean

        ' An unset (Nothing) Tag and an empty Tag both compare equal to "" here, so either one
        ' ends the call.
        If PrintWebBrowser.Tag = "" Then Return False
        If OptFontComboBox.SelectedIndex = -1 Then Return False

        Dim I As Integer
        Dim Line As String
        Dim Font As String
        Dim Lyrics As String
        Dim row As Integer

        ' The Tag is converted to Integer implicitly, and a non-numeric Tag fails the conversion.
        ' The same index addresses ES_Entries, ES_Countries or ES_Contests, depending on the page
        ' kind.
        I = PrintWebBrowser.Tag
        Line = ""

        ' The displayed font name is written as is into the face attribute of each font element.
        Font = OptFontComboBox.Text

        ' Each branch writes a complete HTML document with the same inline style block: collapsed
        ' full-width tables, 8px cell padding and shaded even rows. A Tag matching no case leaves
        ' Line empty, so an empty print.htm is still written and loaded.
        Select Case Me.Tag

            ' Entry page for ES_Entries(I): a header with country and year, then the song title
            ' and artists, then the optional information table and lyrics.
            Case "0"
                Line = Line & "<!DOCTYPE html>" & vbNewLine
                Line = Line & "<html>" & vbNewLine
                Line = Line & "<head>" & vbNewLine
                Line = Line & "<title>" & ES_Entries(I).Country & " (" & ES_Entries(I).Year & ")</title>" & vbNewLine
                Line = Line & "<style>" & vbNewLine
                Line = Line & "table {" & vbNewLine
                Line = Line & "border-collapse: collapse;" & vbNewLine
                Line = Line & "width: 100%;" & vbNewLine
                Line = Line & "}" & vbNewLine & vbNewLine
                Line = Line & "th, td {" & vbNewLine
                Line = Line & "text-align: left;" & vbNewLine
                Line = Line & "padding: 8px;" & vbNewLine
                Line = Line & "}" & vbNewLine & vbNewLine
                Line = Line & "tr:nth-child(even){background-color: #f2f2f2}" & vbNewLine
                Line = Line & "th {" & vbNewLine
                Line = Line & "color: black;" & vbNewLine
                Line = Line & "}" & vbNewLine
                Line = Line & "</style>" & vbNewLine
                Line = Line & "</head>" & vbNewLine
                Line = Line & "<body>" & vbNewLine
                ' The font element opened here wraps the rest of the body and is closed just
                ' before </body>.
                Line = Line & "<font face=""" & Font & """>"
                Line = Line & "<table>" & vbNewLine
                ' The row of the flag and the logo is written only with the images option.
                If OptImagesCheckBox.Checked = True Then
                    Line = Line & "<tr> " & vbNewLine
                    ' The large flag is linked by country name under flags\L and the logo by year
                    ' under contests\logos. This branch links both without checking whether the
                    ' files exist.
                    Line = Line & "<td width=""46%""><div align=""center""><img src=""file://" & ESDirectoryPath() & "flags\L\" & ES_Entries(I).Country & ".gif"" width=""160"" height=""102""></div></td>" & vbNewLine
                    Line = Line & "<td width=""9%""><div align=""center""></div></td>" & vbNewLine
                    Line = Line & "<td width=""46%""><div align=""center""><img src=""file://" & ESDirectoryPath() & "contests\logos\" & ES_Entries(I).Year & ".jpg"" width=""160"" height=""102""></div></td>" & vbNewLine
                    Line = Line & "</tr>" & vbNewLine
                End If
                ' Three-cell header row (country, "in", contest and year), whose cells sit under
                ' the flag, spacer and logo cells when those are written.
                Line = Line & "<tr>" & vbNewLine
                Line = Line & "<td><div align=""center"">" & vbNewLine
                Line = Line & "<h2>" & ES_Entries(I).Country & "</h2>" & vbNewLine
                Line = Line & "</div></td>" & vbNewLine
                Line = Line & "<td><div align=""center"">" & vbNewLine
                Line = Line & "<h2>in</h2>" & vbNewLine
                Line = Line & "</div></td>" & vbNewLine
                Line = Line & "<td><div align=""center"">" & vbNewLine
                Line = Line & "<h2>the Eurovision Song Contest " & ES_Entries(I).Year & "</h2>" & vbNewLine
                Line = Line & "</div></td>" & vbNewLine
                Line = Line & "</tr>" & vbNewLine
                Line = Line & "</table>" & vbNewLine
                ' The title is wrapped in two single-quote characters on each side as literal
                ' text.
                Line = Line & "<h2 align=""center""><font color=""#0033FF"">''" & ES_Entries(I).SongTitle & "''</font></h2>" & vbNewLine
                ' Artists, and below them composers and lyricists, are passed through
                ' ConvertSyntelestisIDStringToNormalStringAll rather than written as stored.
                Line = Line & "<h3 align=""center""><font color=""#FF0000""><em>" & ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(I).Artists) & "</em></font></h3>" & vbNewLine

                ' Information table: each row has a right-aligned heading and either one wide cell
                ' or a semifinal cell and a final cell.
                If OptInfoCheckBox.Checked = True Then

                    If OptBorderCheckBox.Checked = True Then
                        Line = Line & "<table border=""1"">" & vbNewLine
                    Else
                        Line = Line & "<table>" & vbNewLine
                    End If

                    ' Composer and lyricist cells span two columns, so they line up with the
                    ' two-column rows below.
                    Line = Line & "<tr> " & vbNewLine
                    Line = Line & "<th width=""13%""><div align=""right"">" & GetTranslationTranslatedTextFromID("@@composer") & ":</div></th>" & vbNewLine
                    Line = Line & "<td colspan=""2"">" & ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(I).Composers) & "</td>" & vbNewLine
                    Line = Line & "</tr>" & vbNewLine
                    Line = Line & "<tr> " & vbNewLine
                    Line = Line & "<th width=""13%""><div align=""right"">" & GetTranslationTranslatedTextFromID("@@lyricist") & ":</div></th>" & vbNewLine
                    Line = Line & "<td colspan=""2"">" & ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(I).Lyricists) & "</td>" & vbNewLine
                    Line = Line & "</tr>" & vbNewLine
                    Line = Line & "<tr>" & vbNewLine
                    Line = Line & "<th><div align=""right"">" & GetTranslationTranslatedTextFromID("@@appearanceorder") & ":</div></th>" & vbNewLine

                    ' A zero is printed as a dash followed by the stage label. For example,
                    ' SemifinalAppear 0 prints "- (" plus the @@insemifinal text and ")", while 12
                    ' prints "12 (" plus the same text. The same rule holds for final appearance,
                    ' positions and points.
                    If ES_Entries(I).SemifinalAppear = 0 Then
                        Line = Line & "<td width=""44%""><div align=""left"">- (" & GetTranslationTranslatedTextFromID("@@insemifinal") & ")</div></td>" & vbNewLine
                    Else
                        Line = Line & "<td width=""44%""><div align=""left"">" & ES_Entries(I).SemifinalAppear.ToString & " (" & GetTranslationTranslatedTextFromID("@@insemifinal") & ")</div></td>" & vbNewLine
                    End If

                    If ES_Entries(I).FinalAppear = 0 Then
                        Line = Line & "<td width=""44%""><div align=""left"">- (" & GetTranslationTranslatedTextFromID("@@infinal") & ")</div></td>" & vbNewLine
                    Else
                        Line = Line & "<td width=""44%""><div align=""left"">" & ES_Entries(I).FinalAppear.ToString & " (" & GetTranslationTranslatedTextFromID("@@infinal") & ")</div></td>" & vbNewLine
                    End If

                    Line = Line & "</tr>" & vbNewLine
                    Line = Line & "<tr>" & vbNewLine
                    Line = Line & "<th><div align=""right"">" & GetTranslationTranslatedTextFromID("@@position") & ":</div></th>" & vbNewLine

                    If ES_Entries(I).SemifinalPosition = 0 Then
                        Line = Line & "<td width=""44%""><div align=""left"">- (" & GetTranslationTranslatedTextFromID("@@insemifinal") & ")</div></td>" & vbNewLine
                    Else
                        Line = Line & "<td width=""44%""><div align=""left"">" & ES_Entries(I).SemifinalPosition.ToString & " (" & GetTranslationTranslatedTextFromID("@@insemifinal") & ")</div></td>" & vbNewLine
                    End If

                    If ES_Entries(I).FinalPosition = 0 Then
                        Line = Line & "<td width=""44%""><div align=""left"">- (" & GetTranslationTranslatedTextFromID("@@infinal") & ")</div></td>" & vbNewLine
                    Else
                        Line = Line & "<td width=""44%""><div align=""left"">" & ES_Entries(I).FinalPosition & " (" & GetTranslationTranslatedTextFromID("@@infinal") & ")</div></td>" & vbNewLine
                    End If

                    Line = Line & "</tr>" & vbNewLine
                    Line = Line & "<tr>" & vbNewLine
                    Line = Line & "<th><div align=""right"">" & GetTranslationTranslatedTextFromID("@@points") & ":</div></th>" & vbNewLine

                    If ES_Entries(I).SemifinalPoints = 0 Then
                        Line = Line & "<td width=""44%""><div align=""left"">- (" & GetTranslationTranslatedTextFromID("@@insemifinal") & ")</div></td>" & vbNewLine
                    Else
                        Line = Line & "<td width=""44%""><div align=""left"">" & ES_Entries(I).SemifinalPoints.ToString & " (" & GetTranslationTranslatedTextFromID("@@insemifinal") & ")</div></td>" & vbNewLine
                    End If

                    If ES_Entries(I).FinalPoints = 0 Then
                        Line = Line & "<td width=""44%""><div align=""left"">- (" & GetTranslationTranslatedTextFromID("@@infinal") & ")</div></td>" & vbNewLine
                    Else
                        Line = Line & "<td width=""44%""><div align=""left"">" & ES_Entries(I).FinalPoints.ToString & " (" & GetTranslationTranslatedTextFromID("@@infinal") & ")</div></td>" & vbNewLine
                    End If

                    Line = Line & "</tr>" & vbNewLine
                    Line = Line & "</table>" & vbNewLine
                End If

                ' Lyrics

                If OptLyricsCheckBox.Checked = True Then
                    ' The lyrics heading uses the same @@lyrics key as the check box caption.
                    Line = Line & "<h3 align=""center""><u>" & GetTranslationTranslatedTextFromID("@@lyrics") & "</u></h3>" & vbNewLine
                    ' Lyrics are fetched by the entry's year and country. In the next step CR LF
                    ' is collapsed before lone CR is mapped, so a Windows line end yields one
                    ' break: "a" + CR LF + "b" becomes "a<br>b", not "a<br><br>b". The lyrics text
                    ' is otherwise inserted unchanged.
                    Lyrics = GetLyricsFromFile(ES_Entries(I).Year, ES_Entries(I).Country)
                    ' Every line end, CR LF, LF or CR, becomes <br>.
                    Lyrics = Lyrics.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbLf, "<br>")
                    Line = Line & "<p align=""center""><font size=""2"">" & Lyrics & "</font></p>" & vbNewLine
                End If

                ' Closes the font element opened after <body>.
                Line = Line & "</font>" & vbNewLine
                Line = Line & "</body>" & vbNewLine
                Line = Line & "</html>" & vbNewLine

            ' Country page for ES_Countries(I): a flag heading, then a table of the country's
            ' semifinal entries and a table of its final entries.
            Case "1"
                Line = Line & "<!DOCTYPE html>" & vbNewLine
                Line = Line & "<html>" & vbNewLine
                Line = Line & "<head>" & vbNewLine
                ' The title comes from ES_Countries(I).Name, so in this mode the index must
                ' address the country list.
                Line = Line & "<title>" & ES_Countries(I).Name & "</title>" & vbNewLine
                Line = Line & "<style>" & vbNewLine
                Line = Line & "table {" & vbNewLine
                Line = Line & "border-collapse: collapse;" & vbNewLine
                Line = Line & "width: 100%;" & vbNewLine
                Line = Line & "}" & vbNewLine & vbNewLine
                Line = Line & "th, td {" & vbNewLine
                Line = Line & "text-align: left;" & vbNewLine
                Line = Line & "padding: 8px;" & vbNewLine
                Line = Line & "}" & vbNewLine & vbNewLine
                Line = Line & "tr:nth-child(even){background-color: #f2f2f2}" & vbNewLine
                Line = Line & "th {" & vbNewLine
                Line = Line & "color: black;" & vbNewLine
                Line = Line & "}" & vbNewLine
                Line = Line & "</style>" & vbNewLine
                Line = Line & "</head>" & vbNewLine
                Line = Line & "<body>" & vbNewLine

                ' The flag and heading are written only when the large flag file exists, so a
                ' country without that file gets no h1 heading at all.
                If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "flags\L\" & ES_Countries(I).Name & ".gif") = True Then
                    Line = Line & "<h1> <img src=""file://" & ESDirectoryPath() & "flags\L\" & ES_Countries(I).Name & ".gif"" width=""220"" height=""140""> " & ES_Countries(I).Name & "</h1>" & vbNewLine
                Else
                End If

                ' Filter_FillTheTempList refills Main.TempFilterAndSortListView, which is then
                ' read here. The semifinal table must be read in full before the final section's
                ' call replaces the list.
                If OptSemifinalCheckBox.Checked = True Then
                    ' Mode 6 with the country name fills the list for the semifinal table; the
                    ' whole section is left out when the list comes back empty.
                    Main.Filter_FillTheTempList(6, ES_Countries(I).Name, "")
                    If Main.TempFilterAndSortListView.Items.Count > 0 Then
                        ' A blank paragraph separates each section from the one above.
                        Line = Line & "<p>&nbsp;</p>" & vbNewLine
                        Line = Line & "<font face=""" & Font & """>"
                        Line = Line & "<h2 align=""center""><u>" & GetTranslationTranslatedTextFromID("@@semifinals") & "</u></h2>" & vbNewLine
                        If OptBorderCheckBox.Checked = False Then
                            Line = Line & "<table>" & vbNewLine
                        Else
                            Line = Line & "<table border=""1"">" & vbNewLine
                        End If
                        Line = Line & "<tr>" & vbNewLine
                        Line = Line & "<th width=""5%"">" & GetTranslationTranslatedTextFromID("@@year") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@songtitle") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@artist") & "</th>" & vbNewLine
                        Line = Line & "<th width=""5%""><div align=""right"">" & GetTranslationTranslatedTextFromID("@@position") & "</th>" & vbNewLine
                        Line = Line & "<th width=""5%""><div align=""right"">" & GetTranslationTranslatedTextFromID("@@points") & "</th>" & vbNewLine
                        Line = Line & "</tr>" & vbNewLine

                        ' Rows whose first column is empty are skipped. For each other row,
                        ' SubItems(1) holds an index into ES_Entries, converted implicitly from
                        ' text, and that entry supplies every cell of the row.
                        For row = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                            If Main.TempFilterAndSortListView.Items(row).Text <> "" Then
                                Line = Line & "<tr>" & vbNewLine
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Year & "</td>" & vbNewLine
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SongTitle & "</td>" & vbNewLine
                                Line = Line & "<td>" & ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Artists) & "</td>" & vbNewLine
                                ' Position and points come from the semifinal fields here and from
                                ' the final fields in the next table.
                                Line = Line & "<td><div align=""right"">" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SemifinalPosition & "</div></td>" & vbNewLine
                                Line = Line & "<td><div align=""right"">" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SemifinalPoints & "</div></td>" & vbNewLine
                                Line = Line & "</tr>" & vbNewLine
                            End If
                        Next row

                        Line = Line & "</table>" & vbNewLine
                        ' Each section on this page opens and closes its own font element, since
                        ' this branch has none around the body.
                        Line = Line & "</font>"
                    End If
                End If

                ' Mode 7 with the country name fills the same shared list for the final table,
                ' replacing the semifinal results.
                If OptFinalCheckBox.Checked = True Then
                    Main.Filter_FillTheTempList(7, ES_Countries(I).Name, "")
                    If Main.TempFilterAndSortListView.Items.Count > 0 Then
                        Line = Line & "<p>&nbsp;</p>" & vbNewLine
                        Line = Line & "<font face=""" & Font & """>"
                        Line = Line & "<h2 align=""center""><u>" & GetTranslationTranslatedTextFromID("@@finals") & "</u></h2>" & vbNewLine
                        If OptBorderCheckBox.Checked = False Then
                            Line = Line & "<table>" & vbNewLine
                        Else
                            Line = Line & "<table border=""1"">" & vbNewLine
                        End If
                        Line = Line & "<tr>" & vbNewLine
                        Line = Line & "<th width=""5%"">" & GetTranslationTranslatedTextFromID("@@year") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@songtitle") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@artist") & "</th>" & vbNewLine
                        Line = Line & "<th width=""5%""><div align=""right"">" & GetTranslationTranslatedTextFromID("@@position") & "</th>" & vbNewLine
                        Line = Line & "<th width=""5%""><div align=""right"">" & GetTranslationTranslatedTextFromID("@@points") & "</th>" & vbNewLine
                        Line = Line & "</tr>" & vbNewLine

                        For row = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                            If Main.TempFilterAndSortListView.Items(row).Text <> "" Then
                                Line = Line & "<tr>" & vbNewLine
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Year & "</td>" & vbNewLine
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SongTitle & "</td>" & vbNewLine
                                Line = Line & "<td>" & ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Artists) & "</td>" & vbNewLine
                                Line = Line & "<td><div align=""right"">" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).FinalPosition & "</div></td>" & vbNewLine
                                Line = Line & "<td><div align=""right"">" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).FinalPoints & "</div></td>" & vbNewLine
                                Line = Line & "</tr>" & vbNewLine
                            End If
                        Next row

                        Line = Line & "</table>" & vbNewLine
                        Line = Line & "</font>"
                    End If
                End If

                Line = Line & "</body>" & vbNewLine
                Line = Line & "</html>" & vbNewLine

            ' Contest page for ES_Contests(I): a logo or text heading, then up to two semifinal
            ' tables and the final table.
            Case "2"
                Line = Line & "<!DOCTYPE html>" & vbNewLine
                Line = Line & "<html>" & vbNewLine
                Line = Line & "<head>" & vbNewLine
                ' The title uses ES_Contests(I).Year, so in this mode the index must address the
                ' contest list.
                Line = Line & "<title>Eurovision " & ES_Contests(I).Year & "</title>" & vbNewLine
                Line = Line & "<style>" & vbNewLine
                Line = Line & "table {" & vbNewLine
                Line = Line & "border-collapse: collapse;" & vbNewLine
                Line = Line & "width: 100%;" & vbNewLine
                Line = Line & "}" & vbNewLine & vbNewLine
                Line = Line & "th, td {" & vbNewLine
                Line = Line & "text-align: left;" & vbNewLine
                Line = Line & "padding: 8px;" & vbNewLine
                Line = Line & "}" & vbNewLine & vbNewLine
                Line = Line & "tr:nth-child(even){background-color: #f2f2f2}" & vbNewLine
                Line = Line & "th {" & vbNewLine
                Line = Line & "color: black;" & vbNewLine
                Line = Line & "}" & vbNewLine
                Line = Line & "</style>" & vbNewLine
                Line = Line & "</head>" & vbNewLine
                Line = Line & "<body>" & vbNewLine

                ' The logo is used only when its file exists and images are on; every other case
                ' falls back to a text heading with the year.
                If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "contests\logos\" & ES_Contests(I).Year & ".jpg") = True Then
                    If OptImagesCheckBox.Checked = True Then
                        Line = Line & "<h1 align=""center""><img src=""file://" & ESDirectoryPath() & "contests\logos\" & ES_Contests(I).Year & ".jpg"" width=""370"" height=""200""></align></h1>" & vbNewLine
                    Else
                        Line = Line & "<h1 align=""center"">Eurovision " & ES_Contests(I).Year & "</align></h1>" & vbNewLine
                    End If
                Else
                    Line = Line & "<h1 align=""center"">Eurovision " & ES_Contests(I).Year & "</align></h1>" & vbNewLine
                End If

                ' Val reads leading digits from the year text and gives 0 when there are none, so
                ' an empty or non-numeric year gets no semifinal tables. Example: "2005" gives
                ' 2005, which is above 2003, so the mode 1 and mode 2 lists are both requested;
                ' the first heading has no "#1" because 2005 is not above 2007, whereas "2010"
                ' would get "#1".
                If OptSemifinalCheckBox.Checked = True And Val(ES_Contests(I).Year) > 2003 Then
                    ' Mode 1 with the year fills the list for the first, or only, semifinal table.
                    Main.Filter_FillTheTempList(1, ES_Contests(I).Year, "")
                    If Main.TempFilterAndSortListView.Items.Count > 0 Then
                        Line = Line & "<p>&nbsp;</p>" & vbNewLine
                        Line = Line & "<font face=""" & Font & """>"
                        If Val(ES_Contests(I).Year) > 2007 Then
                            Line = Line & "<h2 align=""center""><u>" & GetTranslationTranslatedTextFromID("@@semifinal") & " #1</u></h2>" & vbNewLine
                        Else
                            Line = Line & "<h2 align=""center""><u>" & GetTranslationTranslatedTextFromID("@@semifinal") & "</u></h2>" & vbNewLine
                        End If
                        If OptBorderCheckBox.Checked = False Then
                            Line = Line & "<table>" & vbNewLine
                        Else
                            Line = Line & "<table border=""1"">" & vbNewLine
                        End If
                        Line = Line & "<tr>" & vbNewLine
                        Line = Line & "<th width=""5%"">" & GetTranslationTranslatedTextFromID("@@position") & "</th>" & vbNewLine
                        Line = Line & "<th width=""15%"">" & GetTranslationTranslatedTextFromID("@@country") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@songtitle") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@artist") & "</th>" & vbNewLine
                        Line = Line & "<th width=""5%""><div align=""right"">" & GetTranslationTranslatedTextFromID("@@points") & "</th>" & vbNewLine
                        Line = Line & "</tr>" & vbNewLine

                        For row = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                            If Main.TempFilterAndSortListView.Items(row).Text <> "" Then
                                Line = Line & "<tr>" & vbNewLine
                                ' In contest tables, position leads each row, whereas year leads
                                ' in the country tables.
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SemifinalPosition.ToString & "</td>" & vbNewLine
                                If OptImagesCheckBox.Checked = True Then
                                    Line = Line & "<td><img name=""Flag of " & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & """ src=""" & ESDirectoryPath() & "Flags/S/" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & ".gif"" width=""27"" height=""18""> " & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & "</td>" & vbNewLine
                                Else
                                    Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & "</td>" & vbNewLine
                                End If
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SongTitle & "</td>" & vbNewLine
                                Line = Line & "<td>" & ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Artists) & "</td>" & vbNewLine
                                Line = Line & "<td><div align=""right"">" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SemifinalPoints.ToString & "</div></td>" & vbNewLine
                                Line = Line & "</tr>" & vbNewLine
                            End If
                        Next row

                        Line = Line & "</table>" & vbNewLine
                    End If

                    ' Mode 2 runs whenever the semifinal block runs. If its list comes back empty,
                    ' the second table and its heading are left out.
                    Main.Filter_FillTheTempList(2, ES_Contests(I).Year, "")
                    If Main.TempFilterAndSortListView.Items.Count > 0 Then
                        Line = Line & "<p>&nbsp;</p>" & vbNewLine
                        Line = Line & "<font face=""" & Font & """>"
                        Line = Line & "<h2 align=""center""><u>" & GetTranslationTranslatedTextFromID("@@semifinal") & " #2</u></h2>" & vbNewLine
                        If OptBorderCheckBox.Checked = False Then
                            Line = Line & "<table>" & vbNewLine
                        Else
                            Line = Line & "<table border=""1"">" & vbNewLine
                        End If
                        Line = Line & "<tr>" & vbNewLine
                        Line = Line & "<th width=""5%"">" & GetTranslationTranslatedTextFromID("@@position") & "</th>" & vbNewLine
                        Line = Line & "<th width=""15%"">" & GetTranslationTranslatedTextFromID("@@country") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@songtitle") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@artist") & "</th>" & vbNewLine
                        Line = Line & "<th width=""5%""><div align=""right"">" & GetTranslationTranslatedTextFromID("@@points") & "</th>" & vbNewLine
                        Line = Line & "</tr>" & vbNewLine

                        For row = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                            If Main.TempFilterAndSortListView.Items(row).Text <> "" Then
                                Line = Line & "<tr>" & vbNewLine
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SemifinalPosition.ToString & "</td>" & vbNewLine
                                If OptImagesCheckBox.Checked = True Then
                                    Line = Line & "<td><img name=""Flag of " & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & """ src=""" & ESDirectoryPath() & "Flags/S/" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & ".gif"" width=""27"" height=""18""> " & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & "</td>" & vbNewLine
                                Else
                                    Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & "</td>" & vbNewLine
                                End If
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SongTitle & "</td>" & vbNewLine
                                Line = Line & "<td>" & ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Artists) & "</td>" & vbNewLine
                                Line = Line & "<td><div align=""right"">" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SemifinalPoints.ToString & "</div></td>" & vbNewLine
                                Line = Line & "</tr>" & vbNewLine
                            End If
                        Next row

                        Line = Line & "</table>" & vbNewLine
                    End If
                End If

                ' Mode 0 with the year fills the list for the final table; it does not depend on
                ' the year test used for semifinals.
                If OptFinalCheckBox.Checked = True Then
                    Main.Filter_FillTheTempList(0, ES_Contests(I).Year, "")
                    If Main.TempFilterAndSortListView.Items.Count > 0 Then
                        Line = Line & "<p>&nbsp;</p>" & vbNewLine
                        Line = Line & "<font face=""" & Font & """>"
                        Line = Line & "<h2 align=""center""><u>" & GetTranslationTranslatedTextFromID("@@final") & "</u></h2>" & vbNewLine
                        If OptBorderCheckBox.Checked = False Then
                            Line = Line & "<table>" & vbNewLine
                        Else
                            Line = Line & "<table border=""1"">" & vbNewLine
                        End If
                        Line = Line & "<tr>" & vbNewLine
                        Line = Line & "<th width=""5%"">" & GetTranslationTranslatedTextFromID("@@position") & "</th>" & vbNewLine
                        Line = Line & "<th width=""15%"">" & GetTranslationTranslatedTextFromID("@@country") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@songtitle") & "</th>" & vbNewLine
                        Line = Line & "<th width=""40%"">" & GetTranslationTranslatedTextFromID("@@artist") & "</th>" & vbNewLine
                        Line = Line & "<th width=""5%""><div align=""right"">" & GetTranslationTranslatedTextFromID("@@points") & "</th>" & vbNewLine
                        Line = Line & "</tr>" & vbNewLine

                        For row = 0 To Main.TempFilterAndSortListView.Items.Count - 1
                            If Main.TempFilterAndSortListView.Items(row).Text <> "" Then
                                Line = Line & "<tr>" & vbNewLine
                                ' Final position and points are used here in place of the
                                ' semifinal fields in the tables above.
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).FinalPosition.ToString & "</td>" & vbNewLine
                                If OptImagesCheckBox.Checked = True Then
                                    Line = Line & "<td><img name=""Flag of " & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & """ src=""" & ESDirectoryPath() & "Flags/S/" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & ".gif"" width=""27"" height=""18""> " & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & "</td>" & vbNewLine
                                Else
                                    Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Country & "</td>" & vbNewLine
                                End If
                                Line = Line & "<td>" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).SongTitle & "</td>" & vbNewLine
                                Line = Line & "<td>" & ConvertSyntelestisIDStringToNormalStringAll(ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).Artists) & "</td>" & vbNewLine
                                Line = Line & "<td><div align=""right"">" & ES_Entries(Main.TempFilterAndSortListView.Items(row).SubItems(1).Text).FinalPoints.ToString & "</div></td>" & vbNewLine
                                Line = Line & "</tr>" & vbNewLine
                            End If
                        Next row

                        Line = Line & "</table>" & vbNewLine
                    End If
                End If

                Line = Line & "</body>" & vbNewLine
                Line = Line & "</html>" & vbNewLine

        End Select

        ' Every call overwrites print.htm in ESDirectoryPath() with the whole page, written as
        ' UTF-16 with a byte order mark by Encoding.Unicode. All three page kinds write to this
        ' same file.
        System.IO.File.WriteAllText(ESDirectoryPath() & "print.htm", Line, System.Text.Encoding.Unicode)
        ' Navigation is asynchronous, so printing or previewing right after this call may act on
        ' the previous page until the new one finishes loading.
        PrintWebBrowser.Navigate(New Uri("file://" & ESDirectoryPath() & "print.htm"))

        Return True

    End Function

    ''' <summary>
    ''' Rebuilds the page with the current options. The False result for a missing record or font is
    ''' ignored, which leaves the old page shown.
    ''' </summary>
    Private Sub OptRefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptRefreshButton.Click

        PrintProcedureDone()

    End Sub

    ''' <summary>
    ''' Preview and print act on the document loaded in the browser, not on the current options, so
    ''' option changes need a refresh first.
    ''' </summary>
    Private Sub PrintPreviewToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles PrintPreviewToolStripButton.Click

        PrintWebBrowser.ShowPrintPreviewDialog()

    End Sub

    ''' <summary>
    ''' Uses the browser's own print dialog, so printer choice and page setup come from it.
    ''' </summary>
    Private Sub PrintToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStripButton.Click

        PrintWebBrowser.ShowPrintDialog()

    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog hides it and returns Cancel to the
    ''' caller; the form is not disposed here.
    ''' </summary>
    Private Sub ExitToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripButton.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

End Class
