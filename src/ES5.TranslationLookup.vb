' Looks up interface texts by ID in TranslationList, scanning in order and using the first match.
' A match with an empty translation falls back to its original text. An ID that is not found comes
' back as "[id]", so missing texts stay visible.
Partial Module ES5

    Function GetTranslationTranslatedTextFromID(ByVal id As String) As String
        If TranslationList.Count > 0 Then
            For i = 0 To TranslationList.Count - 1
                If TranslationList(i).ID = id Then
                    If TranslationList(i).TranslatedText <> "" Then
                        Return TranslationList(i).TranslatedText
                    Else
                        Return TranslationList(i).OriginalText
                    End If
                End If
            Next
        End If

        Return "[" & id & "]"

    End Function

    Function GetTranslationIndexByID(ByVal id As String) As Integer
        If TranslationList.Count > 0 Then
            For i = 0 To TranslationList.Count - 1
                If TranslationList(i).ID = id Then Return i

            Next
        End If

        ' It also returns 0 when no entry matches, the same value as a match at the first entry.
        Return 0
    End Function
End Module
