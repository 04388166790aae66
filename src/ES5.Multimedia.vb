Imports System.IO
Partial Module ES5
	Public Function ContestImage(ByVal theyear As String) As Image
		If theyear = "" Then Return My.Resources.noimage1

		' ESDirectoryPath() is joined with no separator, so it must end in a backslash. A .gif
		' logo is preferred over a .jpg of the same name.
		If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Contests\Logos\" & theyear & ".gif") Then
			Return LocalImageDiskFree(ESDirectoryPath() & "Contests\Logos\" & theyear & ".gif")
		ElseIf My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Contests\Logos\" & theyear & ".jpg") Then
			Return LocalImageDiskFree(ESDirectoryPath() & "Contests\Logos\" & theyear & ".jpg")
		Else
			Return My.Resources.noimage1
		End If
	End Function
	Public Function CountryImage(ByVal thecountry As String) As Image
		If thecountry = "" Then Return My.Resources.noimage1

		If My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Flags\L\" & thecountry & ".gif") Then
			Return LocalImageDiskFree(ESDirectoryPath() & "Flags\L\" & thecountry & ".gif")
		ElseIf My.Computer.FileSystem.FileExists(ESDirectoryPath() & "Flags\L\" & thecountry & ".jpg") Then
			Return LocalImageDiskFree(ESDirectoryPath() & "Flags\L\" & thecountry & ".jpg")
		Else
			Return My.Resources.noimage1
		End If
	End Function

	Public Function GetHowManyMultimedia(ByVal type As Byte, ByVal country As String, ByVal year As String) As Integer
		'This function counts how many multimedia are of the inputted type for the inputted country-year entry
		If ES_Multimedia.Count > 0 Then
			Dim s As Integer = 0

			For i As Integer = 0 To ES_Multimedia.Count - 1
				' All three fields must match for a row to count. An empty list returns 0.
				If ES_Multimedia(i).Country = country And ES_Multimedia(i).Year = year And ES_Multimedia(i).Type = type Then s += 1
			Next

			Return s
		Else
			Return 0
		End If
	End Function
	Public Function GetHowManyLinks(ByVal country As String, ByVal year As String) As Integer
		'This function counts how many links there are for the selected country-year entry
		If ES_Links.Count > 0 Then
			Dim s As Integer = 0

			For i As Integer = 0 To ES_Links.Count - 1
				If ES_Links(i).Country = country And ES_Links(i).Year = year Then s += 1
			Next

			Return s
		Else
			Return 0
		End If
	End Function
	Public Function GetPageFavIcon(ByVal theurl As String) As Image
		' The Uri constructor is outside the Try, so a string that is not an absolute URI throws
		' to the caller. Only the download falls back to the placeholder.
		Dim url As New System.Uri(theurl)

		If url.HostNameType = UriHostNameType.Dns Then
			Try
				' This always requests /favicon.ico over http at the host root, whatever scheme or
				' path theurl had. Hosts given as IP addresses get the placeholder.
				Dim favIconURL As String = "http://" & url.Host & "/favicon.ico"

				Dim request As System.Net.WebRequest = Net.WebRequest.Create(favIconURL)

				Dim theresponse As System.Net.HttpWebResponse = DirectCast(request.GetResponse(), System.Net.HttpWebResponse)
				' The icon is copied into memory, which the image keeps, and the response is closed.
				Dim thestream As New IO.MemoryStream
				Using theresponse
					theresponse.GetResponseStream().CopyTo(thestream)
				End Using
				thestream.Position = 0

				Return Image.FromStream(thestream)
			Catch ex As Exception
				Return My.Resources.noimage1
			End Try
		Else
			Return My.Resources.noimage1
		End If
	End Function
	Public Function GetBinaryDataFromImage(ByVal image As Image) As String
		Dim ms As New MemoryStream()
		' Every image is re-encoded as PNG before Base64, whatever its source format.
		' GetImageFromBinaryData reverses this, and gives Nothing for an empty string.
		image.Save(ms, Imaging.ImageFormat.Png)
		Return Convert.ToBase64String(ms.ToArray())
	End Function
	Public Function GetImageFromBinaryData(ByVal theimagestring As String) As Image
		If theimagestring = "" Then
			Return Nothing
		End If

		Dim b() As Byte = Convert.FromBase64String(theimagestring)
		Dim ms As New MemoryStream(b, 0, b.Length)

		Return Image.FromStream(ms, True)
	End Function


	''' <summary>
	''' parttoreturn is 1-based: "site.org@Fan page" with 2 gives "Fan page". A string without "@"
	''' is returned whole, whatever part is asked for.
	''' </summary>
	Public Function SplitLinkURLAndDescription(ByVal urlanddescription As String, ByVal parttoreturn As Byte) As String
		Dim parts() As String = urlanddescription.Split("@")

		If parts.Length > 1 Then Return parts(parttoreturn - 1)

		Return parts(0)
	End Function
	Public Function LoadImageLocalOrWeb(ByVal imageurl As String) As Image
		If imageurl.ToLower.StartsWith("http") Or imageurl.ToLower.StartsWith("www") Then
			Try
				Return New Bitmap(New IO.MemoryStream(New Net.WebClient().DownloadData(GetRealURL(imageurl))))
			Catch ex As Exception
				Return My.Resources.noimage1
			End Try
		Else
			' A relative name is looked for under DirForPic first, then as given. Any load failure
			' gives the placeholder.
			If My.Computer.FileSystem.FileExists(DirForPic & "\" & imageurl) Then
				Try
					Return Image.FromFile(DirForPic & "\" & imageurl)
				Catch ex As Exception
					Return My.Resources.noimage1
				End Try
			Else
				Try
					Return Image.FromFile(imageurl)
				Catch ex As Exception
					Return My.Resources.noimage1
				End Try
			End If
		End If
	End Function


	Public Function GetMultimediaImagelistIconNumberFromURL(ByVal theurl As String, ByVal thetype As Byte) As Byte
		' Types other than 1 or 2 fall through and return 0.
		Select Case thetype
			Case 1
				Select Case GetMultimediaSource_l_w_y(theurl)
					Case "l"
						Return 1
					Case "w"
						Return 2
					Case Else
						Return 0
				End Select

			Case 2
				Select Case GetMultimediaSource_l_w_y(theurl)
					Case "l"
						Return 4
					Case "w"
						' Web videos whose URL contains "vimeo" get their own icon.
						If theurl.ToLower.Contains("vimeo") Then
							Return 6
						Else
							Return 3
						End If
					Case "y"
						Return 5
					Case Else
						Return 3
				End Select
		End Select
	End Function
	Public Function ConvertMultimediaDatastringToURL(ByVal theurl As String, ByVal type As Byte) As String
		'This function converts multimedia data file sored in a SQL database to a real URL. If the file cannot be
		'located, the theurl (which is the datastring) is returned, so that filenames can be shown in the entries
		'listview about them

		Select Case GetMultimediaSource_l_w_y(theurl)
			Case "l"
				' For local entries the type picks the folder: 0 pictures, 1 music, 2 video. Any
				' other type returns Nothing.
				Select Case type
					Case 0
						If My.Computer.FileSystem.FileExists(DirForPic & "\" & theurl) Then
							Return DirForPic & "\" & theurl
						Else
							Return theurl
						End If
					Case 1
						If My.Computer.FileSystem.FileExists(DirForMusic & "\" & theurl) Then
							Return DirForMusic & "\" & theurl
						Else
							Return theurl
						End If
					Case 2
						If My.Computer.FileSystem.FileExists(DirForVideo & "\" & theurl) Then
							Return DirForVideo & "\" & theurl
						Else
							Return theurl
						End If
				End Select
			Case "w"
				Return theurl
			Case "y"
				' Only datastrings beginning "youtube|" yield a URL; a plain YouTube address gives
				' "".
				Return GetYouTubeVideoURLFromDatastring(theurl)
		End Select
	End Function
	Public Function GetRealURL(ByVal theurl As String) As String
		'This functions EXAMINES an URL, so that if it begins without the www or the http:// part, they will be added,
		'and the resulted URL will be directly taken to a browser

		If theurl.ToLower.StartsWith("http") Then
			Return theurl
		ElseIf theurl.ToLower.StartsWith("www") Then
			Return "http://" & theurl
		Else
			Return "http://www." & theurl
		End If
	End Function

	Public Function GetShownFilenameOfMultimedia(ByVal thestring As String) As String
		Select Case GetMultimediaSource_l_w_y(thestring)
			Case "l"
				If thestring.Contains(DirForPic) Then
					Return thestring.Replace(DirForPic & "\", "")
				ElseIf thestring.Contains(DirForMusic) Then
					Return thestring.Replace(DirForMusic & "\", "")
				ElseIf thestring.Contains(DirForVideo) Then
					Return thestring.Replace(DirForVideo & "\", "")
				Else
					Return thestring
				End If
			Case "w"
				Return thestring
			Case "y"
				Return "Youtube Video"
			Case Else
				Return GetTranslationTranslatedTextFromID("@@unknown")
		End Select
	End Function
	''' <summary>
	''' This reverses ConvertMultimediaDatastringToURL. With DirForPic "C:\ES\Pics",
	''' "C:\ES\Pics\gr.jpg" becomes "gr.jpg". Folders are tried in the order pictures, music, video.
	''' </summary>
	Public Function ConvertMultimediaURLToDatastring(ByVal theurl As String) As String
		'This function converts a full available URL to a possible datastring so that it can be saved
		'to the SQL database. Basically, it cuts off the starting folder, so that it doesn't contain absolute paths
		Select Case GetMultimediaSource_l_w_y(theurl)
			Case "l"
				If theurl.Contains(DirForPic) Then
					Return theurl.Replace(DirForPic & "\", "")
				ElseIf theurl.Contains(DirForMusic) Then
					Return theurl.Replace(DirForMusic & "\", "")
				ElseIf theurl.Contains(DirForVideo) Then
					Return theurl.Replace(DirForVideo & "\", "")
				Else
					Return theurl
				End If
			Case "w"
				Return theurl
			Case "y"
				' YouTube URLs are stored as "youtube|" plus the bare ID, the form that
				' GetYouTubeVideoIDFromDatastring and GetYouTubeVideoURLFromDatastring read back.
				Return "youtube|" & GetYouTubeOnlyID(theurl)
			Case Else
				Return ""
		End Select
	End Function
	Public Function GetShownSourceOfMultimedia(ByVal thestring As String) As String
		Select Case GetMultimediaSource_l_w_y(thestring)
			Case "l"
				Return GetTranslationTranslatedTextFromID("@@localfile")
			Case "w"
				Return GetTranslationTranslatedTextFromID("@@webfile")
			Case "y"
				Return GetTranslationTranslatedTextFromID("@@youtubevideo")
			Case Else
				Return GetTranslationTranslatedTextFromID("@@unknown")
		End Select
	End Function
	''' <summary>
	''' The image reads its stream for its whole life, so it gets a copy of the file in memory, and
	''' the file is closed before the image is returned. A missing file gives the placeholder image.
	''' </summary>
	Public Function LocalImageDiskFree(ByVal thefilename As String) As Image
		If My.Computer.FileSystem.FileExists(thefilename) Then
			Return Image.FromStream(New MemoryStream(File.ReadAllBytes(thefilename)))
		Else
			Return My.Resources.noimage1
		End If
	End Function
	Public Function IsURL(ByVal thename As String) As Boolean
		' Only the prefix is tested, ignoring case, so a local name starting with "www" or "http"
		' also counts as a URL.
		If thename.ToLower.StartsWith("http") Or thename.ToLower.StartsWith("www") Then Return True

		Return False
	End Function
	Public Function GetInfoFromFile(ByVal fileorurl As String, Optional ByVal ispicture As Boolean = False, Optional ByVal isvideo As Boolean = False) As String
		'If the file is local (be it a file or a music or video), extension, size in kb (and in case of pictures their resolution is shown)
		'If the file is remote, no further information can be queried
		Dim tmpstring As String
		Dim picwidth As Integer
		Dim picheight As Integer
		' Remote strings return before any file access, so no size or dimensions are read for
		' them.
		If IsURL(fileorurl) Then Return GetTranslationTranslatedTextFromID("@@noinfoavailableforremotefiles")

		If My.Computer.FileSystem.FileExists(fileorurl) Then
			Dim fileinfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fileorurl)

			' Size is bytes / 1024 with two decimals: 1536000 bytes shows "1,500.00 KB".
			tmpstring = fileinfo.Extension.ToUpper & " file \ " & Format(fileinfo.Length / 1024, "##,##0.00") & " KB"

			If ispicture Then
				' Dimensions are appended only when the image loads; otherwise the text ends at
				' the size.
				If GetImageDimensions(fileorurl, picwidth, picheight) Then
					tmpstring &= " \ " & picwidth.ToString & "x" & picheight.ToString & " pixels"
				End If
			End If

			' Initialize a the important shell.dll values
			If isvideo Then
				Dim objShell As Shell32.Shell = CType(CreateObject("Shell.Application"), Shell32.Shell)

				' Assign the directory to get the properties from
				Dim objFolder As Shell32.Folder = objShell.NameSpace(fileinfo.DirectoryName)
				If (Not (objFolder Is Nothing)) Then
					' Assign a the filename to get the properties of
					Dim objFolderItem As Shell32.FolderItem = objFolder.ParseName(fileinfo.Name)
					If (Not (objFolderItem Is Nothing)) Then
						tmpstring &= " \ " & GetTranslationTranslatedTextFromID("@@duration") & ": " & objFolder.GetDetailsOf(objFolderItem, 27)
						tmpstring &= " \ Bitrate:" & objFolder.GetDetailsOf(objFolderItem, 28)
					End If
					objFolderItem = Nothing
				End If
			End If

			Return tmpstring
		Else
			Return GetTranslationTranslatedTextFromID("@@nofilefound")
		End If
	End Function

	''' <summary>
	''' The image is disposed right after its size is read, so the file is released. On failure,
	''' Width and Height keep the values passed in.
	''' </summary>
	Private Function GetImageDimensions(ByVal Filename As String, ByRef Width As Integer, ByRef Height As Integer) As Boolean
		Try
			Dim image As Image = Image.FromFile(Filename)
			Width = image.Width
			Height = image.Height
			image.Dispose()
			Return True
		Catch
			Return False
		End Try
	End Function

	Public Sub OpenProgram_LocalOrWeb(ByVal url As String)
		'This program opens an absolute path directly (with associated programs to the given extension). For example, opens
		'image files in an image editor. If the string opened is an URL, opens the default browser

		Try
			Process.Start(url)
		Catch ex As Exception
			If IsURL(url) Then
				MsgBox(GetTranslationTranslatedTextFromID("@@failedopenwebpage") & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
			Else
				MsgBox(GetTranslationTranslatedTextFromID("@@failedopenfile") & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
			End If
		End Try
	End Sub
	Public Sub OpenProgram_Youtube(ByVal videoid As String, Optional ByVal startfrom As Integer = 0)
		Try
			' A start of 0 omits the t parameter; 75 adds "&t=75".
			If startfrom = 0 Then
				Process.Start("https://www.youtube.com/watch?v=" & videoid)
			Else
				Process.Start("https://www.youtube.com/watch?v=" & videoid & "&t=" & startfrom.ToString)
			End If
		Catch ex As Exception
			MessageBox.Show(GetTranslationTranslatedTextFromID("@@failedopenyoutubevideo"))
		End Try
	End Sub
	Public Sub OpenProgram_AnalyzeMultimediaAndRun(ByVal multimediaindex As Integer)
		'This function can be used to run either files or webpages or youtube vides. It analyses the multimedia string (which
		'will be placed in the Link field) the "string/10" returned string will identify what type of multimedia
		'it is, and will then do the appropriate action depending on which letter is returned

		'Local file or folder is in the datastring, so examine subtype, extract accordgly, and use the OpenProgram_LocalOrWeb sub
		With ES_Multimedia(multimediaindex)
			' Only local videos and YouTube entries use StartFrom. Web links are opened exactly as
			' stored.
			Select Case GetMultimediaSource_l_w_y(.Link)
				Case "l"
					Select Case .Type
						Case 0
							OpenProgram_LocalOrWeb(ConvertMultimediaDatastringToURL(.Link, .Type))
						Case 1
							OpenProgram_LocalOrWeb(ConvertMultimediaDatastringToURL(.Link, .Type))
						Case 2
							OpenProgram_RunLocalVideo(ConvertMultimediaDatastringToURL(.Link, .Type), .StartFrom)
					End Select

				Case "w"
					OpenProgram_LocalOrWeb(.Link)
				Case "y"
					OpenProgram_Youtube(GetYouTubeVideoIDFromDatastring(.Link), .StartFrom)
			End Select
		End With
	End Sub
	Public Sub OpenProgram_RunLocalVideo(ByVal videofile As String, ByVal startfrom As Integer)
		Dim commandline As String

		If Dir(videofile) <> "" And videofile <> "" Then
			' Program 0 opens the file with its associated program. Values other than 0 to 3 do
			' nothing.
			Select Case DefaultVideoProgram
				Case 0
					Try
						Process.Start(videofile)
					Catch ex As Exception
						MsgBox(GetTranslationTranslatedTextFromID("@@unabletoplayvideo") & vbCrLf & ex.Message)
					End Try
				Case 1
					If startfrom > 0 Then
						commandline = " --start-time=" & startfrom.ToString
					Else
						commandline = ""
					End If

					Try
						Shell(VLCDir & " """ & videofile & """" & commandline)
					Catch ex As Exception
						MsgBox(GetTranslationTranslatedTextFromID("@@unabletoplayvideo") & vbCrLf & ex.Message)
					End Try
				Case 2
					If startfrom > 0 Then
						' The start position is passed to VLCDir and BSPlayerDir unchanged, but to
						' KMPlayerDir it is multiplied by 1000: a startfrom of 90 becomes /start
						' "90000". A value of zero or less passes no start option.
						commandline = " /start """ & (startfrom * 1000).ToString & """"
					Else
						commandline = ""
					End If

					Try
						Shell(KMPlayerDir & " """ & videofile & """" & commandline)
					Catch ex As Exception
						MsgBox(GetTranslationTranslatedTextFromID("@@unabletoplayvideo") & vbCrLf & ex.Message)
					End Try
				Case 3
					If startfrom > 0 Then
						commandline = " -stime=" & startfrom.ToString
					Else
						commandline = ""
					End If

					Try
						Shell(BSPlayerDir & " """ & videofile & """" & commandline)
					Catch ex As Exception
						MsgBox(GetTranslationTranslatedTextFromID("@@unabletoplayvideo") & vbCrLf & ex.Message)
					End Try
			End Select
		End If
	End Sub
	Public Function GetFileOrURLExtension(ByVal filename As String) As String
		'Make a lcase of the string
		filename = LCase(filename)

		Dim s As String() = filename.Split(".")

		'If the extension is not 3 or 4 characters long, consider the file as unrecognized file type (because probably URL only)
		If s.Length > 0 Then
			If s(s.Length - 1).Length = 3 Or s(s.Length - 1).Length = 4 Then Return s(s.Length - 1)
		End If

		'If the filename is only with dots...
		Return ""
	End Function
	Public Function DownloadOrCopy_GetPictureLocalFilenameFromURL(ByVal url As String, ByVal country As String, ByVal year As String) As String
		Dim extension As String = GetFileOrURLExtension(url)
		' A source without a 3- or 4-character extension is saved as .jpeg.
		If extension = "" Then extension = "jpeg"
		' New names follow country_year_yyyyMMddHHmmss.extension. Two copies for the same entry
		' within one second therefore get the same name; the copy then throws and the original
		' path is returned.
		Dim newfilename As String = DirForPic & "\" & country & "_" & year & "_" & Date.Now.ToString("yyyyMMddHHmmss") & "." & extension

		If IsURL(url) Then
			Try
				' No credentials, no progress dialog, a 60000 ms timeout, and an existing file is
				' overwritten. On any failure the source URL is returned, so the caller stores the
				' remote address.
				My.Computer.Network.DownloadFile(url, newfilename, "", "", False, 60000, True)
				Return newfilename
			Catch ex As Exception
				Return url
			End Try
		Else
			' Files already under DirForPic stay where they are and are not copied again.
			If Not url.Contains(DirForPic) Then
				Try
					My.Computer.FileSystem.CopyFile(url, newfilename)
					Return newfilename
				Catch ex As Exception
					Return url
				End Try
			Else
				Return url
			End If
		End If
	End Function
	''' <summary>
	''' URLs come back unchanged. For local files, a type other than 1 or 2 returns Nothing, and
	''' files already in the target folder are not copied again.
	''' </summary>
	Public Function Copy_GetMusicVideoLocalFilename(ByVal filename As String, ByVal country As String, ByVal year As String, ByVal type As Byte) As String
		If IsURL(filename) Then
			Return filename
		Else
			Dim extension As String = GetFileOrURLExtension(filename)
			Dim newfilename As String = ""

			Select Case type
				Case 1
					newfilename = DirForMusic & "\" & country & "_" & year & "_" & Date.Now.ToString("yyyyMMddHHmmss") & "." & extension
					If Not filename.Contains(DirForMusic) Then
						Try
							My.Computer.FileSystem.CopyFile(filename, newfilename)
							Return newfilename
						Catch ex As Exception
							Return filename
						End Try
					Else
						Return filename
					End If

				Case 2
					newfilename = DirForVideo & "\" & country & "_" & year & "_" & Date.Now.ToString("yyyyMMddHHmmss") & "." & extension
					If Not filename.Contains(DirForVideo) Then
						Try
							My.Computer.FileSystem.CopyFile(filename, newfilename)
							Return newfilename
						Catch ex As Exception
							Return filename
						End Try
					Else
						Return filename
					End If
			End Select
		End If
	End Function


	''' <summary>
	''' Order matters. "youtube" is tested before the http/www prefix, so stored "youtube|ID"
	''' datastrings, which have no prefix, are classed "y" and not "l". Any local name containing
	''' "youtube" is also classed "y". Only "l", "w" or "y" is ever returned.
	''' </summary>
	Public Function GetMultimediaSource_l_w_y(ByVal theurl As String) As String
		'As youtube codes don't have extension and starts with "http://www.youtube......."

		If theurl.Contains("youtube") Then Return "y"

		If IsURL(theurl) Then Return "w"

		Return "l"
	End Function
	Public Function GetYouTubeVideoIDFromDatastring(ByVal thestring As String) As String
		'The url is in the span not the full ID, only a part of it, so that the beginning part ("youtube|" should be
		'removed in the processes that deal with this ID. 

		Dim s As String() = thestring.Split("|")

		If s(0) = "youtube" Then Return s(1)

		Return ""
	End Function
	Public Function GetYouTubeVideoURLFromDatastring(ByVal thestring As String) As String
		Dim s As String() = thestring.Split("|")

		If s(0) = "youtube" Then
			Return GetYouTubeFullURL(s(1))
		End If

		Return ""
	End Function
	Public Function GetYouTubeFullURL(ByVal theid As String, Optional ByVal isembedded As Boolean = False) As String
		'The youtube link need a 'www'. To show the html5 content, a '/watch?v=' need to be between the host and the last id string

		If isembedded Then
			Return "http://www.youtube.com/embed/" & theid
		Else
			Return "https://www.youtube.com/watch?v=" & theid
		End If
	End Function
	Public Function GetMultimediaTypeInString(ByVal typeid As Byte) As String
		Select Case typeid
			Case 0
				Return GetTranslationTranslatedTextFromID("@@picture")
			Case 1
				Return GetTranslationTranslatedTextFromID("@@sound")
			Case 2
				Return GetTranslationTranslatedTextFromID("@@video")
			Case Else
				Return ""
		End Select
	End Function
	Public Function GetMultimediaForWhat(ByVal themultimediaindex As Integer) As String
		' Year 0 is tested first, so a row with Year 0 is "country" even when Country is
		' "Contest".
		If ES_Multimedia(themultimediaindex).Year = 0 Then
			Return "country"
		Else
			If ES_Multimedia(themultimediaindex).Country = "Contest" Then
				Return "contest"
			Else
				Return "entry"
			End If
		End If
	End Function

	Public Function GetYouTubeOnlyID(ByVal youtubeurl As String) As String
		' An address without the scheme or "www.", or with https, is first put in the form that the
		' prefixes below remove; parameters after the ID start with "?" or "&".
		If youtubeurl.StartsWith("www.") Then youtubeurl = "http://" & youtubeurl
		youtubeurl = youtubeurl.Replace("https://", "http://").Replace("http://youtube.com/", "http://www.youtube.com/")
		youtubeurl = youtubeurl.Replace("http://www.youtube.com/embed/", "")
		youtubeurl = youtubeurl.Replace("https://www.youtube.com/watch?v=", "")
		youtubeurl = youtubeurl.Replace("http://www.youtube.com/watch?v=", "")

		Dim s As String() = youtubeurl.Split("?"c, "&"c)
		Return s(0)
	End Function

	Public Function GetTranslationOriginalTextFromID(ByVal id As String) As String
		'Looks for an original text based on the inputted ID. If there is an existing string with the inputted original
		'string as the ID, this string (the original string, which is now the ID) will be returned too, as the only
		'source that can produce a translation ID is the compiler. So even for the original ID it will return the same

		If TranslationList.Count > 0 Then
			For t As Integer = 0 To TranslationList.Count - 1
				If TranslationList(t).ID = id Then Return TranslationList(t).OriginalText
			Next
		End If

		'If nothing was found
		Return "[" & id & "]"
	End Function

End Module
