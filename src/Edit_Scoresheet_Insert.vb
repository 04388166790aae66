''' <summary>
''' Dialog for entering or editing one scoresheet vote: a giving country, a receiving country, a
''' points value, a round (semifinal or final) and a vote type, saved into ES_Scoresheets. The Save
''' button's Tag holds the mode: empty for a new record, or the numeric index of the record being
''' edited. ClearAll resets that Tag to empty, so callers run ClearAll first, then set the Tag, then
''' call GetInfoByScoresheetIndex to load the record. Saving runs CheckErrors, then
''' PutVoteInDatabase, then either clears for another entry or refreshes Edit_Scoresheet's lists and
''' closes. CalculateTotals runs whenever the points text changes to preview the receiver's total.
''' </summary>
Public Class Edit_Scoresheet_Insert

    ''' <summary>
    ''' F4 and F5 act as shortcuts by raising the Add Another and Save buttons' click handling
    ''' through PerformClick.
    ''' </summary>
    Private Sub Edit_Scoresheet_Insert_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F4 Then Me.ScoresheetInsert_MenuAddAnotherToolStripButton.PerformClick()
        If e.KeyCode = Keys.F5 Then Me.ScoresheetInsert_MenuSaveToolStripButton.PerformClick()
    End Sub

    Private Sub Edit_Scoresheet_Insert_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        LanguageFill()
    End Sub

    ''' <summary>
    ''' Tooltips go on the icon-only toolbar items and text goes on labels. The two country labels
    ''' read as a pair, "from..." followed by "...to".
    ''' </summary>
    Private Sub LanguageFill()
        'Language
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@addanother")
        Me.ScoresheetInsert_MenuSaveToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@save")
        Me.ScoresheetInsert_MenuCloseToolStripButton.ToolTipText = GetTranslationTranslatedTextFromID("@@close")
        Me.ScoresheetInsert_MenuYearToolStripLabel.ToolTipText = GetTranslationTranslatedTextFromID("@@year")
        Me.ScoresheetInsert_CountryGLabel.Text = GetTranslationTranslatedTextFromID("@@fromcountry") & "..."
        Me.ScoresheetInsert_CountryRLabel.Text = "..." & GetTranslationTranslatedTextFromID("@@tocountry")
        Me.ScoresheetInsert_PointsLabel.Text = GetTranslationTranslatedTextFromID("@@points")
        Me.ScoresheetInsert_OptionsParticipationGroupBox.Text = GetTranslationTranslatedTextFromID("@@contest")
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Text = GetTranslationTranslatedTextFromID("@@semifinal")
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.Text = GetTranslationTranslatedTextFromID("@@final")
        Me.ScoresheetInsert_OptionsTypeGroupBox.Text = GetTranslationTranslatedTextFromID("@@type")
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Text = GetTranslationTranslatedTextFromID("@@televoting")
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.Text = GetTranslationTranslatedTextFromID("@@jury")
    End Sub

    ''' <summary>
    ''' Sorting is switched off while the list is rebuilt and back on at the end, so the names are
    ''' sorted once instead of on every Add. BeginUpdate and EndUpdate hold off redrawing until the
    ''' list is complete. With an empty ES_Countries the list is simply left empty.
    ''' </summary>
    Public Sub ClearAll()
        Dim intTmp As Integer
        With Me.ScoresheetInsert_CountryGComboBox
            .BeginUpdate()
            .Sorted = False
            .Items.Clear()
            If ES_Countries.Count > 0 Then
                For intTmp = 0 To ES_Countries.Count - 1
                    .Items.Add(ES_Countries(intTmp).Name)
                Next
            End If
            .Sorted = True
            .EndUpdate()
        End With
        Me.ScoresheetInsert_CountryRTextBox.Text = ""
        Me.ScoresheetInsert_PointsComboBox.Text = ""
        Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Checked = False
        Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.Checked = False
        Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Checked = False
        Me.ScoresheetInsert_OptionsTypeJuryRadioButton.Checked = False

        Me.ScoresheetInsert_MenuSaveToolStripButton.Tag = "" 'Index of the scoresheet being edited; empty when inserting
        Me.ScoresheetInsert_PointsComboBox.Tag = "" 'To keep track of the old value
    End Sub

    ''' <summary>
    ''' Passing True locks the round and type options and hides Close while editing, so Save is the
    ''' toolbar's only way out. Passing False restores them for inserting.
    ''' </summary>
    Public Sub IsForEdit(value As Boolean)
        'Disable some controls
        Me.ScoresheetInsert_MenuAddAnotherToolStripButton.Enabled = Not value
        Me.ScoresheetInsert_OptionsParticipationGroupBox.Enabled = Not value
        Me.ScoresheetInsert_OptionsTypeGroupBox.Enabled = Not value
        Me.ScoresheetInsert_MenuCloseToolStripButton.Visible = Not value
    End Sub

    ''' <summary>
    ''' Shows the receiver's points before and after this vote in the status bar. Points text that
    ''' is not numeric counts as 0, so the preview never fails while the user is typing. The round
    ''' picks the third argument: 0 when Semifinal is checked, otherwise 1, which also covers the
    ''' case where neither option is checked.
    ''' </summary>
    Public Sub CalculateTotals()
        Dim intTotalPointsReceived As Integer = 0 'Points he receives

        'Get the points to add and parse them
        Dim intPointsToAdd As Integer = 0 'Points to add

        If IsNumeric(Me.ScoresheetInsert_PointsComboBox.Text) Then intPointsToAdd = CInt(Me.ScoresheetInsert_PointsComboBox.Text)

        'Series of things to calculate
        'Get the total points received
        If Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Checked Then
            intTotalPointsReceived = Scoresheets_GetCountryTotalReceivedPoints(Me.ScoresheetInsert_CountryRTextBox.Text, Me.ScoresheetInsert_MenuYearToolStripLabel.Text, 0)
        Else
            intTotalPointsReceived = Scoresheets_GetCountryTotalReceivedPoints(Me.ScoresheetInsert_CountryRTextBox.Text, Me.ScoresheetInsert_MenuYearToolStripLabel.Text, 1)
        End If

        ' An edit replaces the old points rather than adding to them, so the difference is
        ' applied. For example, a total of 40 with old points 8 and new points 12 gives 40 + (12 -
        ' 8) = 44. An insert with 12 points would instead give 52.
        If Me.ScoresheetInsert_MenuSaveToolStripButton.Tag = "" Then
            'Case of insert
            Me.ScoresheetInsert_TotalReceivedToolStripStatusLabel.Text = GetTranslationTranslatedTextFromID("@@totalpointsreceived") & ": " & intTotalPointsReceived.ToString
            Me.ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel.Text = GetTranslationTranslatedTextFromID("@@totalpointsreceivedafter") & ": " & (intTotalPointsReceived + intPointsToAdd).ToString
        Else
            'Case of edit
            Me.ScoresheetInsert_TotalReceivedToolStripStatusLabel.Text = GetTranslationTranslatedTextFromID("@@totalpointsreceived") & ": " & intTotalPointsReceived.ToString
            Me.ScoresheetInsert_TotalReceivedAfterToolStripStatusLabel.Text = GetTranslationTranslatedTextFromID("@@totalpointsreceivedafter") & ": " & (intTotalPointsReceived + (intPointsToAdd - ConvertToInteger(Me.ScoresheetInsert_PointsComboBox.Tag))).ToString
        End If
    End Sub

    ''' <summary>
    ''' Loads the record named by the Save button's Tag into the controls. It does nothing in insert
    ''' mode or when the Tag is not numeric.
    ''' </summary>
    Public Sub GetInfoByScoresheetIndex()
        If Me.ScoresheetInsert_MenuSaveToolStripButton.Tag = "" Then Exit Sub 'We are inserting a new record. We need to do nothing
        If Not IsNumeric(Me.ScoresheetInsert_MenuSaveToolStripButton.Tag) Then Exit Sub 'We cannot convert the value
        Me.ScoresheetInsert_CountryGComboBox.Text = ES_Scoresheets(CInt(Me.ScoresheetInsert_MenuSaveToolStripButton.Tag)).CountryGive
        Me.ScoresheetInsert_CountryRTextBox.Text = ES_Scoresheets(CInt(Me.ScoresheetInsert_MenuSaveToolStripButton.Tag)).CountryReceive
        ' Setting Text raises TextChanged, which recalculates the totals before the old points and
        ' the round below are filled in, so they are recalculated again at the end.
        Me.ScoresheetInsert_PointsComboBox.Text = ES_Scoresheets(CInt(Me.ScoresheetInsert_MenuSaveToolStripButton.Tag)).Points
        ' The original points are kept in the Tag so CalculateTotals can subtract them in edit
        ' mode.
        Me.ScoresheetInsert_PointsComboBox.Tag = ES_Scoresheets(CInt(Me.ScoresheetInsert_MenuSaveToolStripButton.Tag)).Points
        ' Participation 0 means semifinal and any other value means final. Type 1 means televoting
        ' and any other value means jury. These match the codes written by PutVoteInDatabase.
        If ES_Scoresheets(CInt(Me.ScoresheetInsert_MenuSaveToolStripButton.Tag)).Participation = 0 Then
            Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Checked = True
        Else
            Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.Checked = True
        End If
        If ES_Scoresheets(CInt(Me.ScoresheetInsert_MenuSaveToolStripButton.Tag)).Type = 1 Then
            Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Checked = True
        Else
            Me.ScoresheetInsert_OptionsTypeJuryRadioButton.Checked = True
        End If
        CalculateTotals()
    End Sub

    Private Sub ScoresheetInsert_PointsComboBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles ScoresheetInsert_PointsComboBox.TextChanged
        'Calculate totals in real time
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' Writes the form's values to ES_Scoresheets. It appends a new entry when the Save Tag is
    ''' empty, or overwrites the fields of the entry at the Tag's index. The year comes from the
    ''' toolbar label, not from an editable control.
    ''' </summary>
    Public Sub PutVoteInDatabase()
        If Me.ScoresheetInsert_MenuSaveToolStripButton.Tag = "" Then
            'Inserting a completely new scoresheet
            Dim structScoresheets As New ScoresheetsStructure
            With structScoresheets
                .Year = Me.ScoresheetInsert_MenuYearToolStripLabel.Text
                .CountryGive = Me.ScoresheetInsert_CountryGComboBox.Text
                .CountryReceive = Me.ScoresheetInsert_CountryRTextBox.Text
                ' This runs only after CheckErrors has passed, so the text is a number from 0 to 255
                ' here.
                .Points = CByte(Me.ScoresheetInsert_PointsComboBox.Text)
                ' Semifinal is stored as 0 and anything else as 1. CheckErrors has already made
                ' sure one of the two options is checked.
                If Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Checked Then
                    .Participation = 0
                Else
                    .Participation = 1
                End If
                If Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Checked Then
                    .Type = 1
                Else
                    .Type = 0
                End If
            End With
            ES_Scoresheets.Add(structScoresheets)
        Else
            'Editing
            With ES_Scoresheets(CInt(Me.ScoresheetInsert_MenuSaveToolStripButton.Tag))
                ' Fills the same fields with the same encodings as the insert branch, so the two
                ' branches must be changed together.
                .Year = Me.ScoresheetInsert_MenuYearToolStripLabel.Text
                .CountryGive = Me.ScoresheetInsert_CountryGComboBox.Text
                .CountryReceive = Me.ScoresheetInsert_CountryRTextBox.Text
                .Points = CByte(Me.ScoresheetInsert_PointsComboBox.Text)
                If Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Checked Then
                    .Participation = 0
                Else
                    .Participation = 1
                End If
                If Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Checked Then
                    .Type = 1
                Else
                    .Type = 0
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Checks each rule in turn and stops at the first failure, showing a translated error and
    ''' returning False. A giving country typed by hand that does not match a list item leaves
    ''' SelectedIndex at -1 and is refused.
    ''' </summary>
    Public Function CheckErrors() As Boolean
        If Me.ScoresheetInsert_CountryGComboBox.SelectedIndex = -1 Or Me.ScoresheetInsert_CountryGComboBox.Text = "" Then
            MsgBox(GetTranslationTranslatedTextFromID("@@chooseavalidcountry"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return False
        End If

        ' The points are stored as a Byte, so a number outside 0 to 255 is refused too.
        If Not IsNumeric(Me.ScoresheetInsert_PointsComboBox.Text) OrElse CDbl(Me.ScoresheetInsert_PointsComboBox.Text) < 0 OrElse CDbl(Me.ScoresheetInsert_PointsComboBox.Text) > 255 Then
            MsgBox(GetTranslationTranslatedTextFromID("@@choosevalidvotenumber"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return False
        End If

        ' Both options start unchecked after ClearAll, so this forces the user to pick a round
        ' explicitly.
        If Me.ScoresheetInsert_OptionsParticipationSemiRadioButton.Checked = False And Me.ScoresheetInsert_OptionsParticipationFinalRadioButton.Checked = False Then
            MsgBox(GetTranslationTranslatedTextFromID("@@selectcontestsource"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return False
        End If

        If Me.ScoresheetInsert_OptionsTypeTelevotingRadioButton.Checked = False And Me.ScoresheetInsert_OptionsTypeJuryRadioButton.Checked = False Then
            MsgBox(GetTranslationTranslatedTextFromID("@@selecttype"), MsgBoxStyle.Critical, GetTranslationTranslatedTextFromID("@@error"))
            Return False
        End If

        Return True
    End Function

    'Commands
    Private Sub ScoresheetInsert_MenuSaveToolStripButton_Click(sender As Object, e As EventArgs) Handles ScoresheetInsert_MenuSaveToolStripButton.Click
        ' Nothing is saved unless every check passes, and the form stays open so the user can
        ' correct the input.
        If Not CheckErrors() Then Exit Sub

        PutVoteInDatabase() 'Put the vote in the db

        'Close or add another; in edit mode the button is disabled and Save closes, checked or not
        If Me.ScoresheetInsert_MenuAddAnotherToolStripButton.Checked And Me.ScoresheetInsert_MenuAddAnotherToolStripButton.Enabled Then
            'Add another
            Me.ScoresheetInsert_CountryGComboBox.Text = ""
            ' The points text has not changed, so TextChanged will not fire. This call refreshes
            ' the preview so it includes the vote just added.
            CalculateTotals()
            Me.ScoresheetInsert_CountryGComboBox.Focus()
        Else
            'Close
            Edit_Scoresheet.RefreshLists()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Close also refreshes the parent lists and returns OK. Any records already saved with Add
    ''' Another are kept.
    ''' </summary>
    Private Sub ScoresheetInsert_MenuCloseToolStripButton_Click(sender As Object, e As EventArgs) Handles ScoresheetInsert_MenuCloseToolStripButton.Click
        Edit_Scoresheet.RefreshLists()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
