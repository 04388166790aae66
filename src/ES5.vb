Imports System.IO
Imports System.Text

Partial Module ES5

    Public TranslationCreator,
           TranslationFlag,
           TranslationVersion,
           EnglishTranslationVersion,
           ActiveLanguage,
           DirForPic,
           DirForMusic,
           DirForVideo,
           VLCDir,
           KMPlayerDir,
           BSPlayerDir As String
    Public DefaultVideoProgram,
           DoubleClickAction As Integer
    Public CountdownClockActive,
           AutoCreateScoresheets,
           ShowThumbnailAsCover,
           ShowPlaylistAfterAdd,
           CheckNewVersion,
           CheckNewVersionBasic,
           CheckNewVersionUser As Boolean
    Public MainSeparate As Integer
    Public LyricsFont As Drawing.Font
    Public LyricsColor As Drawing.Color
    Public Version_App,
           Version_Basic,
           Version_User As String
    Public NextContestDate As Date
    Public NoInternet As Boolean
    Public FAVIconString As String
    Public TaldariaIsMe As Boolean
    Public ES_Names As New List(Of SyntelestisNameStructure)
    Public ES_Contests As New List(Of ContestStructure)
    Public ES_Countries As New List(Of CountryStructure)
    Public ES_Entries As New List(Of EntryStructure)
    Public ES_Multimedia As New List(Of MultimediaStructure)
    Public ES_Links As New List(Of LinksStructure)
    Public ES_Scoresheets As New List(Of ScoresheetsStructure)
    Public ES_MultimediaUpdate As New List(Of MultimediaUpdateStructure)
    Public ES_LinksUpdate As New List(Of LinksUpdateStructure)
    Public ES_Playlist As New List(Of PlaylistStructure)
    Public Transfer_Multimedia(2) As String 'The multimedia items that are going to be passed from the multimedia search to the multimedia add
    Public SearchList As New List(Of SearchStructure)
    Public TranslationList As New List(Of TranslationStructure)
    Public FilesSupportedPic As String = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.GIF;*.PNG"
    Public FilesSupportedSound As String = "Music Files(*.MP3;*.WAV;*.WMA)|*.MP3;*.WAV;*.WMA"
    Public FilesSupportedVideos As String = "Video Files(*.AVI;*.WMV;*.MPG;*.MPEG;*.MP4;*.MOV;*.MKV;*.FLV)|*.AVI;*.WMV;*.MPG;*.MPEG;*.MP4;*.MOV;*.MKV;*.FLV"

    ''' <summary>
    ''' Index 0 holds the app version, 1 the basic data version, 2 the user data version, as read
    ''' from es5info.ini.
    ''' </summary>
    Public VersionCheck(2) As String 'for the check for new version
    Public CheckNewResult As String = "" 'the variable to store the result to show to the user
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String,
                                                                                                        ByVal lpKeyName As String,
                                                                                                        ByVal lpDefault As String,
                                                                                                        ByVal lpReturnedString As StringBuilder,
                                                                                                        ByVal nSize As Integer,
                                                                                                        ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String,
                                                                                                             ByVal lpKeyName As String,
                                                                                                             ByVal lpString As String,
                                                                                                             ByVal lpFileName As String) As Integer
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Passing 0 for section, key and value sends null pointers to WritePrivateProfileStringA,
    ''' which tells Windows to flush its cached copy of the INI file to disk instead of writing a
    ''' key.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
    Declare Function GetTickCount Lib "kernel32" () As Long
    Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal strFileName As String, ByVal [Default] As String, Optional ByRef iniDirPathName As String = "") As String
        Const MAXSIZE As Integer = 256
        Dim bytesCopied As Integer
        Dim tempBuffer As StringBuilder = New StringBuilder(MAXSIZE)
        Dim iniLocation As String

        ' With ByRef, a caller's empty variable is set to the program directory after the call.
        If iniDirPathName = "" Then iniDirPathName = My.Application.Info.DirectoryPath  'if there is no Directory it will take automatically from the program's Directory
        ' Swaps a trailing backslash for a space and RTrims it, so "C:\dir\" and "C:\dir" give the
        ' same path. Because the parameter is ByRef, a variable passed by the caller is changed
        ' too.
        If Right(iniDirPathName, 1) = "\" Then Mid(iniDirPathName, Len(iniDirPathName), 1) = Space(1) : iniDirPathName = RTrim(iniDirPathName) 'trim trailing space
        iniLocation = iniDirPathName & "\" & strFileName  'this is the String that includes the whole Directory

        ' At most 255 characters plus the terminator fit in the 256 buffer; longer values come
        ' back cut short.
        bytesCopied = GetPrivateProfileString(Section, Key, [Default], tempBuffer, tempBuffer.Capacity, iniLocation)
        ' When nothing is copied (empty value, or missing key with an empty default), GetString
        ' returns Nothing rather than "".
        If bytesCopied > 0 Then  'If it is not 0 what it returns, the GetString we are looking has been found
            GetString = Left(tempBuffer.ToString, bytesCopied)
        End If
    End Function

    Public Function GetBoolean(ByVal Section As String, ByVal Key As String, ByVal strFileName As String, ByVal [Default] As Boolean, Optional ByRef iniDirPathName As String = "") As Boolean
        Dim iniLocation As String

        If iniDirPathName = "" Then iniDirPathName = My.Application.Info.DirectoryPath  'if there is no Directory it will take automatically from the program's Directory
        If Right(iniDirPathName, 1) = "\" Then Mid(iniDirPathName, Len(iniDirPathName), 1) = Space(1) : iniDirPathName = RTrim(iniDirPathName) 'trim trailing space
        iniLocation = iniDirPathName & "\" & strFileName   'this is the String that includes the whole Directory

        ' A VB True converts to -1, so only -1 in the file reads as True; 0, 1 or any other number
        ' reads as False. A missing key falls back to CType(Default) = -1 or 0 and round-trips the
        ' same way.
        Return GetPrivateProfileInt(Section, Key, CType([Default], Integer), iniLocation) = -1  'if the return value is 0, then return value is false, -1 is True.
    End Function

    Public Function GetInteger(ByVal Section As String, ByVal Key As String, ByVal strFileName As String, ByVal [Default] As Integer, Optional ByRef iniDirPathName As String = "") As Integer
        'Retrieves an Integer Value INI, which is normal numeric Value
        Dim iniLocation As String

        If iniDirPathName = "" Then iniDirPathName = My.Application.Info.DirectoryPath  'if there is no Directory it will take automatically from the program's Directory
        If Right(iniDirPathName, 1) = "\" Then Mid(iniDirPathName, Len(iniDirPathName), 1) = Space(1) : iniDirPathName = RTrim(iniDirPathName) 'trim trailing space
        iniLocation = iniDirPathName & "\" & strFileName   'this is the String that includes the whole Directory

        ' A missing key or a non-numeric value gives Default; a value that starts with digits
        ' gives those digits.
        Return GetPrivateProfileInt(Section, Key, [Default], iniLocation)
    End Function

    Public Sub WriteINI(ByVal strSection As String, ByVal strKeyName As String, ByVal strText As String, ByVal strFileName As String, Optional ByRef iniDirPathName As String = "")
        'writes strText in strFilename in the proper Section and for the proper keyname
        Dim iniLocation As String

        If iniDirPathName = "" Then iniDirPathName = My.Application.Info.DirectoryPath  'if there is no Directory it will take automatically from the program's Directory
        If Right(iniDirPathName, 1) = "\" Then Mid(iniDirPathName, Len(iniDirPathName), 1) = Space(1) : iniDirPathName = RTrim(iniDirPathName) 'trim trailing space
        iniLocation = iniDirPathName & "\" & strFileName  'this is the String that includes the whole Directory

        ' Mono's marshalling of a Declare'd String fails on Nothing, so an unset value (such as an
        ' empty folder that GetString gave as Nothing) is written as "", which reads back the same.
        WritePrivateProfileString(strSection, strKeyName, strText & "", iniLocation)
        ' Flushing after each write puts every key on disk at once.
        Flush(iniLocation)
    End Sub

    Private Sub Flush(ByVal strFilename As String)
        FlushPrivateProfileString(0, 0, 0, strFilename)
    End Sub

    Public Sub ReadEuroSettings()
        Dim DateString As String
        'get strings and integers
        ActiveLanguage = GetString("Internal", "Language", "settings.ini", "English")
        CountdownClockActive = GetBoolean("Internal", "CountdownClockActive", "settings.ini", True)
        AutoCreateScoresheets = GetBoolean("Internal", "AutoCreateScoresheets", "settings.ini", True)
        ShowThumbnailAsCover = GetBoolean("Internal", "ShowThumbnailAsCover", "settings.ini", False)
        ShowPlaylistAfterAdd = GetBoolean("Internal", "ShowPlaylistAfterAdd", "settings.ini", True)
        DefaultVideoProgram = GetInteger("Internal", "DefaultVideo", "settings.ini", 0)
        DoubleClickAction = GetInteger("Internal", "DoubleClick", "settings.ini", 0)
        DirForPic = GetString("Directories", "Pictures", "settings.ini", "")
        DirForMusic = GetString("Directories", "Music", "settings.ini", "")
        DirForVideo = GetString("Directories", "Videos", "settings.ini", "")
        VLCDir = GetString("Directories", "VLCDir", "settings.ini", "")
        KMPlayerDir = GetString("Directories", "KMPlayerDir", "settings.ini", "")
        BSPlayerDir = GetString("Directories", "BSPlayerDir", "settings.ini", "")
        CheckNewVersion = GetBoolean("Update", "NewVersion", "settings.ini", True)
        CheckNewVersionBasic = GetBoolean("Update", "NewVersionBasic", "settings.ini", True)
        CheckNewVersionUser = GetBoolean("Update", "NewVersionUser", "settings.ini", True)

        Dim StringToFont As New FontConverter
        ' The font is kept as a FontConverter string; when the key is missing the default is Arial
        ' 10 italic.
        LyricsFont = DirectCast(StringToFont.ConvertFromString(GetString("Font", "FontSettings", "settings.ini", StringToFont.ConvertToString(New Font("Arial", 10, FontStyle.Italic)))), Font) 'it is ultra complicated but it makes sense most of the times
        LyricsColor = Color.FromArgb(GetInteger("Font", "FontColor", "settings.ini", 0))
        ' 0 (transparent black) marks the missing key; -1, opaque white, is a colour that was saved.
        If LyricsColor = Color.FromArgb(0) Then LyricsColor = Color.Black 'default font color is black
        MainSeparate = GetInteger("Appearance", "Separate", "settings.ini", 300)

        Version_Basic = GetString("Versions", "Basic", "settings.ini", "2019.01")
        Version_User = GetString("Versions", "User", "settings.ini", "00")
        ' The fallback is the current time in the current culture's format, so a missing key
        ' parses and counts down to now.
        DateString = GetString("Dates", "Final", "settings.ini", DateTime.SpecifyKind(DateTime.Now, DateTimeKind.Utc).ToString)
        If Date.TryParse(DateString, NextContestDate) Then
            ' Stored dates carry no zone and are taken as UTC, then shown in local time, so a
            ' stored 19:00 appears as 21:00 on a UTC+2 machine.
            NextContestDate = DateTime.SpecifyKind(NextContestDate, DateTimeKind.Utc)
            NextContestDate = NextContestDate.ToLocalTime
        Else
            ' A value that does not parse falls back to this fixed date.
            NextContestDate = DateSerial(2019, 1, 1)
        End If
    End Sub
    Public Sub ReadAdminSettings()
        Dim DateString As String
        ' The default is major, minor and build joined by spaces, so version 5.2.1 gives "5 2 1".
        VersionCheck(0) = GetString("Versions", "App", "es5info.ini", My.Application.Info.Version.Major & " " & My.Application.Info.Version.Minor & " " & My.Application.Info.Version.Build)
        VersionCheck(1) = GetString("Versions", "Basic", "es5info.ini", "2019.01")
        VersionCheck(2) = GetString("Versions", "User", "es5info.ini", "01")
        DateString = GetString("Dates", "Final", "es5info.ini", DateTime.SpecifyKind(DateTime.Now, DateTimeKind.Utc).ToString)
        If Date.TryParse(DateString, NextContestDate) Then
            NextContestDate = DateTime.SpecifyKind(NextContestDate, DateTimeKind.Utc)
            NextContestDate = NextContestDate.ToLocalTime
        Else
            NextContestDate = DateSerial(2019, 1, 1)
        End If
    End Sub
    Public Sub WriteEuroSettings()
        Dim StringToFont As New FontConverter
        WriteINI("Internal", "Language", ActiveLanguage, "settings.ini")
        ' CInt(True) is -1 and CInt(False) is 0, the only two values GetBoolean tells apart.
        WriteINI("Internal", "CountdownClockActive", CInt(CountdownClockActive), "settings.ini")
        WriteINI("Internal", "AutoCreateScoresheets", CInt(AutoCreateScoresheets), "settings.ini")
        WriteINI("Internal", "ShowThumbnailAsCover", CInt(ShowThumbnailAsCover), "settings.ini")
        WriteINI("Internal", "ShowPlaylistAfterAdd", CInt(ShowPlaylistAfterAdd), "settings.ini")
        WriteINI("Internal", "DefaultVideo", DefaultVideoProgram, "settings.ini")
        WriteINI("Internal", "DoubleClick", DoubleClickAction, "settings.ini")
        WriteINI("Directories", "Pictures", DirForPic, "settings.ini")
        WriteINI("Directories", "Music", DirForMusic, "settings.ini")
        WriteINI("Directories", "Videos", DirForVideo, "settings.ini")
        WriteINI("Directories", "VLCDir", VLCDir, "settings.ini")
        WriteINI("Directories", "KMPlayerDir", KMPlayerDir, "settings.ini")
        WriteINI("Directories", "BSPlayerDir", BSPlayerDir, "settings.ini")
        WriteINI("Font", "FontSettings", StringToFont.ConvertToString(LyricsFont), "settings.ini")
        WriteINI("Font", "FontColor", LyricsColor.ToArgb, "settings.ini")
        WriteINI("Update", "NewVersion", CInt(CheckNewVersion), "settings.ini")
        WriteINI("Update", "NewVersionBasic", CInt(CheckNewVersionBasic), "settings.ini")
        WriteINI("Update", "NewVersionUser", CInt(CheckNewVersionUser), "settings.ini")
        WriteINI("Versions", "Basic", Version_Basic, "settings.ini")
        WriteINI("Versions", "User", Version_User, "settings.ini")
        ' Only the day is kept, taken in UTC as it was read, so the local zone does not move it; the
        ' time is always written as 19:00 and read back as UTC. D2 pads month and day, so 5 becomes
        ' 05.
        WriteINI("Dates", "Final", NextContestDate.ToUniversalTime.Year.ToString & "-" & NextContestDate.ToUniversalTime.Month.ToString("D2") & "-" & NextContestDate.ToUniversalTime.Day.ToString("D2") & "T19:00:00", "settings.ini")
    End Sub
    Public Sub WriteAdminSettings()
        ' The folder is created first because writing a profile string can create a missing file
        ' but not a missing folder.
        If Not My.Computer.FileSystem.DirectoryExists(ESDirectoryPath() & "Adminfiles") Then My.Computer.FileSystem.CreateDirectory(ESDirectoryPath() & "Adminfiles")
        WriteINI("Versions", "App", VersionCheck(0), "Adminfiles\es5info.ini")
        WriteINI("Versions", "Basic", VersionCheck(1), "Adminfiles\es5info.ini")
        WriteINI("Versions", "User", VersionCheck(2), "Adminfiles\es5info.ini")
        WriteINI("Dates", "Final", NextContestDate.ToUniversalTime.Year.ToString & "-" & NextContestDate.ToUniversalTime.Month.ToString("D2") & "-" & NextContestDate.ToUniversalTime.Day.ToString("D2") & "T19:00:00", "Adminfiles\es5info.ini")
    End Sub

    Public Function SplitURLDir(ByVal WhatURL As String) As String
        ' Without any backslash the position is 0 and the directory part is "".
        Dim Where As Integer = InStrRev(WhatURL, "\")
        ' The returned directory keeps its trailing backslash.
        Return Left(WhatURL, Where)
    End Function
    Public Function SplitURLFile(ByVal WhatURL As String) As String
        ' With no backslash the whole string is returned as the file name.
        Return Right(WhatURL, Len(WhatURL) - Len(SplitURLDir(WhatURL)))
    End Function

    Public Function GetContestIndexbyYear(ByVal theyear As String) As Integer
        Dim i As Integer
        If ES_Contests.Count > 0 Then 'if there is at least 1 item
            For i = 0 To ES_Contests.Count - 1
                ' The first match wins, so with duplicate years the lower index is returned.
                If ES_Contests(i).Year = theyear Then Return i 'if we find the same entry, great
            Next
        End If
        Return -1 'there is no such entry
    End Function
    Public Function GetCountryIndexbyName(ByVal thename As String) As Integer
        Dim i As Integer
        If ES_Countries.Count > 0 Then 'if there is at least 1 item
            For i = 0 To ES_Countries.Count - 1
                If ES_Countries(i).Name = thename Then Return i 'if we find the same entry, great
            Next
        End If
        Return -1 'there is no such entry
    End Function
    Public Function GetEntryIndexbyYearAndCountry(ByVal theyear As String, ByVal thecountry As String) As Integer
        Dim i As Integer
        If ES_Entries.Count > 0 Then 'if there is at least 1 item
            For i = 0 To ES_Entries.Count - 1
                If ES_Entries(i).Year = theyear And ES_Entries(i).Country = thecountry Then Return i 'if we find the same entry, great
            Next
        End If
        Return -1 'there is no such entry
    End Function
    ''' <summary>
    ''' With no first name only the surname is compared, so a person whose surname equals the group
    ''' name can match first.
    ''' </summary>
    Public Function GetSyntelestisIndexbyName(ByVal thesurnameorwhole As String, Optional ByVal thefirstname As String = "") As Integer
        Dim i As Integer
        If ES_Names.Count > 0 Then 'if there is at least 1 item
            For i = 0 To ES_Names.Count - 1
                If thefirstname <> "" Then 'thefirstname is not an empty string, hence we look for a person
                    If ES_Names(i).Surname = thesurnameorwhole And ES_Names(i).FirstName = thefirstname Then Return i 'if we find the same entry, great
                Else 'no firstname, so it's a group
                    If ES_Names(i).Surname = thesurnameorwhole Then Return i 'if we find the same entry, great
                End If
            Next
        End If
        Return -1 ' there is no such entry
    End Function

    Public Function SyntelestisFileStringToArray(ByVal thenamestring As String) As Array
        ' An empty string gives a one-element array holding "", not an empty array.
        Return thenamestring.Split({"|"c})
    End Function

End Module
