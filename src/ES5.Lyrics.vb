' Reads the lyrics for one country and year from Countries\<country>\<year>.txt under
' ESDirectoryPath() as UTF-8, or returns an empty string when that file is absent.
Partial Module ES5
    Function GetLyricsFromFile(ByVal year As String, ByVal country As String) As String
        If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Countries\" & country & "\" & year & ".txt") = False Then
            Return ""
        Else
            Return My.Computer.FileSystem.ReadAllText(ESDirectoryPath() & "Countries\" & country & "\" & year & ".txt", System.Text.Encoding.UTF8)


        End If
    End Function
End Module
