<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                ' Mono's NotifyIcon leaves the container out, and the volume boxes stand in menus outside the
                ' form; left to the finalizer, they fail once the message loop has ended.
                MainNotifyIcon.Dispose()
                VolumeToolStripTextBox.Dispose()
                VolumeToolStripTextBox1.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PlayNextFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayPreviousFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents JumpToSpecificTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FastForwardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FastReverseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlwaysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplayFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowAllFilesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectCurrentFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChangeFontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RefreshToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DurationTimer As System.Windows.Forms.Timer
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowMusicInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseDefaultMediaSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MainStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BlankLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FileIndexLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents WMP As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents MP3TitleLabel As System.Windows.Forms.Label
    Friend WithEvents MP3ArtistLabel As System.Windows.Forms.Label
    Friend WithEvents MainNotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyIconContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowJalleRaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NowPlayingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArtistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PlayToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutJalleRaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoAdvanceToNextFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlPanel As System.Windows.Forms.Panel
    Friend WithEvents CustomizeColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoNotAutoPlayFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DurationLabel As System.Windows.Forms.Label
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileInfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderLabel As System.Windows.Forms.Label
    Friend WithEvents HelpMeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents MainSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MinimizeToNotificationAreaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuteButton As System.Windows.Forms.Button
    Friend WithEvents NewPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextButton As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayButton As System.Windows.Forms.PictureBox
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayWhichFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaybackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayerMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents PlaylistContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PreviousButton As System.Windows.Forms.PictureBox
    Friend WithEvents PreviousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrimaryTextColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickOpenButton As System.Windows.Forms.PictureBox
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepeatCurrentFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondaryTextColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeekBar As EConTech.Windows.MACUI.MACTrackBar
    Friend WithEvents SeekBarPanel As System.Windows.Forms.Panel
    Friend WithEvents SelectCurrentFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowAllFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowHelpBalloonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShuffleMediaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SmartPlaylist As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents StopToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeLeftLabel As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VolumeBar As EConTech.Windows.MACUI.MACTrackBar
    Friend WithEvents VolumePanel As System.Windows.Forms.Panel
    Friend WithEvents VolumeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VolumeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VolumeToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents VolumeToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents WhenPlayingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
