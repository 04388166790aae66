''' <summary>
''' Empties the program's lists and the files beside the exe, so that each test starts from nothing.
''' </summary>
Public Module Data
    ''' <summary>
    ''' The five files are deleted before ReadEuroSettings and ImportAll run, so both read an empty
    ''' store; File.Delete raises nothing for a file that is already missing. English is made active
    ''' last, and the translation tests start from it.
    ''' </summary>
    Public Sub Fresh()
        For Each thefile As String In {"data.es5", "userdata.es5", "settings.ini", "links.xml", "print.htm"}
            IO.File.Delete(IO.Path.Combine(AppDir(), thefile))
        Next
        ReadEuroSettings()
        ImportAll()
        ES_Playlist.Clear()
        ES_MultimediaUpdate.Clear()
        ES_LinksUpdate.Clear()
        ActiveLanguage = "English"
        ImportTranslation("English")
    End Sub

    ''' <summary>
    ''' Folder of the assembly that holds Main; the tests write and delete their files and the langs
    ''' folder here.
    ''' </summary>
    Public Function AppDir() As String
        Return IO.Path.GetDirectoryName(GetType(Main).Assembly.Location)
    End Function

    Public Function AddCountry(ByVal thename As String) As Integer
        ES_Countries.Add(New CountryStructure With {.Name = thename, .Capital = "", .Population = ""})
        Return ES_Countries.Count - 1
    End Function

    ''' <summary>
    ''' Each appear field equals the position passed and stays 0 when it is left out; for example
    ''' finalposition:=1 gives FinalAppear 1 and FinalPosition 1. Returns the new index.
    ''' </summary>
    Public Function AddEntry(ByVal theyear As String, ByVal thecountry As String, ByVal thetitle As String, Optional ByVal semifinal As Byte = 0, Optional ByVal semiposition As Byte = 0, Optional ByVal finalposition As Byte = 0, Optional ByVal finalpoints As Integer = 0) As Integer
        ES_Entries.Add(New EntryStructure With {.Year = theyear, .Country = thecountry, .SongTitle = thetitle, .Artists = "", .Composers = "", .Lyricists = "",
                       .SemifinalNumber = semifinal, .SemifinalAppear = If(semiposition > 0, semiposition, 0), .SemifinalPosition = semiposition,
                       .FinalAppear = If(finalposition > 0, finalposition, 0), .FinalPosition = finalposition, .FinalPoints = finalpoints})
        Return ES_Entries.Count - 1
    End Function

    ''' <summary>
    ''' Description repeats the link; returns the new index.
    ''' </summary>
    Public Function AddMultimedia(ByVal theyear As String, ByVal thecountry As String, ByVal thetype As Byte, ByVal thelink As String, ByVal theorder As Integer, Optional ByVal startfrom As Integer = 0) As Integer
        ES_Multimedia.Add(New MultimediaStructure With {.Year = theyear, .Country = thecountry, .Type = thetype, .Link = thelink, .Description = thelink, .Order = theorder, .StartFrom = startfrom, .Image = ""})
        Return ES_Multimedia.Count - 1
    End Function
End Module
