''' <summary>
''' Picks a person for Edit_Entry's artists, composers and lyricists. The list shows the names in
''' ES_Names whose surname or first name holds the typed text. On OK, Transfer_Multimedia(0) holds the
''' picked ES_Names index as text, or "" when nothing was picked.
''' </summary>
Public Class Edit_Entry_SearchName

    Private Sub Edit_Entry_SearchName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LanguageFill()
    End Sub

    Private Sub LanguageFill()
        Me.Text = GetTranslationTranslatedTextFromID("@@findname")
        SearchName_MenuNewToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@newname")
        SearchName_MenuOKToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@ok")
        SearchName_SearchLabel.Text = GetTranslationTranslatedTextFromID("@@searchname")
        SearchName_ResultsListView.Columns(0).Text = GetTranslationTranslatedTextFromID("@@surname")
        SearchName_ResultsListView.Columns(1).Text = GetTranslationTranslatedTextFromID("@@firstname")
    End Sub

    Public Sub ClearAll()
        Transfer_Multimedia(0) = ""
        SearchName_SearchTextBox.Text = ""
        FillResults()
    End Sub

    ''' <summary>
    ''' Lists every name whose surname or first name contains the search text, without regard to
    ''' case. Each row's Tag is its index in ES_Names.
    ''' </summary>
    Private Sub FillResults()
        With SearchName_ResultsListView
            .BeginUpdate()
            .Items.Clear()
            For i As Integer = 0 To ES_Names.Count - 1
                If InStr(ES_Names(i).Surname, SearchName_SearchTextBox.Text, CompareMethod.Text) > 0 Or InStr(ES_Names(i).FirstName, SearchName_SearchTextBox.Text, CompareMethod.Text) > 0 Then
                    .Items.Add(ES_Names(i).Surname).Tag = i
                    .Items(.Items.Count - 1).SubItems.Add(ES_Names(i).FirstName)
                End If
            Next
            .EndUpdate()
        End With
        SearchName_TotalToolStripStatusLabel.Text = SearchName_ResultsListView.Items.Count & " " & GetTranslationTranslatedTextFromID("@@results")
    End Sub

    Private Sub SearchName_SearchTextBox_TextChanged(sender As Object, e As EventArgs) Handles SearchName_SearchTextBox.TextChanged
        FillResults()
    End Sub

    Private Sub SearchName_MenuOKToolStripButton_Click(sender As Object, e As EventArgs) Handles SearchName_MenuOKToolStripButton.Click
        If SearchName_ResultsListView.SelectedItems.Count > 0 Then Transfer_Multimedia(0) = CStr(SearchName_ResultsListView.SelectedItems(0).Tag)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub SearchName_ResultsListView_DoubleClick(sender As Object, e As EventArgs) Handles SearchName_ResultsListView.DoubleClick
        SearchName_MenuOKToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Makes a new person in Edit_Name, which leaves the new ES_Names index in
    ''' Transfer_Multimedia(0); that person is then the one picked.
    ''' </summary>
    Private Sub SearchName_MenuNewToolStripButton_Click(sender As Object, e As EventArgs) Handles SearchName_MenuNewToolStripButton.Click
        Edit_Name.ClearAll()
        Edit_Name.ImportNameData(-1)
        Edit_Name.ActivateEdit(True)
        If Edit_Name.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Transfer_Multimedia(0) <> "" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Transfer_Multimedia(0) = ""
        End If
    End Sub
End Class
