' Loads the program's XML data files into the shared ES_ collections, and provides small helpers
' for delimited name strings, notes file paths, date display and video embed markup. ImportAll
' first empties the seven main collections. It then streams data.es5 element by element into
' names, countries, contests, entries and scoresheets, and reads userdata.es5 after that. The Rate
' elements in userdata.es5 change entries that are already loaded, so that file must come second.
' ImportUpdateEntries fills the two update lists from a separate file under Adminfiles. Every file
' path here is built on ESDirectoryPath, and the three notes-path functions create a missing .rtf
' from Main.CreateNotesRichTextBox only when asked.
Imports System.Xml

Partial Module ES5

    ''' <summary>
    ''' Returns one field of a pipe-separated string, counting from zero: "a|b|c" with index 1 gives
    ''' "b". A string with no pipe is a single field at index 0. An index at or past the field count
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Public Function SyntelestisFileStringToListItemString(thenamestring As String, theindex As Byte) As String
        Return thenamestring.Split("|"c)(theindex)
    End Function

    ''' <summary>
    ''' Returns the text before the first comma, or the whole string if it has no comma:
    ''' "Surname,Given" gives "Surname". Nothing is trimmed.
    ''' </summary>
    Public Function GetSyntelestisSurname(thenamewithcomma As String) As String
        Return thenamewithcomma.Split(","c)(0)

    End Function

    ''' <summary>
    ''' Returns the text between the first and second comma. With no comma it returns an empty
    ''' string. Spaces are kept, so "Surname, Given" gives " Given", and "A,B,C" gives "B" with the
    ''' third part dropped.
    ''' </summary>
    Public Function GetSyntelestisFirstname(thenamewithcomma As String) As String
        Dim nameparts() As String
        nameparts = thenamewithcomma.Split(","c)
        ' Split always yields at least one part, so more than one part means at least one comma
        ' was present.
        If nameparts.Count > 1 Then
            Return nameparts(1)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Joins the array's elements with "|", which is the reverse of the splitting done by
    ''' SyntelestisFileStringToListItemString. For example, {"a","b","c"} gives "a|b|c", and a
    ''' one-element array gives just that element. The elements are read through the untyped Array,
    ''' so each one is converted to String when concatenated.
    ''' </summary>
    Public Function PutSyntelestisFilestringFromArray(thesyntelestes As Array) As String
        ' An empty array gives an empty string before the loop runs.
        If thesyntelestes.Length = 0 Then
            Return ""
        End If
        Dim theresult As String = ""
        For i = 0 To thesyntelestes.Length - 1
            ' The first element is taken as-is, so the result has no leading separator; each later
            ' element is preceded by one "|".
            If i = 0 Then
                theresult = thesyntelestes(i)
            Else
                theresult = theresult & "|" & thesyntelestes(i)
            End If
        Next
        Return theresult
    End Function

    ''' <summary>
    ''' Builds the same pipe-separated string as PutSyntelestisFilestringFromArray, but from the
    ''' items of a ListBox in display order. Each item is converted to String when it is
    ''' concatenated. An empty list gives an empty string.
    ''' </summary>
    Public Function PutSyntelestisFilestringFromListboxOld(thesyntelestes As ListBox) As String
        If thesyntelestes.Items.Count = 0 Then
            Return ""
        End If
        Dim theresult As String = ""
        For i = 0 To thesyntelestes.Items.Count - 1
            If i = 0 Then
                theresult = thesyntelestes.Items.Item(i)
            Else
                theresult = theresult & "|" & thesyntelestes.Items.Item(i)
            End If
        Next
        Return theresult
    End Function

    ''' <summary>
    ''' For each ListView row, takes the text of the sub-item at indexcolumn and uses it as a key
    ''' into ES_Names. It then appends that record's ID, and the IDs are separated by commas, not
    ''' pipes. For example, two rows whose key texts map to IDs 12 and 40 give "12,40". Every row
    ''' must have a sub-item at indexcolumn, and its text must be a valid key for ES_Names.
    ''' </summary>
    Public Function CreateNameStringFromListview(thesyntelestes As ListView, indexcolumn As Byte) As String
        If thesyntelestes.Items.Count = 0 Then
            Return ""
        End If
        Dim theresult As String = ""
        For i = 0 To thesyntelestes.Items.Count - 1
            If i = 0 Then
                ' The first ID is written without a separator, so the result never starts with a
                ' comma.
                theresult = ES_Names(thesyntelestes.Items.Item(i).SubItems(indexcolumn).Text).ID
            Else
                theresult = theresult & "," & ES_Names(thesyntelestes.Items.Item(i).SubItems(indexcolumn).Text).ID
            End If
        Next
        Return theresult
    End Function

    ''' <summary>
    ''' Builds a 560 by 315 iframe that embeds the video with the given id.
    ''' </summary>
    Public Function CreateYoutubeEmbeddedCode(youtubeid As String, Optional startfrom As Integer = 0) As String
        ' A start of 0 leaves out the start query parameter entirely.
        If startfrom = 0 Then
            Return "<iframe width=""560"" height=""315"" src=""https://www.youtube.com/embed/" & youtubeid & """ frameborder=""0"" allow=""accelerometer; autoplay; encrypted-media; gyroscope; picture-in-picture"" allowfullscreen></iframe>"
        Else
            ' Any other value is appended as a start offset in seconds. A value of 90 makes the
            ' source end in "?start=90".
            Return "<iframe width=""560"" height=""315"" src=""https://www.youtube.com/embed/" & youtubeid & "?start=" & startfrom.ToString & """ frameborder=""0"" allow=""accelerometer; autoplay; encrypted-media; gyroscope; picture-in-picture"" allowfullscreen></iframe>"
        End If
    End Function

    ''' <summary>
    ''' Formats a contest date for display, using the current culture for every format.
    ''' </summary>
    Public Function GetRealContestDate(thedate As Date, mode As Byte) As String
        ' Year 1900 is the marker that ImportAll stores (1 January 1900) when a date attribute is
        ' missing. Any date in that year shows as "-" whatever the mode.
        If thedate.Year = 1900 Then
            Return "-"
        Else
            ' Mode 1 gives the long date form and mode 2 the short date form. Any other mode uses
            ' Date.ToString, which also includes the time.
            Select Case mode
                Case 1
                    Return thedate.ToLongDateString
                Case 2
                    Return thedate.ToShortDateString
                Case Else
                    Return thedate.ToString
            End Select
        End If
    End Function

    ''' <summary>
    ''' Returns the full path of the notes .rtf for a contest year, or an empty string if there is
    ''' none. With createit set, a missing file is created first.
    ''' </summary>
    Public Function GetContestNotesFilename(theyear As String, Optional createit As Boolean = False) As String
        ' An empty year would produce a file named just ".rtf", so it returns an empty string
        ' before any disk access.
        If theyear = "" Then
            Return ""
        End If
        ' The existence check and the returned path are both built from the same expression. A
        ' change to the folder layout must update all of them together.
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Contests\Info\" & theyear & ".rtf") Then
            Return ESDirectoryPath() & "Contests\Info\" & theyear & ".rtf"
        Else
            ' The new file holds whatever Main.CreateNotesRichTextBox contains at this moment.
            ' Nothing here creates the Contests\Info folder, so it must already exist, or SaveFile
            ' throws and the catch below runs.
            If createit = True Then
                Try
                    Main.CreateNotesRichTextBox.SaveFile(ESDirectoryPath() & "Contests\Info\" & theyear & ".rtf")
                    Return ESDirectoryPath() & "Contests\Info\" & theyear & ".rtf"
                Catch ex As Exception
                    ' On failure the error is shown to the user with a translated title, and the
                    ' empty string tells the caller that no file is available.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
                    Return ""
                End Try
            Else
                Return ""
            End If
        End If
    End Function

    ''' <summary>
    ''' Same contract as GetContestNotesFilename, keyed by country under Flags\Info. The difference
    ''' is that the folder is created when it is missing.
    ''' </summary>
    Public Function GetCountryNotesFilename(thecountry As String, Optional createit As Boolean = False) As String
        If thecountry = "" Then
            Return ""
        End If
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Flags\Info\" & thecountry & ".rtf") Then
            Return ESDirectoryPath() & "Flags\Info\" & thecountry & ".rtf"
        Else
            If createit = True Then
                Try
                    ' Creating the Info folder first lets SaveFile succeed on a fresh install.
                    ' CreateDirectory also creates any missing parent folders.
                    If My.Computer.FileSystem.DirectoryExists(ESDirectoryPath() & "Flags\Info") = False Then
                        My.Computer.FileSystem.CreateDirectory(ESDirectoryPath() & "Flags\Info\")
                    End If
                    ' Saves the current contents of the shared Main.CreateNotesRichTextBox as the
                    ' new notes file, then returns its path.
                    Main.CreateNotesRichTextBox.SaveFile(ESDirectoryPath() & "Flags\Info\" & thecountry & ".rtf")
                    Return ESDirectoryPath() & "Flags\Info\" & thecountry & ".rtf"
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
                    Return ""
                End Try
            Else
                Return ""
            End If
        End If
    End Function

    ''' <summary>
    ''' Notes for one entry live in a per-country folder, at
    ''' Countries\&lt;country&gt;\Info\&lt;year&gt;.rtf. The same three outcomes apply: the existing
    ''' path, a newly created file when createit is set, or an empty string.
    ''' </summary>
    Public Function GetEntryNotesFilename(theyear As String, thecountry As String, Optional createit As Boolean = False) As String
        ' Either key being empty returns an empty string. Or evaluates both tests, which is
        ' harmless here because both are plain string comparisons.
        If theyear = "" Or thecountry = "" Then
            Return ""
        End If
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Countries\" & thecountry & "\Info\" & theyear & ".rtf") Then
            Return ESDirectoryPath() & "Countries\" & thecountry & "\Info\" & theyear & ".rtf"
        Else
            If createit = True Then
                Try
                    ' Only the Info folder is checked, but CreateDirectory also builds the
                    ' Countries\<country> part if that is missing.
                    If My.Computer.FileSystem.DirectoryExists(ESDirectoryPath() & "Countries\" & thecountry & "\Info\") = False Then
                        My.Computer.FileSystem.CreateDirectory(ESDirectoryPath() & "Countries\" & thecountry & "\Info\")
                    End If
                    Main.CreateNotesRichTextBox.SaveFile(ESDirectoryPath() & "Countries\" & thecountry & "\Info\" & theyear & ".rtf")
                    Return ESDirectoryPath() & "Countries\" & thecountry & "\Info\" & theyear & ".rtf"
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
                    Return ""
                End Try
            Else
                Return ""
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the application folder with exactly one trailing backslash, so callers can append
    ''' relative names such as "data.es5" directly. For example, "C:\App" gives "C:\App\", and a
    ''' path already ending in "\" is returned unchanged.
    ''' </summary>
    Public Function ESDirectoryPath() As String
        If Right(My.Application.Info.DirectoryPath, 1) = "\" Then
            Return My.Application.Info.DirectoryPath
        Else
            Return My.Application.Info.DirectoryPath & "\"
        End If
    End Function

    ''' <summary>
    ''' Rebuilds all in-memory data from disk. If a file is absent, the collections it feeds stay
    ''' empty rather than keeping old contents.
    ''' </summary>
    Public Sub ImportAll()
        ' Clearing everything first means repeated calls do not duplicate records, because each
        ' Add below appends.
        ES_Contests.Clear()
        ES_Countries.Clear()
        ES_Entries.Clear()
        ES_Multimedia.Clear()
        ES_Links.Clear()
        ES_Names.Clear()
        ES_Scoresheets.Clear()
        ' data.es5 is read before userdata.es5. Later steps look up entries by year and country,
        ' so those entries must already be in ES_Entries.
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "data.es5") Then
            Dim readerES5 As XmlReader
            ' Setting XmlResolver to Nothing stops the reader from fetching any external DTD or
            ' entity that the file refers to.
            readerES5 = New XmlTextReader(ESDirectoryPath() & "data.es5") With {.XmlResolver = Nothing}
            ' Each file read here is closed in Finally, also when reading it throws.
            Try
                ' Reads forward through every node. Elements are matched by name alone, so their
                ' nesting and position in the file do not matter.
                While (readerES5.Read())
                    If readerES5.NodeType = XmlNodeType.Element Then
                        If readerES5.Name = "Name" Then
                            ' Elements without attributes are skipped. Here ID, Surname and
                            ' Firstname are always read, and the later fields are optional.
                            If readerES5.AttributeCount > 0 Then
                                Dim newname As New SyntelestisNameStructure
                                With newname
                                    readerES5.MoveToAttribute("ID")
                                    .ID = readerES5.Value
                                    readerES5.MoveToAttribute("Surname")
                                    .Surname = readerES5.Value
                                    readerES5.MoveToAttribute("Firstname")
                                    .FirstName = readerES5.Value
                                    ' Each optional attribute is read only when the element has
                                    ' more attributes than that field's position in the list.
                                    ' Older files with fewer attributes therefore get an empty
                                    ' string for every field they lack.
                                    If readerES5.AttributeCount > 3 Then
                                        readerES5.MoveToAttribute("Image")
                                        .Image = readerES5.Value
                                    Else
                                        .Image = ""
                                    End If
                                    If readerES5.AttributeCount > 4 Then
                                        readerES5.MoveToAttribute("InfoText")
                                        .InfoText = readerES5.Value
                                    Else
                                        .InfoText = ""
                                    End If
                                    If readerES5.AttributeCount > 5 Then
                                        readerES5.MoveToAttribute("OfficialURL")
                                        .OfficialURL = readerES5.Value
                                    Else
                                        .OfficialURL = ""
                                    End If
                                    If readerES5.AttributeCount > 6 Then
                                        readerES5.MoveToAttribute("FacebookURL")
                                        .FacebookURL = readerES5.Value
                                    Else
                                        .FacebookURL = ""
                                    End If
                                    If readerES5.AttributeCount > 7 Then
                                        readerES5.MoveToAttribute("TwitterURL")
                                        .TwitterURL = readerES5.Value
                                    Else
                                        .TwitterURL = ""
                                    End If
                                    If readerES5.AttributeCount > 8 Then
                                        readerES5.MoveToAttribute("InstagramURL")
                                        .InstagramURL = readerES5.Value
                                    Else
                                        .InstagramURL = ""
                                    End If
                                End With
                                ' Names are appended in file order. CreateNameStringFromListview
                                ' later looks these records up by key and reads their ID.
                                ES_Names.Add(newname)
                            End If
                        End If
                        If readerES5.Name = "Country" Then
                            If readerES5.AttributeCount > 0 Then
                                Dim newcountry As New CountryStructure
                                With newcountry
                                    ' Name is read unconditionally. Capital and Population are
                                    ' filled only when a second or third attribute exists, and are
                                    ' otherwise empty.
                                    readerES5.MoveToAttribute("Name")
                                    .Name = readerES5.Value
                                    If readerES5.AttributeCount > 1 Then
                                        readerES5.MoveToAttribute("Capital")
                                        .Capital = readerES5.Value
                                    Else
                                        .Capital = ""
                                    End If
                                    If readerES5.AttributeCount > 2 Then
                                        readerES5.MoveToAttribute("Population")
                                        .Population = readerES5.Value
                                    Else
                                        .Population = ""
                                    End If
                                End With
                                ES_Countries.Add(newcountry)
                            End If
                        End If
                        If readerES5.Name = "Contest" Then
                            If readerES5.AttributeCount > 0 Then
                                Dim newcontest As New ContestStructure
                                With newcontest
                                    readerES5.MoveToAttribute("Year")
                                    ' Year is kept as the string from the file, and it serves as
                                    ' the key that entries, scoresheets and notes files use.
                                    .Year = readerES5.Value
                                    If readerES5.AttributeCount > 1 Then
                                        readerES5.MoveToAttribute("City")
                                        .City = readerES5.Value
                                    Else
                                        .City = ""
                                    End If
                                    If readerES5.AttributeCount > 2 Then
                                        readerES5.MoveToAttribute("SemifinalDate")
                                        ' The SemifinalDate attribute fills SemifinalDate1 through
                                        ' ConvertToDate.
                                        .SemifinalDate1 = ConvertToDate(readerES5.Value)
                                    Else
                                        ' 1 January 1900 is the "no date" marker that
                                        ' GetRealContestDate shows as "-".
                                        .SemifinalDate1 = DateSerial(1900, 1, 1)
                                    End If
                                    If readerES5.AttributeCount > 3 Then
                                        readerES5.MoveToAttribute("FinalDate")
                                        ' FinalDate is converted the same way and falls back to
                                        ' the same 1900 marker when the attribute is absent.
                                        .FinalDate = ConvertToDate(readerES5.Value)
                                    Else
                                        .FinalDate = DateSerial(1900, 1, 1)
                                    End If
                                    If readerES5.AttributeCount > 4 Then
                                        readerES5.MoveToAttribute("Venue")
                                        .Venue = readerES5.Value
                                    Else
                                        .Venue = ""
                                    End If
                                    If readerES5.AttributeCount > 5 Then
                                        readerES5.MoveToAttribute("Presenters")
                                        .Presenters = readerES5.Value
                                    Else
                                        .Presenters = ""
                                    End If
                                    If readerES5.AttributeCount > 6 Then
                                        readerES5.MoveToAttribute("FinalAct")
                                        .FinalAct = readerES5.Value
                                    Else
                                        .FinalAct = ""
                                    End If
                                    ' A stored 1900-01-01 marks a contest without a second semifinal.
                                    ' A file without the attribute gets two days after the first
                                    ' semifinal: 14 May 2019 gives 16 May 2019.
                                    If readerES5.AttributeCount > 7 Then
                                        readerES5.MoveToAttribute("SemifinalDate2")
                                        .SemifinalDate2 = ConvertToDate(readerES5.Value)
                                    Else
                                        ' If the date addition fails, the 1900 marker is stored
                                        ' instead.
                                        Try
                                            .SemifinalDate2 = DateAdd(DateInterval.Day, 2, .SemifinalDate1)
                                        Catch ex As Exception
                                            .SemifinalDate2 = DateSerial(1900, 1, 1)
                                        End Try
                                    End If
                                End With
                                ' Each contest is appended in file order, with no check for
                                ' duplicate years.
                                ES_Contests.Add(newcontest)
                            End If
                        End If
                        If readerES5.Name = "Entry" Then
                            If readerES5.AttributeCount > 0 Then
                                Dim newentry As New EntryStructure
                                With newentry
                                    ' Year and Country are read unconditionally, and together they
                                    ' identify the entry for Rate lookups and entry notes files.
                                    readerES5.MoveToAttribute("Year")
                                    .Year = readerES5.Value
                                    readerES5.MoveToAttribute("Country")
                                    .Country = readerES5.Value
                                    If readerES5.AttributeCount > 2 Then
                                        readerES5.MoveToAttribute("SongTitle")
                                        .SongTitle = readerES5.Value
                                    Else
                                        .SongTitle = ""
                                    End If
                                    If readerES5.AttributeCount > 3 Then
                                        ' The attribute names differ from the field names: Artist
                                        ' fills Artists, Composer fills Composers and Lyricist
                                        ' fills Lyricists.
                                        readerES5.MoveToAttribute("Artist")
                                        .Artists = readerES5.Value
                                    Else
                                        .Artists = ""
                                    End If
                                    If readerES5.AttributeCount > 4 Then
                                        readerES5.MoveToAttribute("Composer")
                                        .Composers = readerES5.Value
                                    Else
                                        .Composers = ""
                                    End If
                                    If readerES5.AttributeCount > 5 Then
                                        readerES5.MoveToAttribute("Lyricist")
                                        .Lyricists = readerES5.Value
                                    Else
                                        .Lyricists = ""
                                    End If
                                    If readerES5.AttributeCount > 6 Then
                                        ' Semifinal fields use ConvertToByte for number,
                                        ' appearance order and position, and ConvertToInteger for
                                        ' points. Missing ones default to 0.
                                        readerES5.MoveToAttribute("SemifinalNumber")
                                        .SemifinalNumber = ConvertToByte(readerES5.Value)
                                    Else
                                        .SemifinalNumber = 0
                                    End If
                                    If readerES5.AttributeCount > 7 Then
                                        readerES5.MoveToAttribute("AppearSemi")
                                        .SemifinalAppear = ConvertToByte(readerES5.Value)
                                    Else
                                        .SemifinalAppear = 0
                                    End If
                                    If readerES5.AttributeCount > 8 Then
                                        readerES5.MoveToAttribute("PositionSemi")
                                        .SemifinalPosition = ConvertToByte(readerES5.Value)
                                    Else
                                        .SemifinalPosition = 0
                                    End If
                                    If readerES5.AttributeCount > 9 Then
                                        readerES5.MoveToAttribute("PointsSemi")
                                        .SemifinalPoints = ConvertToInteger(readerES5.Value)
                                    Else
                                        .SemifinalPoints = 0
                                    End If
                                    ' The final-round results are read from the attributes named
                                    ' Appear, Position and Points. They are filled only for
                                    ' elements with more than ten, eleven or twelve attributes
                                    ' respectively.
                                    If readerES5.AttributeCount > 10 Then
                                        readerES5.MoveToAttribute("Appear")
                                        .FinalAppear = ConvertToByte(readerES5.Value)
                                    Else
                                        .FinalAppear = 0
                                    End If
                                    If readerES5.AttributeCount > 11 Then
                                        readerES5.MoveToAttribute("Position")
                                        .FinalPosition = ConvertToByte(readerES5.Value)
                                    Else
                                        .FinalPosition = 0
                                    End If
                                    If readerES5.AttributeCount > 12 Then
                                        readerES5.MoveToAttribute("Points")
                                        .FinalPoints = ConvertToInteger(readerES5.Value)
                                    Else
                                        .FinalPoints = 0
                                    End If
                                    ' Rate always starts at 0 here. Only the Rate elements of
                                    ' userdata.es5 set it, after this file has been read.
                                    .Rate = 0
                                End With
                                ES_Entries.Add(newentry)
                            End If
                        End If
                        If readerES5.Name = "ScoresheetEntry" Then
                            If readerES5.AttributeCount > 0 Then
                                ' All six scoresheet attributes are read without count checks, so
                                ' there is no default for any of them.
                                Dim newscore As New ScoresheetsStructure
                                With newscore
                                    readerES5.MoveToAttribute("Year")
                                    .Year = readerES5.Value
                                    readerES5.MoveToAttribute("CountryG")
                                    ' CountryG is the country giving the points and CountryR the
                                    ' country receiving them, for the given year and Type.
                                    .CountryGive = readerES5.Value
                                    readerES5.MoveToAttribute("CountryR")
                                    .CountryReceive = readerES5.Value
                                    readerES5.MoveToAttribute("Points")
                                    .Points = readerES5.Value
                                    readerES5.MoveToAttribute("Type")
                                    .Type = readerES5.Value
                                    readerES5.MoveToAttribute("Participation")
                                    .Participation = readerES5.Value
                                End With
                                ES_Scoresheets.Add(newscore)
                            End If
                        End If
                    End If
                End While
            Finally
                readerES5.Close()
            End Try
        End If
        ' userdata.es5 holds the user's multimedia items, links and ratings. It is read with the
        ' same reader settings and the same close-in-Finally pattern.
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "userdata.es5") Then
            Dim readerES5 As XmlReader
            readerES5 = New XmlTextReader(ESDirectoryPath() & "userdata.es5") With {.XmlResolver = Nothing}
            Try
                While (readerES5.Read())
                    If readerES5.NodeType = XmlNodeType.Element Then
                        If readerES5.Name = "Multimedia" Then
                            If readerES5.AttributeCount > 0 Then
                                Dim newmulti As New MultimediaStructure
                                With newmulti
                                    ' Year, Country, Type, Link, Description and StartFrom are
                                    ' read without checks. Order and Image are optional and
                                    ' default to 0 and an empty string.
                                    readerES5.MoveToAttribute("Year")
                                    .Year = readerES5.Value
                                    readerES5.MoveToAttribute("Country")
                                    .Country = readerES5.Value
                                    readerES5.MoveToAttribute("Type")
                                    .Type = ConvertToByte(readerES5.Value)
                                    readerES5.MoveToAttribute("Link")
                                    .Link = readerES5.Value
                                    readerES5.MoveToAttribute("Description")
                                    .Description = readerES5.Value
                                    readerES5.MoveToAttribute("StartFrom")
                                    ' StartFrom is kept as an integer offset. It matches the
                                    ' optional start argument of CreateYoutubeEmbeddedCode, where
                                    ' 0 means no offset.
                                    .StartFrom = ConvertToInteger(readerES5.Value)
                                    If readerES5.AttributeCount > 6 Then
                                        readerES5.MoveToAttribute("Order")
                                        .Order = ConvertToInteger(readerES5.Value)
                                    Else
                                        .Order = 0
                                    End If
                                    If readerES5.AttributeCount > 7 Then
                                        readerES5.MoveToAttribute("Image")
                                        .Image = readerES5.Value
                                    Else
                                        .Image = ""
                                    End If
                                End With
                                ES_Multimedia.Add(newmulti)
                            End If
                        End If
                        If readerES5.Name = "Link" Then
                            If readerES5.AttributeCount > 0 Then
                                Dim newlink As New LinksStructure
                                With newlink
                                    ' All six link attributes, including Order, are read without
                                    ' count checks.
                                    readerES5.MoveToAttribute("Year")
                                    .Year = readerES5.Value
                                    readerES5.MoveToAttribute("Country")
                                    .Country = readerES5.Value
                                    readerES5.MoveToAttribute("URL")
                                    .URL = readerES5.Value
                                    readerES5.MoveToAttribute("Description")
                                    .Description = readerES5.Value
                                    readerES5.MoveToAttribute("Image")
                                    .Image = readerES5.Value
                                    readerES5.MoveToAttribute("Order")
                                    .Order = readerES5.Value
                                End With
                                ES_Links.Add(newlink)
                            End If
                        End If
                        ' Rate elements do not create records. They find the matching entry loaded
                        ' from data.es5 and overwrite its Rate, so they depend on data.es5 having
                        ' been read first.
                        If readerES5.Name = "Rate" Then
                            If readerES5.AttributeCount > 0 Then
                                Dim year, country As String
                                ' The locals start as empty strings and are then overwritten by
                                ' the Year and Country attributes.
                                year = ""
                                country = ""
                                readerES5.MoveToAttribute("Year")
                                year = readerES5.Value
                                readerES5.MoveToAttribute("Country")
                                country = readerES5.Value
                                readerES5.MoveToAttribute("Rate")
                                ' The entry index comes from GetEntryIndexbyYearAndCountry using
                                ' the year and country just read. The rating is stored as a Byte.
                                ES_Entries(GetEntryIndexbyYearAndCountry(year, country)).Rate = ConvertToByte(readerES5.Value)
                            End If
                        End If
                    End If
                End While
            Finally
                readerES5.Close()
            End Try
        End If
    End Sub

    Public Sub ImportUpdateEntries()
        ' Both update lists are cleared here before reading.
        ES_MultimediaUpdate.Clear()
        ES_LinksUpdate.Clear()
        ' If the update file is missing, both lists stay empty after the clear above.
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Adminfiles\userupdate.es5") Then
            Dim readerES5 As XmlReader
            ' Uses the same reader setup as ImportAll, with external resolution off, and the
            ' reader is closed in Finally.
            readerES5 = New XmlTextReader(ESDirectoryPath() & "Adminfiles\userupdate.es5") With {.XmlResolver = Nothing}
            Try
                While (readerES5.Read())
                    If readerES5.NodeType = XmlNodeType.Element Then
                        If readerES5.Name = "MultimediaUpdate" Then
                            If readerES5.AttributeCount > 0 Then
                                Dim newmulti As New MultimediaUpdateStructure
                                With newmulti
                                    readerES5.MoveToAttribute("Year")
                                    .Year = readerES5.Value
                                    readerES5.MoveToAttribute("Country")
                                    .Country = readerES5.Value
                                    readerES5.MoveToAttribute("Action")
                                    ' Action is stored as the raw string from the file, and this
                                    ' loader does not check its value.
                                    .Action = readerES5.Value
                                    readerES5.MoveToAttribute("Type")
                                    .Type = ConvertToByte(readerES5.Value)
                                    readerES5.MoveToAttribute("Link")
                                    .Link = readerES5.Value
                                    readerES5.MoveToAttribute("Description")
                                    .Description = readerES5.Value
                                    readerES5.MoveToAttribute("StartFrom")
                                    .StartFrom = ConvertToInteger(readerES5.Value)
                                    ' Image is the only optional attribute here and is read when more
                                    ' than the seven above are present.
                                    If readerES5.AttributeCount > 7 Then
                                        readerES5.MoveToAttribute("Image")
                                        .Image = readerES5.Value
                                    Else
                                        .Image = ""
                                    End If
                                End With
                                ES_MultimediaUpdate.Add(newmulti)
                            End If
                        End If
                        If readerES5.Name = "LinkUpdate" Then
                            If readerES5.AttributeCount > 0 Then
                                Dim newlink As New LinksUpdateStructure
                                With newlink
                                    ' All six LinkUpdate attributes, including Image and Action,
                                    ' are read without count checks. There is no Order field here,
                                    ' unlike the Link records in userdata.es5.
                                    readerES5.MoveToAttribute("Year")
                                    .Year = readerES5.Value
                                    readerES5.MoveToAttribute("Country")
                                    .Country = readerES5.Value
                                    readerES5.MoveToAttribute("URL")
                                    .URL = readerES5.Value
                                    readerES5.MoveToAttribute("Description")
                                    .Description = readerES5.Value
                                    readerES5.MoveToAttribute("Image")
                                    .Image = readerES5.Value
                                    readerES5.MoveToAttribute("Action")
                                    .Action = readerES5.Value
                                End With
                                ' Link updates are appended in file order, after the multimedia
                                ' updates that appear earlier in the same file.
                                ES_LinksUpdate.Add(newlink)
                            End If
                        End If
                    End If
                End While
            Finally
                readerES5.Close()
            End Try
        End If
    End Sub

End Module
