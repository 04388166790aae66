' Provides lookup, time-formatting, list-maintenance and confirmation helpers, plus the field-only
' record classes they read and build. The helpers work on module-level lists such as
' TranslationList, ES_Entries, ES_Playlist, ES_MultimediaUpdate and ES_LinksUpdate. Each helper
' either scans one of these lists linearly or appends a record after a duplicate check, so the
' lists must be filled before they are queried. DeleteInfoFile gets all of its message-box text
' through "@@" translation IDs, so translations should be loaded before it runs.
Partial Module ES5

#Region "Functions"
    ''' <summary>
    ''' Compares theid case-insensitively against every TranslationList ID in turn, so "ABC" and
    ''' "abc" count as the same ID.
    ''' </summary>
    Function TranslationIDExists(ByVal theid As String) As Boolean
        ' An empty ID is reported as existing, so a caller looking for an unused ID can never be
        ' handed the empty string.
        If theid = "" Then Return True
        If TranslationList.Count > 0 Then
            For i = 0 To TranslationList.Count - 1
                If theid.ToLower = TranslationList(i).ID.ToLower Then Return True
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' The result comes back only through the ByRef parameters. If the year is empty, the list is
    ''' empty or nothing matches, they keep whatever the caller passed in, so callers should preset
    ''' them.
    ''' </summary>
    Public Sub GetWinner(ByVal theyear As String, ByRef winnername As String, ByRef winnerpoints As Integer)
        If theyear = "" Then Exit Sub
        If ES_Entries.Count = 0 Then Exit Sub
        For i = 0 To ES_Entries.Count - 1
            ' Year is compared as an exact string, and the first entry for that year with
            ' FinalPosition 1 is taken.
            If ES_Entries(i).Year = theyear And ES_Entries(i).FinalPosition = 1 Then
                winnername = ES_Entries(i).Country
                winnerpoints = ES_Entries(i).FinalPoints
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Seconds is untyped, so it may arrive as a number or a numeric string. Normal output has the
    ''' form "N day(s) HH:MM:SS".
    ''' </summary>
    Function ClockSecondsToText(Seconds) As String
        ' Days is Int16, so inputs of 32768 days or more overflow when Days is assigned.
        Dim Days As Int16
        Dim Hours As Int16
        Dim Minutes As Int16
        Dim BufferValue As String
        Dim BufferMinutes As String
        Dim BufferHours As String
        Dim BufferDays As String
        ' Non-numeric, zero or negative input returns "0 days", which differs from the normal
        ' output format.
        If Not IsNumeric(Seconds) OrElse Seconds <= 0 Then Return "0 days"
        ' Fix drops any fractional part toward zero, so 90061.9 is treated as 90061.
        Seconds = Fix(Seconds)
        If Seconds >= 86400 Then
            Days = Fix(Seconds / 86400)
        Else
            Days = 0
        End If
        ' Each unit is taken from what remains after the larger units. For 90061: Days 1 leaves
        ' 3661, Hours 1 leaves 61, Minutes 1 leaves 1, giving "1 day 01:01:01".
        If (Seconds - (Days * 86400)) >= 3600 Then
            Hours = Fix((Seconds - (Days * 86400)) / 3600)
        Else
            Hours = 0
        End If
        If (Seconds - (Hours * 3600) - (Days * 86400)) >= 60 Then
            Minutes = Fix((Seconds - (Hours * 3600) - (Days * 86400)) / 60)
        Else
            Minutes = 0
        End If
        Seconds = Seconds - (Minutes * 60) - (Hours * 3600) - (Days * 86400)
        ' Seconds is already whole here, so CInt does no rounding. D2 pads values below 10 with a
        ' leading zero.
        BufferValue = CInt(Seconds).ToString("D2")
        BufferMinutes = Minutes.ToString("D2") & ":"
        BufferValue = BufferMinutes & BufferValue
        BufferHours = Hours.ToString("D2") & ":"
        BufferValue = BufferHours & BufferValue
        ' Both 0 and 1 take the singular, so 5 seconds prints "0 day 00:00:05".
        If Days < 2 Then
            BufferDays = Days & " day "
        Else
            BufferDays = Days & " days "
        End If
        BufferValue = BufferDays & BufferValue
        Return BufferValue
    End Function

    ''' <summary>
    ''' Returns silently if the file is absent. Otherwise the file is deleted only after a Yes
    ''' answer, and any exception is caught and its message shown, so a failed delete never reaches
    ''' the caller.
    ''' </summary>
    Sub DeleteInfoFile(ByVal thefile As String)
        If Not My.Computer.FileSystem.FileExists(thefile) Then Exit Sub
        If MsgBox(GetTranslationTranslatedTextFromID("@@deleteinfofile"), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, GetTranslationTranslatedTextFromID("@@confirmation")) = MsgBoxResult.Yes Then
            Try
                My.Computer.FileSystem.DeleteFile(thefile)
                MsgBox(GetTranslationTranslatedTextFromID("@@filedeleted"), MsgBoxStyle.Information, GetTranslationTranslatedTextFromID("@@success"))
            Catch ex As Exception
                MsgBox(GetTranslationTranslatedTextFromID("@@faileddeleteinfo") & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@operationfailed"))
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Field-only record. Every field starts as Nothing until it is set.
    ''' </summary>
    Public Class SyntelestisNameStructure
        Public ID As String
        Public Surname As String
        Public FirstName As String
        Public Image As String
        Public InfoText As String
        Public OfficialURL As String
        Public FacebookURL As String
        Public TwitterURL As String
        Public InstagramURL As String
    End Class

    ''' <summary>
    ''' Keeps each index at most once in ES_Playlist, found by a linear scan. A repeated index is
    ''' ignored without notice.
    ''' </summary>
    Sub AddToPlaylist(ByVal index As Integer)
        If ES_Playlist.Count > 0 Then
            For i = 0 To ES_Playlist.Count - 1
                If ES_Playlist(i).Index = index Then Exit Sub
            Next
        End If
        Dim EntryToAdd As New PlaylistStructure
        EntryToAdd.Index = index
        ES_Playlist.Add(EntryToAdd)
    End Sub

    ''' <summary>
    ''' Queues a pending multimedia change. For action "add", a queued entry that matches on Year,
    ''' Country, Link, Description and Image stops the add. Any other action is always appended.
    ''' </summary>
    Public Sub AdminActions_AddMultimediaUpdateEntry(ByVal themultimediaentry As MultimediaStructure, ByVal theaction As String)
        If ES_MultimediaUpdate.Count > 0 Then
            For i = 0 To ES_MultimediaUpdate.Count - 1
                ' Type and StartFrom are left out of the match, so an entry differing only in
                ' those still counts as a duplicate. The action test is case-sensitive, so "Add"
                ' is never deduplicated.
                If ES_MultimediaUpdate(i).Year = themultimediaentry.Year And ES_MultimediaUpdate(i).Country = themultimediaentry.Country And ES_MultimediaUpdate(i).Link = themultimediaentry.Link And ES_MultimediaUpdate(i).Description = themultimediaentry.Description And ES_MultimediaUpdate(i).Image = themultimediaentry.Image Then
                    If theaction = "add" Then Exit Sub
                End If
            Next
        End If
        ' Fields are copied into a new record, so later changes to the passed object do not alter
        ' the queued entry. Order is not carried over.
        Dim EntryToAdd As New MultimediaUpdateStructure

        With EntryToAdd
            .Year = themultimediaentry.Year
            .Country = themultimediaentry.Country
            .Link = themultimediaentry.Link
            .Description = themultimediaentry.Description
            .Type = themultimediaentry.Type
            .StartFrom = themultimediaentry.StartFrom
            .Image = themultimediaentry.Image
            .Action = theaction
        End With

        ES_MultimediaUpdate.Add(EntryToAdd)
    End Sub

    ''' <summary>
    ''' Same rule as for multimedia updates. Duplicates are matched on Year, Country, URL,
    ''' Description and Image, and only for action "add".
    ''' </summary>
    Public Sub AdminActions_AddLinksUpdateEntry(ByVal thelinkentry As LinksStructure, ByVal theaction As String)
        If ES_LinksUpdate.Count > 0 Then
            For i = 0 To ES_LinksUpdate.Count - 1
                If ES_LinksUpdate(i).Year = thelinkentry.Year And ES_LinksUpdate(i).Country = thelinkentry.Country And ES_LinksUpdate(i).URL = thelinkentry.URL And ES_LinksUpdate(i).Description = thelinkentry.Description And ES_LinksUpdate(i).Image = thelinkentry.Image Then
                    If theaction = "add" Then Exit Sub
                End If
            Next
        End If
        Dim EntryToAdd As New LinksUpdateStructure

        With EntryToAdd
            .Year = thelinkentry.Year
            .Country = thelinkentry.Country
            .URL = thelinkentry.URL
            .Description = thelinkentry.Description
            .Image = thelinkentry.Image
            .Action = theaction
        End With

        ES_LinksUpdate.Add(EntryToAdd)
    End Sub

    ''' <summary>
    ''' Colours the first qualifiedcount rows green, in the list's current order.
    ''' </summary>
    Public Sub ColorizeQualified(ByVal thelist As ListView, ByVal qualifiedcount As Byte)
        If thelist.Items.Count = 0 Then Exit Sub
        ' The clamp keeps the loop inside the item range. When qualifiedcount is 0 the loop runs 0
        ' To -1 and does nothing.
        If qualifiedcount > thelist.Items.Count Then qualifiedcount = thelist.Items.Count
        ' BeginUpdate and EndUpdate stop the ListView from redrawing after every colour change.
        thelist.BeginUpdate()
        For i = 0 To qualifiedcount - 1
            thelist.Items(i).ForeColor = Color.ForestGreen
        Next
        thelist.EndUpdate()
    End Sub


#End Region


#Region "Classes"
    Public Class ContestStructure
        Public Year As String
        Public City As String
        Public SemifinalDate1 As DateTime
        Public SemifinalDate2 As DateTime
        Public FinalDate As DateTime
        Public Venue As String
        Public Presenters As String
        Public FinalAct As String
    End Class

    Public Class CountryStructure
        Public Name As String
        Public Capital As String
        Public Population As String
    End Class

    ''' <summary>
    ''' Year is text and is matched as a string by GetWinner. A FinalPosition of 1 marks the entry
    ''' GetWinner reports.
    ''' </summary>
    Public Class EntryStructure
        Public Year As String
        Public Country As String
        Public SongTitle As String
        Public Artists As String
        Public Composers As String
        Public Lyricists As String
        Public SemifinalNumber As Byte
        Public SemifinalAppear As Byte
        Public SemifinalPosition As Byte
        Public SemifinalPoints As Integer
        Public FinalAppear As Byte
        Public FinalPosition As Byte
        Public FinalPoints As Integer
        Public Rate As Byte
    End Class

    Public Class MultimediaStructure
        Public Year As String
        Public Country As String
        Public Type As Byte
        Public Link As String
        Public Description As String
        Public StartFrom As Integer
        Public Order As Integer
        Public Image As String
    End Class

    Public Class LinksStructure
        Public Year As String
        Public Country As String
        Public URL As String
        Public Description As String
        Public Image As String
        Public Order As Integer
    End Class

    Public Class ScoresheetsStructure
        Public Year As String
        Public CountryGive As String
        Public CountryReceive As String
        Public Points As Byte
        Public Type As Byte
        Public Participation As Byte
    End Class

    Public Class SearchStructure
        Public DisplayName As String
        Public Type As String
        Public ListToLoad As String
        Public EntryField As String
    End Class

    ''' <summary>
    ''' Action holds the string given to AdminActions_AddMultimediaUpdateEntry. Only the value "add"
    ''' triggers its duplicate check.
    ''' </summary>
    Public Class MultimediaUpdateStructure
        Public Year As String
        Public Country As String
        Public Action As String
        Public Link As String
        Public Description As String
        Public Type As Byte
        Public StartFrom As Integer
        Public Image As String
    End Class

    Public Class LinksUpdateStructure
        Public Year As String
        Public Country As String
        Public URL As String
        Public Description As String
        Public Image As String
        Public Action As String
    End Class

    ''' <summary>
    ''' ID is matched case-insensitively by TranslationIDExists.
    ''' </summary>
    Public Class TranslationStructure
        Public ID As String
        Public OriginalText As String
        Public TranslatedText As String
    End Class

    ''' <summary>
    ''' Index uniqueness within ES_Playlist is enforced by AddToPlaylist, not by this class.
    ''' </summary>
    Public Class PlaylistStructure
        Public Index As Integer
    End Class
#End Region


End Module
