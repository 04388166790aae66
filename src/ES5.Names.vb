' Turns comma-separated lists of name IDs into readable names by scanning ES_Names, and counts or
' picks single IDs from such lists. Each lookup scans ES_Names from the start and takes the first
' entry with a matching ID. The image helpers scale a picture to a fixed width, keeping its aspect
' ratio, and store it as encoded text through GetBinaryDataFromImage. Any failure there yields an
' empty string.
Partial Module ES5

    Function ConvertSyntelestisIDStringToNormalStringAll(ByVal theidstring As String) As String
        If theidstring = "" Then Return ""
        If ES_Names.Count = 0 Then Return ""

        ' Example: in "12,30", where 12 resolves to a name and 30 to nothing, the result is that
        ' name followed by ", ", because an unknown ID adds an empty piece.
        Dim thearray() As String = theidstring.Split(",")
        Dim theresult As String = ""
        For i = 0 To thearray.Length - 1
            If i = 0 Then
                theresult = ConvertSyntelestisIDStringToNameString(thearray(i))
            Else
                theresult &= ", " & ConvertSyntelestisIDStringToNameString(thearray(i))
            End If
        Next
        Return theresult
    End Function

    Function GetHowManyNames(ByVal theidstring As String) As Byte
        If theidstring = "" Then Return 0

        Dim thearray() As String = theidstring.Split(",")

        ' Only the pieces are counted; the IDs are not checked against ES_Names.
        Return thearray.Length
    End Function

    Function GetNameNormalStringOnSpecificPart(ByVal theidstring As String, ByVal partnumberfrom0 As Byte) As String
        If theidstring = "" Then Return ""
        If ES_Names.Count = 0 Then Return ""

        Dim thearray() As String = theidstring.Split(",")
        ' A part past the end gives an empty string, as part 2 of "12,30" does.
        If thearray.Length - 1 < partnumberfrom0 Then Return ""
        Return ConvertSyntelestisIDStringToNameString(thearray(partnumberfrom0))
    End Function

    Function GetNameSpecificPartID(ByVal theidstring As String, ByVal partnumberfrom0 As Byte) As String
        If theidstring = "" Then Return ""
        Dim thearray() As String = theidstring.Split(",")

        ' The raw ID is returned without consulting ES_Names, so it comes back even when no name
        ' matches.
        Return thearray(partnumberfrom0)

    End Function

    Function ConvertSyntelestisIDStringToNameString(ByVal theidstring As String) As String
        If theidstring = "" Then Return ""
        If ES_Names.Count = 0 Then Return ""
        For i = 0 To ES_Names.Count - 1
            If theidstring = ES_Names(i).ID Then
                ' Trim drops the joining space when the first name or the surname is empty.
                Return Trim(ES_Names(i).FirstName & " " & ES_Names(i).Surname)
            End If
        Next

        Return ""
    End Function

    Function GetNameIndexByID(ByVal theid As String) As Integer
        If theid = "" Then Return -1

        For i = 0 To ES_Names.Count - 1
            If ES_Names(i).ID = theid Then Return i
        Next

        Return -1
    End Function

    Function GetNameImageByID(ByVal theid As String) As Image

        ' An empty ID gets a different placeholder from an unknown ID or a name without an image.
        If theid = "" Then Return My.Resources.noimage1

        For i = 0 To ES_Names.Count - 1
            ' The first matching entry decides: if it has no stored image, the search stops and
            ' the fallback photo is returned.
            If ES_Names(i).ID = theid Then
                If ES_Names(i).Image <> "" Then
                    Return GetImageFromBinaryData(ES_Names(i).Image)
                Else
                    Exit For
                End If
            End If
        Next
        Return My.Resources.noartistphoto32
    End Function
    Function CreateNameID() As String
        ' The ID is the current time as 14 digits to the second, so two IDs made within the same
        ' second are equal.
        Return Date.Now.ToString("yyyyMMddHHmmss")

    End Function

    ''' <summary>
    ''' Image.GetThumbnailImage requires an abort delegate, and this one always returns True.
    ''' </summary>
    Function ThumbnailCallback() As Boolean
        Return True

    End Function

    Function CreateNameResizedImageToBinaryData(ByVal theimage As Image) As String
        Dim picWorks As New PictureBox
        picWorks.Height = 250
        picWorks.Width = 250
        picWorks.SizeMode = PictureBoxSizeMode.Zoom
        picWorks.Visible = False


        Dim myCallBack As New Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)

        Dim orig As Image
        Try
            orig = New Bitmap(theimage)
        Catch ex As Exception
            Return ""
        End Try
        ' Example: a 500 by 1000 image gives a ratio of 0.5 and a 250 by 500 thumbnail.
        Dim ratio As Decimal = orig.Width / orig.Height
        Dim resized As Image = orig.GetThumbnailImage(250, CInt(250 / ratio), myCallBack, IntPtr.Zero)
        picWorks.Image = resized

        Dim bm As New Bitmap(picWorks.ClientSize.Width, picWorks.ClientSize.Height)

        picWorks.DrawToBitmap(bm, picWorks.ClientRectangle)

        Dim theresult As String
        Try
            ' The thumbnail set on the box is what gets encoded, and a failure returns "" before
            ' the images are released.
            theresult = GetBinaryDataFromImage(picWorks.Image)
        Catch ex As Exception
            Return ""
        End Try
        ' The encoded text is all that is kept, so the images and the hidden box are released.
        orig.Dispose() : resized.Dispose() : bm.Dispose() : picWorks.Dispose()
        Return theresult


    End Function

    Function CreateMultimediaResizedImageToBinaryData(ByVal theimagelink As String) As String

        Dim orig As Image
        If IsURL(theimagelink) Then
            Try
                ' A URL is downloaded whole into memory before decoding, and any network or format
                ' error returns "".
                orig = New Bitmap(New IO.MemoryStream(New Net.WebClient().DownloadData(theimagelink)))
            Catch ex As Exception
                Return ""
            End Try

        Else
            Try
                ' Read through memory, so that the file is not held open.
                orig = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(theimagelink)))
            Catch ex As Exception
                Return ""
            End Try
        End If

        Dim picWorks As New PictureBox
        picWorks.Height = 100
        picWorks.Width = 100
        picWorks.SizeMode = PictureBoxSizeMode.Zoom
        picWorks.Visible = False


        Dim myCallBack As New Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)


        Dim ratio As Decimal
        Try
            ratio = CDec(orig.Width) / CDec(orig.Height)
        Catch ex As Exception
            Return ""
        End Try
        ' Example: a 400 by 300 image gives a ratio of 1.333… and a 100 by 75 thumbnail.
        Dim resized As Image = orig.GetThumbnailImage(100, CInt(100 / ratio), myCallBack, IntPtr.Zero)
        picWorks.Image = resized

        Dim bm As New Bitmap(picWorks.ClientSize.Width, picWorks.ClientSize.Height)

        picWorks.DrawToBitmap(bm, picWorks.ClientRectangle)

        Dim theresult As String
        Try
            theresult = GetBinaryDataFromImage(picWorks.Image)
        Catch ex As Exception
            Return ""
        End Try
        ' The encoded text is all that is kept, so the images and the hidden box are released.
        orig.Dispose() : resized.Dispose() : bm.Dispose() : picWorks.Dispose()
        Return theresult


    End Function


End Module
