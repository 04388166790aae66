' Designer-generated partial form whose constructor builds its controls through
' InitializeComponent. The Friend WithEvents fields hold those controls: list views with column
' headers, tool strips of buttons, labels, a text box, a group box with a check box, track bar and
' picture box, a combo box and an image list. Dispose releases the component container before the
' base form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Edit_Entry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, because each WithEvents
    ''' field stays Nothing until it is assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when the call comes from the finalizer, and then the container is
            ' left alone; components can also be Nothing if nothing was added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-clause
    ''' handlers onto that control.
    ''' </summary>
    Friend WithEvents EntryEdit_LyricistsAddToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_LyricistsEditToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_LyricistsDeleteToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents EntryEdit_LyricistsUpToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_LyricistsDownToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_LyricistsLabel As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents EntryEdit_ComposersListView As ListView
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents EntryEdit_ComposersAddToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_ComposersEditToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_ComposersDeleteToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents EntryEdit_ComposersUpToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_ComposersDownToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_ComposersLabel As Label
    Friend WithEvents EntryEdit_LyricsText As TextBox
    Friend WithEvents EntryEdit_RateGroupBox As GroupBox
    Friend WithEvents StarPicture As PictureBox
    Friend WithEvents EntryEdit_NoRateCheckBox As CheckBox
    Friend WithEvents EntryEdit_RateTrackBar As TrackBar
    Friend WithEvents EntryEdit_CountriesComboBox As ComboBox
    Friend WithEvents EntryEdit_MenuEditInfoToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_LyricistsCopyArtistsToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_LyricistsCopyComposersToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_ComposersCopyLyricistsToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_ComposersCopyArtistsToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_ArtistsCopyLyricistsToolStripButton As ToolStripButton
    Friend WithEvents EntryEdit_ArtistsCopyComposersToolStripButton As ToolStripButton
    Friend WithEvents TabsImageList As ImageList
    Friend WithEvents EntryEdit_MenuDeleteInfoToolStripButton As ToolStripButton

    ''' <summary>
    ''' The bound 4 gives five slots, indices 0 to 4, and each starts as Nothing because no code
    ''' here fills them.
    ''' </summary>
    Public StarPics(4) As PictureBox
End Class
