' Stand-in for the Windows shell's COM types (Shell, Folder and FolderItem of Shell32), which
' GetInfoFromFile in src/ES5.Multimedia.vb uses to read a video's details. Mono has no COM, so
' CreateObject("Shell.Application") makes this class of the program. It finds the folder and the
' file as the shell does, but cannot tell a video's length or bit rate (columns 27 and 28), so
' GetDetailsOf returns "" for them, as for every column.
Namespace Shell32

    <Runtime.InteropServices.ProgId("Shell.Application")>
    Public Class Shell
        Public Function [NameSpace](ByVal folderpath As Object) As Folder
            If Not IO.Directory.Exists(CStr(folderpath)) Then Return Nothing
            Return New Folder(CStr(folderpath))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly FolderPath As String

        Public Sub New(ByVal thepath As String)
            FolderPath = thepath
        End Sub

        Public Function ParseName(ByVal filename As String) As FolderItem
            If Not IO.File.Exists(IO.Path.Combine(FolderPath, filename)) Then Return Nothing
            Return New FolderItem(IO.Path.Combine(FolderPath, filename))
        End Function

        Public Function GetDetailsOf(ByVal item As Object, ByVal column As Integer) As String
            Return ""
        End Function
    End Class

    Public Class FolderItem
        Public ReadOnly Path As String

        Public Sub New(ByVal thepath As String)
            Path = thepath
        End Sub
    End Class

End Namespace
