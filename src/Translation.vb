''' <summary>
''' Edits the active language: every line of TranslationList with its ID, its English text and its
''' translated text. The text of the active language is the translated text, or the original text
''' when the active language is English, which ExportTranslation writes from it.
''' </summary>
Public Class Translation

    Private Sub Translation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LanguageFill()
        FillLines()
    End Sub

    Private Sub LanguageFill()
        Me.Text = GetTranslationTranslatedTextFromID("@@editactivelanguage") & " (" & ActiveLanguage & ")"
        Translation_MenuSaveToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@save")
        Translation_MenuCloseToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@close")
        Translation_LinesListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@id")
        Translation_LinesListView.Columns(1).Text = "English"
        Translation_LinesListView.Columns(2).Text = ActiveLanguage
        Translation_TextLabel.Text = GetTranslationTranslatedTextFromID("@@value")
        Translation_ApplyButton.Text = GetTranslationTranslatedTextFromID("@@edit")
        Translation_NewIDLabel.Text = GetTranslationTranslatedTextFromID("@@id")
        Translation_AddButton.Text = GetTranslationTranslatedTextFromID("@@add")
    End Sub

    Private Function IsEnglish() As Boolean
        Return ActiveLanguage = "English"
    End Function

    ''' <summary>
    ''' One row per line of TranslationList, with its index in the Tag.
    ''' </summary>
    Private Sub FillLines()
        With Translation_LinesListView
            .BeginUpdate()
            .Items.Clear()
            For i As Integer = 0 To TranslationList.Count - 1
                .Items.Add(TranslationList(i).ID).Tag = i
                .Items(.Items.Count - 1).SubItems.Add(TranslationList(i).OriginalText)
                .Items(.Items.Count - 1).SubItems.Add(If(IsEnglish(), TranslationList(i).OriginalText, TranslationList(i).TranslatedText))
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub Translation_LinesListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Translation_LinesListView.SelectedIndexChanged
        If Translation_LinesListView.SelectedItems.Count > 0 Then Translation_TextBox.Text = Translation_LinesListView.SelectedItems(0).SubItems(2).Text
    End Sub

    Private Sub Translation_ApplyButton_Click(sender As Object, e As EventArgs) Handles Translation_ApplyButton.Click
        If Translation_LinesListView.SelectedItems.Count = 0 Then Exit Sub
        With TranslationList(Translation_LinesListView.SelectedItems(0).Tag)
            If IsEnglish() Then .OriginalText = Translation_TextBox.Text Else .TranslatedText = Translation_TextBox.Text
        End With
        Translation_LinesListView.SelectedItems(0).SubItems(2).Text = Translation_TextBox.Text
        If IsEnglish() Then Translation_LinesListView.SelectedItems(0).SubItems(1).Text = Translation_TextBox.Text
    End Sub

    ''' <summary>
    ''' Adds a line with a new ID and the text in the box; an ID that is taken is refused.
    ''' </summary>
    Private Sub Translation_AddButton_Click(sender As Object, e As EventArgs) Handles Translation_AddButton.Click
        If TranslationIDExists(Translation_NewIDTextBox.Text) Then
            MsgBox(GetTranslationTranslatedTextFromID("@@idexists"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Exit Sub
        End If
        Dim newline As New TranslationStructure
        newline.ID = Translation_NewIDTextBox.Text
        newline.OriginalText = Translation_TextBox.Text
        newline.TranslatedText = If(IsEnglish(), "", Translation_TextBox.Text)
        TranslationList.Add(newline)
        Translation_NewIDTextBox.Text = ""
        FillLines()
    End Sub

    Private Sub Translation_MenuSaveToolStripButton_Click(sender As Object, e As EventArgs) Handles Translation_MenuSaveToolStripButton.Click
        ExportTranslation(ActiveLanguage)
    End Sub

    Private Sub Translation_MenuCloseToolStripButton_Click(sender As Object, e As EventArgs) Handles Translation_MenuCloseToolStripButton.Click
        Me.Close()
    End Sub
End Class
