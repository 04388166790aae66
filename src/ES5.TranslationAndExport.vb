' Loads and saves the program's language strings and its two XML databases, and supplies small
' converters for times, numbers, dates and flag images. Translation text comes from the langs
' folder into TranslationList: the English file first defines every ID, then the chosen language
' fills in the translations, and ExportTranslation writes both back out. ExportAll writes the
' shared ES_ lists to a data file and a user-data file, and ExportUpdateEntries writes pending
' multimedia and link changes to an update file. Each of these exporters writes a .tmp file,
' closes it, and only then copies it over the target. The date helper reads back the MM/dd/yyyy
' form that ExportAll writes.
Imports System.Globalization
Imports System.Windows.Forms
Imports System.Xml
Imports System.IO
Imports System.Text

Partial Module ES5
    'TRANSLATION

    Public Sub ImportTranslation(languagename As String)
        ' The same reader variable is reused for the English file and then for the chosen language
        ' file.
        Dim reader As XmlReader

        ' The list is rebuilt from scratch on each call, so the English file must load before any
        ' translated text can be attached.
        TranslationList.Clear()

        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "langs\English.e5l") Then
            ' Setting XmlResolver to Nothing stops the reader from resolving external DTDs or
            ' entities named in the file.
            reader = New XmlTextReader(ESDirectoryPath() & "langs\English.e5l") With {.XmlResolver = Nothing}
            ' Each file read here is closed in Finally, also when reading it throws.
            Try
                While reader.Read
                    If reader.NodeType = XmlNodeType.Element Then
                        ' The Header element holds the file version, which is kept so
                        ' ExportTranslation can write it back unchanged.
                        If reader.Name = "Header" Then
                            If reader.AttributeCount > 0 Then
                                reader.MoveToAttribute("Version")
                                EnglishTranslationVersion = reader.Value
                            End If
                        End If
                        ' Every Line element becomes one list entry with an empty translation.
                        ' This fixes the set of IDs the second file may fill in.
                        If reader.Name = "Line" Then
                            If reader.AttributeCount > 0 Then
                                Dim mytranslation As New TranslationStructure
                                With mytranslation
                                    reader.MoveToAttribute("ID") : .ID = reader.Value
                                    reader.MoveToAttribute("Text") : .OriginalText = reader.Value
                                    .TranslatedText = ""
                                End With
                                TranslationList.Add(mytranslation)
                            End If
                        End If
                    End If
                End While
            Finally
                reader.Close()
            End Try
        Else
            ' Without the English file there are no IDs to look up, so the application stops with
            ' End instead of continuing.
            MsgBox("English translation file not found. Please reinstall application", MsgBoxStyle.Critical, "Error")
            End
        End If

        ' For English the list is already complete, because its original texts serve as the
        ' displayed strings.
        If languagename <> "English" Then
            If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "langs\" & languagename & ".e5l") Then
                reader = New XmlTextReader(ESDirectoryPath() & "langs\" & languagename & ".e5l") With {.XmlResolver = Nothing}
                Try
                    While reader.Read
                        If reader.NodeType = XmlNodeType.Element Then
                            If reader.Name = "Header" Then
                                If reader.AttributeCount > 0 Then
                                    ' Creator and Flag are kept so ExportTranslation can write
                                    ' them into the language file's header again.
                                    reader.MoveToAttribute("Creator") : TranslationCreator = reader.Value
                                    reader.MoveToAttribute("Flag") : TranslationFlag = reader.Value
                                End If
                            End If
                            If reader.Name = "Line" Then
                                If reader.AttributeCount > 0 Then
                                    Dim lineid As String
                                    Dim linetext As String
                                    reader.MoveToAttribute("ID") : lineid = reader.Value
                                    reader.MoveToAttribute("Text") : linetext = reader.Value
                                    ' Each translated line is matched by ID to the entry the
                                    ' English file created, so the order of lines in the two files
                                    ' does not matter.
                                    TranslationList(GetTranslationIndexByID(lineid)).TranslatedText = linetext
                                End If
                            End If
                        End If
                    End While
                Finally
                    reader.Close()
                End Try
            Else
                ' The English texts loaded above stay in place, so the program still runs with
                ' empty translations.
                MsgBox(languagename & " translation file not found. Default language set to English", MsgBoxStyle.Critical, "Error")
            End If
        End If

    End Sub

    Public Sub ExportTranslation(languagename As String)
        ' With an empty list nothing is written, so an export before any import cannot overwrite
        ' the language files with empty ones.
        If TranslationList.Count = 0 Then Exit Sub
        Dim encoding As New UnicodeEncoding
        Dim writer As XmlTextWriter
        Dim i As Integer
        Try
            ' The English file is always rewritten from OriginalText, whichever language is being
            ' exported, using UTF-16 encoding.
            writer = New XmlTextWriter(ESDirectoryPath() & "langs\English.e5l", encoding)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 3
            writer.WriteStartDocument()
            writer.WriteStartElement("ES5TranslationFile")

            writer.WriteStartElement("Header")
            writer.WriteAttributeString("Version", EnglishTranslationVersion)
            writer.WriteAttributeString("Creator", "Alex Sample")
            writer.WriteAttributeString("Flag", "United Kingdom")
            With TranslationList
                For i = 0 To .Count - 1
                    writer.WriteStartElement("Line")
                    writer.WriteAttributeString("ID", TranslationList(i).ID)
                    writer.WriteAttributeString("Text", TranslationList(i).OriginalText)
                    writer.WriteEndElement()
                Next
            End With

            writer.Close()

            If languagename <> "English" Then

                ' The language file holds the same IDs in the same order as the English file, but
                ' with TranslatedText instead of the originals.
                writer = New XmlTextWriter(ESDirectoryPath() & "langs\" & languagename & ".e5l", encoding)
                writer.Formatting = Formatting.Indented
                writer.Indentation = 3
                writer.WriteStartDocument()
                writer.WriteStartElement("ES5TranslationFile")
                writer.WriteStartElement("Header")
                ' Unlike the English header, this one carries no Version attribute, only the
                ' Creator and Flag read by ImportTranslation.
                writer.WriteAttributeString("Creator", TranslationCreator)
                writer.WriteAttributeString("Flag", TranslationFlag)

                With TranslationList
                    For i = 0 To .Count - 1
                        writer.WriteStartElement("Line")
                        writer.WriteAttributeString("ID", TranslationList(i).ID)
                        writer.WriteAttributeString("Text", TranslationList(i).TranslatedText)
                        writer.WriteEndElement()
                    Next
                End With

                writer.Close()

            End If

            MsgBox("Translation file saved successfully.", MsgBoxStyle.Information, "Success")

        Catch ex As Exception
            ' Any failure while creating or writing either file ends here. A file that was already
            ' closed keeps its new content.
            MsgBox("Saving translation file failed." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
            Exit Sub
        End Try
    End Sub

    Public Sub ExportAll(Optional datafile As String = "", Optional userdatafile As String = "")
        ' An empty argument selects the default file in the program directory, so callers can also
        ' export to other paths.
        If datafile = "" Then datafile = ESDirectoryPath() & "data.es5"
        If userdatafile = "" Then userdatafile = ESDirectoryPath() & "userdata.es5"
        Dim encoding As New UnicodeEncoding
        Dim writer As XmlTextWriter
        Dim i As Integer
        ' The entries that a save in the editors deleted were emptied, and go now.
        ES_Multimedia.RemoveAll(Function(m) m Is Nothing)
        ES_Links.RemoveAll(Function(l) l Is Nothing)
        Try
            ' Writing to a .tmp file leaves the existing data file intact if serialization throws
            ' partway.
            writer = New XmlTextWriter(datafile & ".tmp", encoding)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 3
            writer.WriteStartDocument()

            writer.WriteStartElement("ES5Database")

            'Names
            With ES_Names
                For i = 0 To .Count - 1
                    writer.WriteStartElement("Name")
                    writer.WriteAttributeString("ID", ES_Names(i).ID)
                    writer.WriteAttributeString("Surname", ES_Names(i).Surname)
                    writer.WriteAttributeString("Firstname", ES_Names(i).FirstName)
                    writer.WriteAttributeString("Image", ES_Names(i).Image)
                    writer.WriteAttributeString("InfoText", ES_Names(i).InfoText)
                    writer.WriteAttributeString("OfficialURL", ES_Names(i).OfficialURL)
                    writer.WriteAttributeString("FacebookURL", ES_Names(i).FacebookURL)
                    writer.WriteAttributeString("TwitterURL", ES_Names(i).TwitterURL)
                    writer.WriteAttributeString("InstagramURL", ES_Names(i).InstagramURL)
                    writer.WriteEndElement()
                Next
            End With

            'Countries
            With ES_Countries
                For i = 0 To .Count - 1
                    writer.WriteStartElement("Country")
                    writer.WriteAttributeString("Name", ES_Countries(i).Name)
                    writer.WriteAttributeString("Capital", ES_Countries(i).Capital)
                    writer.WriteAttributeString("Population", ES_Countries(i).Population)
                    writer.WriteEndElement()
                Next
            End With

            'Contests
            With ES_Contests
                For i = 0 To .Count - 1
                    writer.WriteStartElement("Contest")
                    writer.WriteAttributeString("Year", ES_Contests(i).Year)
                    writer.WriteAttributeString("City", ES_Contests(i).City)
                    ' Dates use the MM/dd/yyyy pattern that ConvertToDate parses back.
                    writer.WriteAttributeString("SemifinalDate", Format(ES_Contests(i).SemifinalDate1, "MM/dd/yyyy"))
                    writer.WriteAttributeString("FinalDate", Format(ES_Contests(i).FinalDate, "MM/dd/yyyy"))
                    writer.WriteAttributeString("Venue", ES_Contests(i).Venue)
                    writer.WriteAttributeString("Presenters", ES_Contests(i).Presenters)
                    writer.WriteAttributeString("FinalAct", ES_Contests(i).FinalAct)
                    writer.WriteAttributeString("SemifinalDate2", Format(ES_Contests(i).SemifinalDate2, "MM/dd/yyyy"))
                    writer.WriteEndElement()
                Next
            End With

            'Entries
            With ES_Entries
                For i = 0 To .Count - 1
                    writer.WriteStartElement("Entry")
                    writer.WriteAttributeString("Year", ES_Entries(i).Year)
                    writer.WriteAttributeString("Country", ES_Entries(i).Country)
                    writer.WriteAttributeString("SongTitle", ES_Entries(i).SongTitle)
                    writer.WriteAttributeString("Artist", ES_Entries(i).Artists)
                    writer.WriteAttributeString("Composer", ES_Entries(i).Composers)
                    writer.WriteAttributeString("Lyricist", ES_Entries(i).Lyricists)
                    ' Numeric fields are stored as text through CStr and must be converted again
                    ' when the file is read.
                    writer.WriteAttributeString("SemifinalNumber", CStr(ES_Entries(i).SemifinalNumber))
                    writer.WriteAttributeString("AppearSemi", CStr(ES_Entries(i).SemifinalAppear))
                    writer.WriteAttributeString("PositionSemi", CStr(ES_Entries(i).SemifinalPosition))
                    writer.WriteAttributeString("PointsSemi", CStr(ES_Entries(i).SemifinalPoints))
                    writer.WriteAttributeString("Appear", CStr(ES_Entries(i).FinalAppear))
                    writer.WriteAttributeString("Position", CStr(ES_Entries(i).FinalPosition))
                    writer.WriteAttributeString("Points", CStr(ES_Entries(i).FinalPoints))
                    writer.WriteEndElement()
                Next
            End With

            'Scoresheets
            With ES_Scoresheets
                For i = 0 To ES_Scoresheets.Count - 1
                    writer.WriteStartElement("ScoresheetEntry")
                    writer.WriteAttributeString("Year", ES_Scoresheets(i).Year)
                    writer.WriteAttributeString("CountryG", ES_Scoresheets(i).CountryGive)
                    writer.WriteAttributeString("CountryR", ES_Scoresheets(i).CountryReceive)
                    writer.WriteAttributeString("Points", CStr(ES_Scoresheets(i).Points))
                    writer.WriteAttributeString("Type", CStr(ES_Scoresheets(i).Type))
                    writer.WriteAttributeString("Participation", CStr(ES_Scoresheets(i).Participation))
                    writer.WriteEndElement()
                Next
            End With

            writer.WriteEndElement()
            writer.Close()

            Try
                ' The copy overwrites the real file only after the writer is closed. A copy or
                ' delete failure is reported but does not stop the user-data export below.
                My.Computer.FileSystem.CopyFile(datafile & ".tmp", datafile, True)
                My.Computer.FileSystem.DeleteFile(datafile & ".tmp")
            Catch ex As Exception
                MsgBox(GetTranslationTranslatedTextFromID("@@errorsavebasic") & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            End Try

            'user data
            writer = New XmlTextWriter(userdatafile & ".tmp", encoding)
            ' The user-data file gets the same temporary-file treatment as the data file above.
            writer.Formatting = Formatting.Indented
            writer.Indentation = 3
            writer.WriteStartDocument()

            writer.WriteStartElement("ES5UserDatabase")

            'Multimedia
            With ES_Multimedia
                For i = 0 To .Count - 1
                    writer.WriteStartElement("Multimedia")
                    writer.WriteAttributeString("Year", ES_Multimedia(i).Year)
                    writer.WriteAttributeString("Country", ES_Multimedia(i).Country)
                    writer.WriteAttributeString("Type", ES_Multimedia(i).Type.ToString())
                    writer.WriteAttributeString("Link", ES_Multimedia(i).Link)
                    writer.WriteAttributeString("Description", ES_Multimedia(i).Description)
                    writer.WriteAttributeString("StartFrom", CStr(ES_Multimedia(i).StartFrom))
                    writer.WriteAttributeString("Order", CStr(ES_Multimedia(i).Order))
                    writer.WriteAttributeString("Image", ES_Multimedia(i).Image)
                    writer.WriteEndElement()
                Next
            End With

            'Links
            With ES_Links
                For i = 0 To .Count - 1
                    writer.WriteStartElement("Link")
                    writer.WriteAttributeString("Year", ES_Links(i).Year)
                    writer.WriteAttributeString("Country", ES_Links(i).Country)
                    writer.WriteAttributeString("URL", ES_Links(i).URL)
                    writer.WriteAttributeString("Description", ES_Links(i).Description)
                    writer.WriteAttributeString("Image", ES_Links(i).Image)
                    writer.WriteAttributeString("Order", CStr(ES_Links(i).Order))
                    writer.WriteEndElement()
                Next
            End With

            'rates
            With ES_Entries
                For i = 0 To .Count - 1
                    ' Only entries with a positive Rate are written, so an unrated entry takes up
                    ' no Rate element.
                    If ES_Entries(i).Rate > 0 Then
                        writer.WriteStartElement("Rate")
                        writer.WriteAttributeString("Year", ES_Entries(i).Year)
                        writer.WriteAttributeString("Country", ES_Entries(i).Country)
                        writer.WriteAttributeString("Rate", CStr(ES_Entries(i).Rate))
                        writer.WriteEndElement()
                    End If
                Next
            End With

            writer.Close()

            Try
                ' Failure here is reported separately from a failure of the data file, with the
                ' user-data message.
                My.Computer.FileSystem.CopyFile(userdatafile & ".tmp", userdatafile, True)
                My.Computer.FileSystem.DeleteFile(userdatafile & ".tmp")
            Catch ex As Exception
                MsgBox(GetTranslationTranslatedTextFromID("@@errorsavinguser") & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            End Try

        Catch ex As Exception
            ' The temporary file is closed, and the user told that the save did not happen.
            Try
                writer.Close()
            Catch ex1 As Exception

            End Try
            MsgBox(GetTranslationTranslatedTextFromID("@@errorsavebasic") & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Exit Sub
        End Try
    End Sub

    Public Function BackupBasicData() As Boolean
        ' The Backups folder is created on demand so the move below has a destination.
        If My.Computer.FileSystem.DirectoryExists(ESDirectoryPath() & "Backups") = False Then My.Computer.FileSystem.CreateDirectory(ESDirectoryPath() & "Backups")
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "data.es5") Then
            Try
                ' A move, not a copy: afterwards no data.es5 remains in the program folder until a
                ' new one is written. CreateNameID supplies the varying part of the backup name.
                My.Computer.FileSystem.MoveFile(ESDirectoryPath() & "data.es5", ESDirectoryPath() & "Backups\data_" & CreateNameID() & ".es5")
                Return True
            Catch ex As Exception
                Return False
            End Try
        Else
            ' False covers both a missing data file and a failed move, so callers cannot tell the
            ' two apart.
            Return False
        End If
    End Function

    Public Sub ExportUpdateEntries()
        ' Nothing is written when neither list holds an update.
        If ES_MultimediaUpdate.Count = 0 And ES_LinksUpdate.Count = 0 Then Exit Sub
        Dim encoding As New UnicodeEncoding
        Dim writer As XmlTextWriter
        Dim i As Integer
        Try
            ' The update file is built in the program folder and copied into Adminfiles only once
            ' it has been fully written.
            writer = New XmlTextWriter(ESDirectoryPath() & "userupdate.tmp", encoding)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 3
            writer.WriteStartDocument()
            writer.WriteStartElement("ES5UserUpdate")
            ' The root carries Version_User so the reader of the update file can tell which
            ' user-data version produced it.
            writer.WriteAttributeString("Version", Version_User)
            With ES_MultimediaUpdate
                For i = 0 To .Count - 1
                    writer.WriteStartElement("MultimediaUpdate")
                    writer.WriteAttributeString("Year", ES_MultimediaUpdate(i).Year)
                    writer.WriteAttributeString("Country", ES_MultimediaUpdate(i).Country)
                    ' Action is written per entry so each update can state its own kind of change.
                    ' Unlike the Multimedia elements in ExportAll, no Order is written here.
                    writer.WriteAttributeString("Action", ES_MultimediaUpdate(i).Action)
                    writer.WriteAttributeString("Type", ES_MultimediaUpdate(i).Type.ToString())
                    writer.WriteAttributeString("Link", ES_MultimediaUpdate(i).Link)
                    writer.WriteAttributeString("Description", ES_MultimediaUpdate(i).Description)
                    writer.WriteAttributeString("StartFrom", CStr(ES_MultimediaUpdate(i).StartFrom))
                    writer.WriteAttributeString("Image", ES_MultimediaUpdate(i).Image)
                    writer.WriteEndElement()
                Next
            End With
            With ES_LinksUpdate
                For i = 0 To .Count - 1
                    writer.WriteStartElement("LinkUpdate")
                    writer.WriteAttributeString("Year", ES_LinksUpdate(i).Year)
                    writer.WriteAttributeString("Country", ES_LinksUpdate(i).Country)
                    writer.WriteAttributeString("URL", ES_LinksUpdate(i).URL)
                    writer.WriteAttributeString("Description", ES_LinksUpdate(i).Description)
                    writer.WriteAttributeString("Image", ES_LinksUpdate(i).Image)
                    writer.WriteAttributeString("Action", ES_LinksUpdate(i).Action)
                    writer.WriteEndElement()
                Next
            End With

            writer.WriteEndElement()
            writer.Close()

            Try
                ' The copy overwrites any earlier update file. If it fails, the .tmp file is not
                ' deleted.
                My.Computer.FileSystem.CopyFile(ESDirectoryPath() & "userupdate.tmp", ESDirectoryPath() & "Adminfiles\userupdate.es5", True)
                My.Computer.FileSystem.DeleteFile(ESDirectoryPath() & "userupdate.tmp")
            Catch ex As Exception
                MsgBox(GetTranslationTranslatedTextFromID("@@errorsavinguser") & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            End Try

        Catch ex As Exception
            ' The temporary file is closed, and the user told that the save did not happen.
            Try
                writer.Close()
            Catch ex1 As Exception

            End Try
            MsgBox(GetTranslationTranslatedTextFromID("@@errorsavinguser") & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Exit Sub
        End Try
    End Sub

    '-------------------------------
    'TIME FUNCTIONS
    '-------------------------------

    ''' <summary>
    ''' Converts time from string format XX:XX:XX into integer format, containing seconds
    ''' </summary>
    ''' <param name="TimeInString">Time in format xx:xx:xx</param>
    ''' <returns>The time expressed in seconds, in integer</returns>
    Public Function GetTimeInInteger(TimeInString As String) As Integer
        ' "1:02:03" splits into three parts and "03:25" into two.
        Dim TimeElements() As String = Split(TimeInString, ":")
        Dim TotalTime As Integer
        For i As Byte = 0 To TimeElements.Length - 1
            ' Parts that are blank or one or two spaces count as zero, so "  :30" yields 30
            ' seconds.
            If TimeElements(i) = " " Or TimeElements(i) = "  " Or TimeElements(i) = Nothing Then TimeElements(i) = "0"
        Next
        ' The part count selects the layout. Two parts are minutes and seconds, three are hours,
        ' minutes and seconds. Any other count matches no case and gives 0.
        Select Case TimeElements.Length - 2
            Case 0
                TotalTime = CInt(TimeElements(0)) * 60 + CInt(TimeElements(1))
            Case 1
                TotalTime = CInt(TimeElements(0)) * 3600 + CInt(TimeElements(1)) * 60 + CInt(TimeElements(2))
        End Select
        ' Results above two hours are treated as invalid: "2:00:01" gives 7201, which becomes 0,
        ' while "2:00:00" stays 7200.
        If TotalTime > 7200 Then TotalTime = 0
        Return TotalTime
    End Function

    ''' <summary>
    ''' Converts the time from seconds to string format xx:xx:xx
    ''' </summary>
    ''' <param name="TimeInInteger">Time expressed in seconds, in integer</param>
    ''' <returns>Time expressed in string format xx:xx:xx</returns>
    Public Function GetTimeInString(TimeInInteger As Integer) As String
        Dim Hours As String, Minutes As String, Seconds As String
        ' For 3723 seconds, Int(3723 / 3600) is 1 full hour.
        Hours = Replace(CStr(Int(TimeInInteger / 3600)), " ", "")
        ' The minutes may be fractional here, for example 123 / 60 = 2.05, and are truncated with
        ' Int below.
        Minutes = CStr((TimeInInteger - (3600 * CInt(Int(Hours)))) / 60)
        ' 3723 - 3600 - 60 * 2 = 3 seconds remain.
        Seconds = CStr(TimeInInteger - (3600 * CInt(Int(Hours))) - (60 * CInt(Int(Minutes))))

        ' Minutes and seconds are padded to two digits, while hours are not, so 3723 becomes
        ' "1:02:03".
        If Len(FormatNumber(Int(Minutes), 0)) = 1 Then
            Minutes = "0" & Int(Minutes)
        Else
            Minutes = Int(Minutes)
        End If
        If Len(FormatNumber(Int(Seconds), 0)) = 1 Then
            Seconds = "0" & Int(Seconds)
        Else
            Seconds = Int(Seconds)
        End If
        Return FormatNumber(Hours, 0) & ":" & Minutes & ":" & Seconds
    End Function

    ''' <summary>
    ''' Receives a string of a digit length and converts it to integer. If the input is empty or nothing, it is filled with a string "0"
    ''' </summary>
    ''' <param name="value">String of a 2-digits max string (2-digit numbers). Byref type so it can be modified directly.</param>
    ''' <returns>Integer of the input string</returns>
    ''' <remarks>This function is called in very low level, so that any database data can be called as integer. If the data requested is an integer, it is transferred to the function call and back to normal integer format, so that it won't crash the system</remarks>
    Public Function ConvertToInteger(ByRef value As String) As Integer
        ' Because value is ByRef, an empty or Nothing argument is also changed to "0" in the
        ' caller's variable.
        If String.IsNullOrEmpty(value) = True Then value = "0"
        ' Text that is not an integer, such as "1.5", makes Convert.ToInt32 throw rather than
        ' return a default.
        Return Convert.ToInt32(value)
    End Function

    Public Function ConvertToByte(ByRef value As String) As Byte
        If String.IsNullOrEmpty(value) = True Then value = "0"
        ' Convert.ToByte throws for values outside 0 to 255 as well as for non-numeric text.
        Return Convert.ToByte(value)
    End Function

    Public Function ConvertToDate(thedate As String) As Date
        Dim dateresult As New Date
        ' Only the exact MM/dd/yyyy layout is accepted, so a value in another layout falls through
        ' to the fixed default.
        If System.DateTime.TryParseExact(thedate, "MM/dd/yyyy", Nothing, Globalization.DateTimeStyles.None, dateresult) Then
            Return dateresult
        Else
            ' Any text that does not parse yields the same fixed DateSerial date, so callers can
            ' test for that value to detect a missing date.
            Return DateSerial(1900, 1, 1)
        End If
    End Function

    Public Function FlagLImage(thecountry As String) As Image
        ' An empty country name goes straight to the placeholder resource without touching the
        ' disk.
        If thecountry = "" Then
            Return My.Resources.noimage1
        End If
        ' A GIF flag takes precedence over a JPG of the same name in the large-flag folder.
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Flags\L\" & thecountry & ".gif") Then
            Return Image.FromFile(ESDirectoryPath() & "Flags\L\" & thecountry & ".gif")
        ElseIf My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Flags\L\" & thecountry & ".jpg") Then
            Return Image.FromFile(ESDirectoryPath() & "Flags\L\" & thecountry & ".jpg")
        Else
            Return My.Resources.noimage1
        End If
    End Function

    Public Function FlagSImage(thecountry As String) As Image
        If thecountry = "" Then
            Return My.Resources.noimage1
        End If
        ' Small flags follow the same GIF-then-JPG order but are loaded through LocalImageDiskFree
        ' instead of Image.FromFile.
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Flags\S\" & thecountry & ".gif") Then
            Return LocalImageDiskFree(ESDirectoryPath() & "Flags\S\" & thecountry & ".gif")
        ElseIf My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Flags\S\" & thecountry & ".jpg") Then
            Return LocalImageDiskFree(ESDirectoryPath() & "Flags\S\" & thecountry & ".jpg")
        Else
            Return My.Resources.noimage1
        End If
    End Function

End Module
