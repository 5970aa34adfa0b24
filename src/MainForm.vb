Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Windows Forms Designer Generated Code"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ControlPanel = New System.Windows.Forms.Panel
        Me.QuickOpenButton = New System.Windows.Forms.PictureBox
        Me.FileInfoGroupBox = New System.Windows.Forms.GroupBox
        Me.MP3ArtistLabel = New System.Windows.Forms.Label
        Me.MP3TitleLabel = New System.Windows.Forms.Label
        Me.PlayButton = New System.Windows.Forms.PictureBox
        Me.NextButton = New System.Windows.Forms.PictureBox
        Me.PreviousButton = New System.Windows.Forms.PictureBox
        Me.SmartPlaylist = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.PlaylistContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectCurrentFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowAllFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MuteButton = New System.Windows.Forms.Button
        Me.MainSplitContainer = New System.Windows.Forms.SplitContainer
        Me.WMP = New AxWMPLib.AxWindowsMediaPlayer
        Me.VolumePanel = New System.Windows.Forms.Panel
        Me.VolumeBar = New EConTech.Windows.MACUI.MACTrackBar
        Me.FolderLabel = New System.Windows.Forms.Label
        Me.PlayerMenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.OpenFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveFileAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.PlayNextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayPreviousFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UseDefaultMediaSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ShowMusicInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlaybackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FastForwardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FastReverseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReplayFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.JumpToSpecificTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MinimizeToNotificationAreaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.OnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlwaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WhenPlayingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.NeverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectCurrentFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowAllFilesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ChangeFontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.RefreshToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomizeColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrimaryTextColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondaryTextColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayWhichFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoAdvanceToNextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShuffleMediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RepeatCurrentFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.DoNotAutoPlayFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.VolumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VolumeToolStripTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowHelpBalloonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutJalleRaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SeekBar = New EConTech.Windows.MACUI.MACTrackBar
        Me.DurationLabel = New System.Windows.Forms.Label
        Me.SeekBarPanel = New System.Windows.Forms.Panel
        Me.TimeLeftLabel = New System.Windows.Forms.Label
        Me.DurationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainStatusStrip = New System.Windows.Forms.StatusStrip
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.BlankLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.FileIndexLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainNotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIconContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowJalleRaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.NowPlayingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArtistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.PlayToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VolumeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VolumeToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MainColorDialog = New System.Windows.Forms.ColorDialog
        Me.ControlPanel.SuspendLayout()
        CType(Me.QuickOpenButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileInfoGroupBox.SuspendLayout()
        CType(Me.PlayButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NextButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviousButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PlaylistContextMenuStrip.SuspendLayout()
        Me.MainSplitContainer.Panel1.SuspendLayout()
        Me.MainSplitContainer.Panel2.SuspendLayout()
        Me.MainSplitContainer.SuspendLayout()
        CType(Me.WMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VolumePanel.SuspendLayout()
        Me.PlayerMenuStrip.SuspendLayout()
        Me.SeekBarPanel.SuspendLayout()
        Me.MainStatusStrip.SuspendLayout()
        Me.NotifyIconContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ControlPanel
        '
        Me.ControlPanel.BackColor = System.Drawing.Color.Transparent
        Me.ControlPanel.Controls.Add(Me.QuickOpenButton)
        Me.ControlPanel.Controls.Add(Me.FileInfoGroupBox)
        Me.ControlPanel.Controls.Add(Me.PlayButton)
        Me.ControlPanel.Controls.Add(Me.NextButton)
        Me.ControlPanel.Controls.Add(Me.PreviousButton)
        Me.ControlPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ControlPanel.Location = New System.Drawing.Point(0, 352)
        Me.ControlPanel.Name = "ControlPanel"
        Me.ControlPanel.Size = New System.Drawing.Size(384, 50)
        Me.ControlPanel.TabIndex = 1
        '
        'QuickOpenButton
        '
        Me.QuickOpenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QuickOpenButton.BackColor = System.Drawing.Color.Transparent
        Me.QuickOpenButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QuickOpenButton.Image = CType(resources.GetObject("QuickOpenButton.Image"), System.Drawing.Image)
        Me.QuickOpenButton.Location = New System.Drawing.Point(356, 13)
        Me.QuickOpenButton.Name = "QuickOpenButton"
        Me.QuickOpenButton.Size = New System.Drawing.Size(24, 25)
        Me.QuickOpenButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.QuickOpenButton.TabIndex = 18
        Me.QuickOpenButton.TabStop = False
        Me.MainToolTip.SetToolTip(Me.QuickOpenButton, "Quick Open Button")
        '
        'FileInfoGroupBox
        '
        Me.FileInfoGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileInfoGroupBox.Controls.Add(Me.MP3ArtistLabel)
        Me.FileInfoGroupBox.Controls.Add(Me.MP3TitleLabel)
        Me.FileInfoGroupBox.Font = New System.Drawing.Font("Arial", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileInfoGroupBox.Location = New System.Drawing.Point(136, 6)
        Me.FileInfoGroupBox.Name = "FileInfoGroupBox"
        Me.FileInfoGroupBox.Size = New System.Drawing.Size(214, 41)
        Me.FileInfoGroupBox.TabIndex = 0
        Me.FileInfoGroupBox.TabStop = False
        '
        'MP3ArtistLabel
        '
        Me.MP3ArtistLabel.AutoEllipsis = True
        Me.MP3ArtistLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MP3ArtistLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MP3ArtistLabel.ForeColor = System.Drawing.Color.DarkGray
        Me.MP3ArtistLabel.Location = New System.Drawing.Point(3, 22)
        Me.MP3ArtistLabel.Name = "MP3ArtistLabel"
        Me.MP3ArtistLabel.Size = New System.Drawing.Size(208, 16)
        Me.MP3ArtistLabel.TabIndex = 1
        Me.MP3ArtistLabel.Text = "Artist"
        Me.MP3ArtistLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MP3TitleLabel
        '
        Me.MP3TitleLabel.AutoEllipsis = True
        Me.MP3TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MP3TitleLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MP3TitleLabel.ForeColor = System.Drawing.Color.White
        Me.MP3TitleLabel.Location = New System.Drawing.Point(3, 6)
        Me.MP3TitleLabel.Name = "MP3TitleLabel"
        Me.MP3TitleLabel.Size = New System.Drawing.Size(208, 16)
        Me.MP3TitleLabel.TabIndex = 0
        Me.MP3TitleLabel.Text = "Title" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.MP3TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PlayButton
        '
        Me.PlayButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PlayButton.BackColor = System.Drawing.Color.Transparent
        Me.PlayButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PlayButton.Image = CType(resources.GetObject("PlayButton.Image"), System.Drawing.Image)
        Me.PlayButton.Location = New System.Drawing.Point(44, 0)
        Me.PlayButton.Name = "PlayButton"
        Me.PlayButton.Size = New System.Drawing.Size(50, 50)
        Me.PlayButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PlayButton.TabIndex = 17
        Me.PlayButton.TabStop = False
        Me.MainToolTip.SetToolTip(Me.PlayButton, "Play/Pause Button")
        '
        'NextButton
        '
        Me.NextButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NextButton.BackColor = System.Drawing.Color.Transparent
        Me.NextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NextButton.Enabled = False
        Me.NextButton.Image = CType(resources.GetObject("NextButton.Image"), System.Drawing.Image)
        Me.NextButton.Location = New System.Drawing.Point(100, 13)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(30, 25)
        Me.NextButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NextButton.TabIndex = 20
        Me.NextButton.TabStop = False
        Me.MainToolTip.SetToolTip(Me.NextButton, "Fast Foward (Right Arrow Key)")
        '
        'PreviousButton
        '
        Me.PreviousButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PreviousButton.BackColor = System.Drawing.Color.Transparent
        Me.PreviousButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PreviousButton.Enabled = False
        Me.PreviousButton.Image = CType(resources.GetObject("PreviousButton.Image"), System.Drawing.Image)
        Me.PreviousButton.Location = New System.Drawing.Point(8, 13)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.Size = New System.Drawing.Size(30, 25)
        Me.PreviousButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PreviousButton.TabIndex = 19
        Me.PreviousButton.TabStop = False
        Me.MainToolTip.SetToolTip(Me.PreviousButton, "Reverse (Left Arrow Key)")
        '
        'SmartPlaylist
        '
        Me.SmartPlaylist.BackColor = System.Drawing.Color.Black
        Me.SmartPlaylist.ContextMenuStrip = Me.PlaylistContextMenuStrip
        Me.SmartPlaylist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SmartPlaylist.ForeColor = System.Drawing.Color.White
        Me.SmartPlaylist.FormattingEnabled = True
        Me.SmartPlaylist.HorizontalScrollbar = True
        Me.SmartPlaylist.IntegralHeight = False
        Me.SmartPlaylist.Location = New System.Drawing.Point(0, 0)
        Me.SmartPlaylist.Name = "SmartPlaylist"
        Me.SmartPlaylist.Pattern = "*.*"
        Me.SmartPlaylist.Size = New System.Drawing.Size(384, 150)
        Me.SmartPlaylist.TabIndex = 0
        '
        'PlaylistContextMenuStrip
        '
        Me.PlaylistContextMenuStrip.BackColor = System.Drawing.Color.Black
        Me.PlaylistContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectCurrentFileToolStripMenuItem, Me.ShowAllFilesToolStripMenuItem, Me.ToolStripSeparator1, Me.RefreshToolStripMenuItem})
        Me.PlaylistContextMenuStrip.Name = "PlaylistContextMenuStrip"
        Me.PlaylistContextMenuStrip.Size = New System.Drawing.Size(170, 76)
        '
        'SelectCurrentFileToolStripMenuItem
        '
        Me.SelectCurrentFileToolStripMenuItem.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.SelectCurrentFileToolStripMenuItem.Name = "SelectCurrentFileToolStripMenuItem"
        Me.SelectCurrentFileToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SelectCurrentFileToolStripMenuItem.Text = "Select &Current File"
        '
        'ShowAllFilesToolStripMenuItem
        '
        Me.ShowAllFilesToolStripMenuItem.CheckOnClick = True
        Me.ShowAllFilesToolStripMenuItem.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.ShowAllFilesToolStripMenuItem.Name = "ShowAllFilesToolStripMenuItem"
        Me.ShowAllFilesToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ShowAllFilesToolStripMenuItem.Text = "Show &All Files"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(166, 6)
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.RefreshToolStripMenuItem.Text = "&Refresh"
        '
        'MainToolTip
        '
        Me.MainToolTip.Active = False
        Me.MainToolTip.AutomaticDelay = 1000
        Me.MainToolTip.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MainToolTip.ForeColor = System.Drawing.Color.Black
        Me.MainToolTip.IsBalloon = True
        '
        'MuteButton
        '
        Me.MuteButton.BackgroundImage = CType(resources.GetObject("MuteButton.BackgroundImage"), System.Drawing.Image)
        Me.MuteButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.MuteButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.MuteButton.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.MuteButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.MuteButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.MuteButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MuteButton.Location = New System.Drawing.Point(0, 0)
        Me.MuteButton.Name = "MuteButton"
        Me.MuteButton.Size = New System.Drawing.Size(28, 20)
        Me.MuteButton.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.MuteButton, "Mute")
        Me.MuteButton.UseVisualStyleBackColor = True
        '
        'MainSplitContainer
        '
        Me.MainSplitContainer.BackColor = System.Drawing.Color.Transparent
        Me.MainSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSplitContainer.Location = New System.Drawing.Point(0, 22)
        Me.MainSplitContainer.Name = "MainSplitContainer"
        Me.MainSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'MainSplitContainer.Panel1
        '
        Me.MainSplitContainer.Panel1.Controls.Add(Me.WMP)
        Me.MainSplitContainer.Panel1.Controls.Add(Me.VolumePanel)
        Me.MainSplitContainer.Panel1.Controls.Add(Me.FolderLabel)
        '
        'MainSplitContainer.Panel2
        '
        Me.MainSplitContainer.Panel2.Controls.Add(Me.SmartPlaylist)
        Me.MainSplitContainer.Size = New System.Drawing.Size(384, 302)
        Me.MainSplitContainer.SplitterDistance = 150
        Me.MainSplitContainer.SplitterWidth = 2
        Me.MainSplitContainer.TabIndex = 5
        '
        'WMP
        '
        Me.WMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WMP.Enabled = True
        Me.WMP.Location = New System.Drawing.Point(0, 0)
        Me.WMP.Name = "WMP"
        Me.WMP.OcxState = CType(resources.GetObject("WMP.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WMP.Size = New System.Drawing.Size(356, 130)
        Me.WMP.TabIndex = 2
        '
        'VolumePanel
        '
        Me.VolumePanel.BackColor = System.Drawing.Color.Transparent
        Me.VolumePanel.Controls.Add(Me.VolumeBar)
        Me.VolumePanel.Controls.Add(Me.MuteButton)
        Me.VolumePanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.VolumePanel.Location = New System.Drawing.Point(356, 0)
        Me.VolumePanel.Name = "VolumePanel"
        Me.VolumePanel.Size = New System.Drawing.Size(28, 130)
        Me.VolumePanel.TabIndex = 1
        '
        'VolumeBar
        '
        Me.VolumeBar.BackColor = System.Drawing.Color.Transparent
        Me.VolumeBar.BorderColor = System.Drawing.Color.Transparent
        Me.VolumeBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VolumeBar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolumeBar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.VolumeBar.IndentHeight = 6
        Me.VolumeBar.LargeChange = 5
        Me.VolumeBar.Location = New System.Drawing.Point(0, 20)
        Me.VolumeBar.Maximum = 100
        Me.VolumeBar.Minimum = 0
        Me.VolumeBar.Name = "VolumeBar"
        Me.VolumeBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VolumeBar.Size = New System.Drawing.Size(28, 110)
        Me.VolumeBar.TabIndex = 0
        Me.VolumeBar.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.VolumeBar.TickColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.VolumeBar.TickHeight = 4
        Me.VolumeBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.VolumeBar.TrackerColor = System.Drawing.Color.DodgerBlue
        Me.VolumeBar.TrackerSize = New System.Drawing.Size(16, 16)
        Me.VolumeBar.TrackLineColor = System.Drawing.Color.DimGray
        Me.VolumeBar.TrackLineHeight = 3
        Me.VolumeBar.Value = 50
        '
        'FolderLabel
        '
        Me.FolderLabel.AutoEllipsis = True
        Me.FolderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FolderLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FolderLabel.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.FolderLabel.Location = New System.Drawing.Point(0, 130)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(384, 20)
        Me.FolderLabel.TabIndex = 3
        Me.FolderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PlayerMenuStrip
        '
        Me.PlayerMenuStrip.AutoSize = False
        Me.PlayerMenuStrip.BackColor = System.Drawing.Color.Transparent
        Me.PlayerMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.PlaybackToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.PlayerMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.PlayerMenuStrip.Name = "PlayerMenuStrip"
        Me.PlayerMenuStrip.Size = New System.Drawing.Size(384, 22)
        Me.PlayerMenuStrip.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewPlayerToolStripMenuItem, Me.ToolStripSeparator4, Me.OpenFileToolStripMenuItem, Me.OpenURLToolStripMenuItem, Me.ToolStripSeparator5, Me.SaveFileAsToolStripMenuItem, Me.ToolStripSeparator6, Me.PlayNextFileToolStripMenuItem, Me.PlayPreviousFileToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 18)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewPlayerToolStripMenuItem
        '
        Me.NewPlayerToolStripMenuItem.Name = "NewPlayerToolStripMenuItem"
        Me.NewPlayerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewPlayerToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.NewPlayerToolStripMenuItem.Text = "&New Player"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        '
        'OpenFileToolStripMenuItem
        '
        Me.OpenFileToolStripMenuItem.Name = "OpenFileToolStripMenuItem"
        Me.OpenFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenFileToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.OpenFileToolStripMenuItem.Text = "&Open File"
        '
        'OpenURLToolStripMenuItem
        '
        Me.OpenURLToolStripMenuItem.Name = "OpenURLToolStripMenuItem"
        Me.OpenURLToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.OpenURLToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.OpenURLToolStripMenuItem.Text = "Open &URL"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(216, 6)
        '
        'SaveFileAsToolStripMenuItem
        '
        Me.SaveFileAsToolStripMenuItem.Enabled = False
        Me.SaveFileAsToolStripMenuItem.Name = "SaveFileAsToolStripMenuItem"
        Me.SaveFileAsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveFileAsToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.SaveFileAsToolStripMenuItem.Text = "&Save File As..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(216, 6)
        '
        'PlayNextFileToolStripMenuItem
        '
        Me.PlayNextFileToolStripMenuItem.Enabled = False
        Me.PlayNextFileToolStripMenuItem.Name = "PlayNextFileToolStripMenuItem"
        Me.PlayNextFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Right), System.Windows.Forms.Keys)
        Me.PlayNextFileToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.PlayNextFileToolStripMenuItem.Text = "Play &Next File"
        '
        'PlayPreviousFileToolStripMenuItem
        '
        Me.PlayPreviousFileToolStripMenuItem.Enabled = False
        Me.PlayPreviousFileToolStripMenuItem.Name = "PlayPreviousFileToolStripMenuItem"
        Me.PlayPreviousFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Left), System.Windows.Forms.Keys)
        Me.PlayPreviousFileToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.PlayPreviousFileToolStripMenuItem.Text = "Play &Previous File"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(216, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FullScreenToolStripMenuItem, Me.UseDefaultMediaSizeToolStripMenuItem, Me.ToolStripSeparator11, Me.ShowMusicInfoToolStripMenuItem})
        Me.ViewToolStripMenuItem.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 18)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'FullScreenToolStripMenuItem
        '
        Me.FullScreenToolStripMenuItem.Enabled = False
        Me.FullScreenToolStripMenuItem.Name = "FullScreenToolStripMenuItem"
        Me.FullScreenToolStripMenuItem.ShortcutKeyDisplayString = "Enter"
        Me.FullScreenToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.FullScreenToolStripMenuItem.Text = "&Full Screen"
        '
        'UseDefaultMediaSizeToolStripMenuItem
        '
        Me.UseDefaultMediaSizeToolStripMenuItem.CheckOnClick = True
        Me.UseDefaultMediaSizeToolStripMenuItem.Name = "UseDefaultMediaSizeToolStripMenuItem"
        Me.UseDefaultMediaSizeToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.UseDefaultMediaSizeToolStripMenuItem.Text = "Use &Default Media Size"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(233, 6)
        '
        'ShowMusicInfoToolStripMenuItem
        '
        Me.ShowMusicInfoToolStripMenuItem.Enabled = False
        Me.ShowMusicInfoToolStripMenuItem.Name = "ShowMusicInfoToolStripMenuItem"
        Me.ShowMusicInfoToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ShowMusicInfoToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.ShowMusicInfoToolStripMenuItem.Text = "Show &Media Info"
        Me.ShowMusicInfoToolStripMenuItem.ToolTipText = "Show File/Music Information"
        '
        'PlaybackToolStripMenuItem
        '
        Me.PlaybackToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayToolStripMenuItem, Me.StopToolStripMenuItem, Me.FastForwardToolStripMenuItem, Me.FastReverseToolStripMenuItem, Me.ReplayFileToolStripMenuItem, Me.ToolStripSeparator7, Me.JumpToSpecificTimeToolStripMenuItem})
        Me.PlaybackToolStripMenuItem.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.PlaybackToolStripMenuItem.Name = "PlaybackToolStripMenuItem"
        Me.PlaybackToolStripMenuItem.Size = New System.Drawing.Size(66, 18)
        Me.PlaybackToolStripMenuItem.Text = "&Playback"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Enabled = False
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.ShortcutKeyDisplayString = "Space"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.PlayToolStripMenuItem.Text = "&Play"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Enabled = False
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.StopToolStripMenuItem.Text = "&Stop"
        '
        'FastForwardToolStripMenuItem
        '
        Me.FastForwardToolStripMenuItem.Enabled = False
        Me.FastForwardToolStripMenuItem.Name = "FastForwardToolStripMenuItem"
        Me.FastForwardToolStripMenuItem.ShortcutKeyDisplayString = "Right"
        Me.FastForwardToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.FastForwardToolStripMenuItem.Text = "&Fast Forward"
        '
        'FastReverseToolStripMenuItem
        '
        Me.FastReverseToolStripMenuItem.Enabled = False
        Me.FastReverseToolStripMenuItem.Name = "FastReverseToolStripMenuItem"
        Me.FastReverseToolStripMenuItem.ShortcutKeyDisplayString = "Left"
        Me.FastReverseToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.FastReverseToolStripMenuItem.Text = "&Fast Reverse"
        '
        'ReplayFileToolStripMenuItem
        '
        Me.ReplayFileToolStripMenuItem.Enabled = False
        Me.ReplayFileToolStripMenuItem.Name = "ReplayFileToolStripMenuItem"
        Me.ReplayFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReplayFileToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ReplayFileToolStripMenuItem.Text = "Replay &File"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(229, 6)
        '
        'JumpToSpecificTimeToolStripMenuItem
        '
        Me.JumpToSpecificTimeToolStripMenuItem.Enabled = False
        Me.JumpToSpecificTimeToolStripMenuItem.Name = "JumpToSpecificTimeToolStripMenuItem"
        Me.JumpToSpecificTimeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.JumpToSpecificTimeToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.JumpToSpecificTimeToolStripMenuItem.Text = "Jump To Specific &Time"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MinimizeToNotificationAreaToolStripMenuItem, Me.ToolStripSeparator15, Me.OnTopToolStripMenuItem, Me.PlaylistToolStripMenuItem, Me.CustomizeColorsToolStripMenuItem, Me.PlayWhichFileToolStripMenuItem, Me.ToolStripSeparator10, Me.VolumeToolStripMenuItem})
        Me.OptionsToolStripMenuItem.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 18)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'MinimizeToNotificationAreaToolStripMenuItem
        '
        Me.MinimizeToNotificationAreaToolStripMenuItem.Checked = True
        Me.MinimizeToNotificationAreaToolStripMenuItem.CheckOnClick = True
        Me.MinimizeToNotificationAreaToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MinimizeToNotificationAreaToolStripMenuItem.Name = "MinimizeToNotificationAreaToolStripMenuItem"
        Me.MinimizeToNotificationAreaToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.MinimizeToNotificationAreaToolStripMenuItem.Text = "&Minimize to Notification Area"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(227, 6)
        '
        'OnTopToolStripMenuItem
        '
        Me.OnTopToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaysToolStripMenuItem, Me.WhenPlayingToolStripMenuItem, Me.ToolStripSeparator17, Me.NeverToolStripMenuItem})
        Me.OnTopToolStripMenuItem.Name = "OnTopToolStripMenuItem"
        Me.OnTopToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.OnTopToolStripMenuItem.Text = "&On Top..."
        '
        'AlwaysToolStripMenuItem
        '
        Me.AlwaysToolStripMenuItem.Name = "AlwaysToolStripMenuItem"
        Me.AlwaysToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.AlwaysToolStripMenuItem.Text = "&Always"
        '
        'WhenPlayingToolStripMenuItem
        '
        Me.WhenPlayingToolStripMenuItem.Name = "WhenPlayingToolStripMenuItem"
        Me.WhenPlayingToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.WhenPlayingToolStripMenuItem.Text = "When &Playing"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(144, 6)
        '
        'NeverToolStripMenuItem
        '
        Me.NeverToolStripMenuItem.Checked = True
        Me.NeverToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NeverToolStripMenuItem.Name = "NeverToolStripMenuItem"
        Me.NeverToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.NeverToolStripMenuItem.Text = "&Never"
        '
        'PlaylistToolStripMenuItem
        '
        Me.PlaylistToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectCurrentFileToolStripMenuItem1, Me.ShowAllFilesToolStripMenuItem1, Me.ToolStripSeparator8, Me.ChangeFontToolStripMenuItem, Me.ToolStripSeparator9, Me.RefreshToolStripMenuItem1})
        Me.PlaylistToolStripMenuItem.Name = "PlaylistToolStripMenuItem"
        Me.PlaylistToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.PlaylistToolStripMenuItem.Text = "&Playlist..."
        '
        'SelectCurrentFileToolStripMenuItem1
        '
        Me.SelectCurrentFileToolStripMenuItem1.Name = "SelectCurrentFileToolStripMenuItem1"
        Me.SelectCurrentFileToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.SelectCurrentFileToolStripMenuItem1.Text = "&Select Current File"
        '
        'ShowAllFilesToolStripMenuItem1
        '
        Me.ShowAllFilesToolStripMenuItem1.CheckOnClick = True
        Me.ShowAllFilesToolStripMenuItem1.Name = "ShowAllFilesToolStripMenuItem1"
        Me.ShowAllFilesToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.ShowAllFilesToolStripMenuItem1.Text = "Show &All Files"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(166, 6)
        '
        'ChangeFontToolStripMenuItem
        '
        Me.ChangeFontToolStripMenuItem.Name = "ChangeFontToolStripMenuItem"
        Me.ChangeFontToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ChangeFontToolStripMenuItem.Text = "Change &Font"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(166, 6)
        '
        'RefreshToolStripMenuItem1
        '
        Me.RefreshToolStripMenuItem1.Name = "RefreshToolStripMenuItem1"
        Me.RefreshToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.RefreshToolStripMenuItem1.Text = "&Refresh"
        '
        'CustomizeColorsToolStripMenuItem
        '
        Me.CustomizeColorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrimaryTextColorToolStripMenuItem, Me.SecondaryTextColorToolStripMenuItem})
        Me.CustomizeColorsToolStripMenuItem.Name = "CustomizeColorsToolStripMenuItem"
        Me.CustomizeColorsToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CustomizeColorsToolStripMenuItem.Text = "&Customize Colors..."
        '
        'PrimaryTextColorToolStripMenuItem
        '
        Me.PrimaryTextColorToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.PrimaryTextColorToolStripMenuItem.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.PrimaryTextColorToolStripMenuItem.Name = "PrimaryTextColorToolStripMenuItem"
        Me.PrimaryTextColorToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.PrimaryTextColorToolStripMenuItem.Text = "&Primary Text Color"
        '
        'SecondaryTextColorToolStripMenuItem
        '
        Me.SecondaryTextColorToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.SecondaryTextColorToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.SecondaryTextColorToolStripMenuItem.Name = "SecondaryTextColorToolStripMenuItem"
        Me.SecondaryTextColorToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.SecondaryTextColorToolStripMenuItem.Text = "&Secondary Text Color"
        '
        'PlayWhichFileToolStripMenuItem
        '
        Me.PlayWhichFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoAdvanceToNextFileToolStripMenuItem, Me.ShuffleMediaToolStripMenuItem, Me.RepeatCurrentFileToolStripMenuItem, Me.ToolStripSeparator16, Me.DoNotAutoPlayFileToolStripMenuItem})
        Me.PlayWhichFileToolStripMenuItem.Name = "PlayWhichFileToolStripMenuItem"
        Me.PlayWhichFileToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.PlayWhichFileToolStripMenuItem.Text = "&File Order..."
        '
        'AutoAdvanceToNextFileToolStripMenuItem
        '
        Me.AutoAdvanceToNextFileToolStripMenuItem.Checked = True
        Me.AutoAdvanceToNextFileToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoAdvanceToNextFileToolStripMenuItem.Name = "AutoAdvanceToNextFileToolStripMenuItem"
        Me.AutoAdvanceToNextFileToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AutoAdvanceToNextFileToolStripMenuItem.Text = "&Auto Advance to Next File"
        '
        'ShuffleMediaToolStripMenuItem
        '
        Me.ShuffleMediaToolStripMenuItem.Name = "ShuffleMediaToolStripMenuItem"
        Me.ShuffleMediaToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ShuffleMediaToolStripMenuItem.Text = "&Shuffle Media"
        '
        'RepeatCurrentFileToolStripMenuItem
        '
        Me.RepeatCurrentFileToolStripMenuItem.Name = "RepeatCurrentFileToolStripMenuItem"
        Me.RepeatCurrentFileToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.RepeatCurrentFileToolStripMenuItem.Text = "Repeat Current File"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(208, 6)
        '
        'DoNotAutoPlayFileToolStripMenuItem
        '
        Me.DoNotAutoPlayFileToolStripMenuItem.Name = "DoNotAutoPlayFileToolStripMenuItem"
        Me.DoNotAutoPlayFileToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.DoNotAutoPlayFileToolStripMenuItem.Text = "Do &Not Auto Play File"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(227, 6)
        '
        'VolumeToolStripMenuItem
        '
        Me.VolumeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VolumeToolStripTextBox})
        Me.VolumeToolStripMenuItem.Name = "VolumeToolStripMenuItem"
        Me.VolumeToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.VolumeToolStripMenuItem.Text = "&Volume"
        '
        'VolumeToolStripTextBox
        '
        Me.VolumeToolStripTextBox.MaxLength = 3
        Me.VolumeToolStripTextBox.Name = "VolumeToolStripTextBox"
        Me.VolumeToolStripTextBox.Size = New System.Drawing.Size(100, 23)
        Me.VolumeToolStripTextBox.Text = "50"
        Me.VolumeToolStripTextBox.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHelpBalloonToolStripMenuItem, Me.HelpMeToolStripMenuItem, Me.ToolStripSeparator2, Me.AboutJalleRaToolStripMenuItem})
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 18)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ShowHelpBalloonToolStripMenuItem
        '
        Me.ShowHelpBalloonToolStripMenuItem.CheckOnClick = True
        Me.ShowHelpBalloonToolStripMenuItem.Name = "ShowHelpBalloonToolStripMenuItem"
        Me.ShowHelpBalloonToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ShowHelpBalloonToolStripMenuItem.Text = "&Show Help Balloon"
        '
        'HelpMeToolStripMenuItem
        '
        Me.HelpMeToolStripMenuItem.Name = "HelpMeToolStripMenuItem"
        Me.HelpMeToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpMeToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.HelpMeToolStripMenuItem.Text = "&Help Me!!"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(192, 6)
        '
        'AboutJalleRaToolStripMenuItem
        '
        Me.AboutJalleRaToolStripMenuItem.Name = "AboutJalleRaToolStripMenuItem"
        Me.AboutJalleRaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.AboutJalleRaToolStripMenuItem.Text = "&About ZalmeRix Player"
        '
        'SeekBar
        '
        Me.SeekBar.BackColor = System.Drawing.Color.Transparent
        Me.SeekBar.BorderColor = System.Drawing.Color.Transparent
        Me.SeekBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SeekBar.Enabled = False
        Me.SeekBar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeekBar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.SeekBar.IndentHeight = 6
        Me.SeekBar.LargeChange = 10
        Me.SeekBar.Location = New System.Drawing.Point(65, 0)
        Me.SeekBar.Maximum = 1000
        Me.SeekBar.Minimum = 0
        Me.SeekBar.Name = "SeekBar"
        Me.SeekBar.Size = New System.Drawing.Size(254, 28)
        Me.SeekBar.TabIndex = 1
        Me.SeekBar.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.SeekBar.TickColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.SeekBar.TickHeight = 4
        Me.SeekBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.SeekBar.TrackerColor = System.Drawing.Color.Gray
        Me.SeekBar.TrackerSize = New System.Drawing.Size(16, 16)
        Me.SeekBar.TrackLineColor = System.Drawing.Color.DimGray
        Me.SeekBar.TrackLineHeight = 3
        Me.SeekBar.Value = 0
        '
        'DurationLabel
        '
        Me.DurationLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.DurationLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DurationLabel.ForeColor = System.Drawing.Color.White
        Me.DurationLabel.Location = New System.Drawing.Point(0, 0)
        Me.DurationLabel.Name = "DurationLabel"
        Me.DurationLabel.Size = New System.Drawing.Size(65, 28)
        Me.DurationLabel.TabIndex = 0
        Me.DurationLabel.Text = "00:00:00"
        Me.DurationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SeekBarPanel
        '
        Me.SeekBarPanel.BackColor = System.Drawing.Color.Transparent
        Me.SeekBarPanel.Controls.Add(Me.SeekBar)
        Me.SeekBarPanel.Controls.Add(Me.TimeLeftLabel)
        Me.SeekBarPanel.Controls.Add(Me.DurationLabel)
        Me.SeekBarPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SeekBarPanel.Location = New System.Drawing.Point(0, 324)
        Me.SeekBarPanel.Name = "SeekBarPanel"
        Me.SeekBarPanel.Size = New System.Drawing.Size(384, 28)
        Me.SeekBarPanel.TabIndex = 9
        '
        'TimeLeftLabel
        '
        Me.TimeLeftLabel.Dock = System.Windows.Forms.DockStyle.Right
        Me.TimeLeftLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLeftLabel.ForeColor = System.Drawing.Color.White
        Me.TimeLeftLabel.Location = New System.Drawing.Point(319, 0)
        Me.TimeLeftLabel.Name = "TimeLeftLabel"
        Me.TimeLeftLabel.Size = New System.Drawing.Size(65, 28)
        Me.TimeLeftLabel.TabIndex = 2
        Me.TimeLeftLabel.Text = "-00:00:00"
        Me.TimeLeftLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DurationTimer
        '
        Me.DurationTimer.Interval = 500
        '
        'MainStatusStrip
        '
        Me.MainStatusStrip.BackColor = System.Drawing.Color.Transparent
        Me.MainStatusStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.MainStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel, Me.BlankLabel, Me.FileIndexLabel})
        Me.MainStatusStrip.Location = New System.Drawing.Point(0, 402)
        Me.MainStatusStrip.Name = "MainStatusStrip"
        Me.MainStatusStrip.Size = New System.Drawing.Size(384, 22)
        Me.MainStatusStrip.SizingGrip = False
        Me.MainStatusStrip.TabIndex = 10
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(69, 17)
        Me.StatusLabel.Text = "Sam Carter"
        '
        'BlankLabel
        '
        Me.BlankLabel.BackColor = System.Drawing.Color.Transparent
        Me.BlankLabel.Name = "BlankLabel"
        Me.BlankLabel.Size = New System.Drawing.Size(243, 17)
        Me.BlankLabel.Spring = True
        '
        'FileIndexLabel
        '
        Me.FileIndexLabel.BackColor = System.Drawing.Color.Transparent
        Me.FileIndexLabel.ForeColor = System.Drawing.Color.White
        Me.FileIndexLabel.Name = "FileIndexLabel"
        Me.FileIndexLabel.Size = New System.Drawing.Size(57, 17)
        Me.FileIndexLabel.Text = "File 0 of 0"
        '
        'MainNotifyIcon
        '
        Me.MainNotifyIcon.ContextMenuStrip = Me.NotifyIconContextMenuStrip
        Me.MainNotifyIcon.Icon = CType(resources.GetObject("MainNotifyIcon.Icon"), System.Drawing.Icon)
        Me.MainNotifyIcon.Text = "ZalmeRix Player"
        '
        'NotifyIconContextMenuStrip
        '
        Me.NotifyIconContextMenuStrip.BackColor = System.Drawing.Color.White
        Me.NotifyIconContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowJalleRaToolStripMenuItem, Me.ToolStripSeparator12, Me.NowPlayingToolStripMenuItem, Me.TitleToolStripMenuItem, Me.ArtistToolStripMenuItem, Me.ToolStripSeparator13, Me.PlayToolStripMenuItem1, Me.StopToolStripMenuItem1, Me.NextToolStripMenuItem, Me.PreviousToolStripMenuItem, Me.VolumeToolStripMenuItem1, Me.ToolStripSeparator14, Me.ExitToolStripMenuItem1})
        Me.NotifyIconContextMenuStrip.Name = "NotifyIconContextMenuStrip"
        Me.NotifyIconContextMenuStrip.Size = New System.Drawing.Size(196, 242)
        '
        'ShowJalleRaToolStripMenuItem
        '
        Me.ShowJalleRaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowJalleRaToolStripMenuItem.Name = "ShowJalleRaToolStripMenuItem"
        Me.ShowJalleRaToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ShowJalleRaToolStripMenuItem.Text = "Show &ZalmeRix Player"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(192, 6)
        '
        'NowPlayingToolStripMenuItem
        '
        Me.NowPlayingToolStripMenuItem.Enabled = False
        Me.NowPlayingToolStripMenuItem.Name = "NowPlayingToolStripMenuItem"
        Me.NowPlayingToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.NowPlayingToolStripMenuItem.Text = "Now Playing (00:00:00)"
        '
        'TitleToolStripMenuItem
        '
        Me.TitleToolStripMenuItem.Enabled = False
        Me.TitleToolStripMenuItem.Name = "TitleToolStripMenuItem"
        Me.TitleToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.TitleToolStripMenuItem.Text = " Title"
        '
        'ArtistToolStripMenuItem
        '
        Me.ArtistToolStripMenuItem.Enabled = False
        Me.ArtistToolStripMenuItem.Name = "ArtistToolStripMenuItem"
        Me.ArtistToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ArtistToolStripMenuItem.Text = " Artist"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(192, 6)
        '
        'PlayToolStripMenuItem1
        '
        Me.PlayToolStripMenuItem1.Enabled = False
        Me.PlayToolStripMenuItem1.Name = "PlayToolStripMenuItem1"
        Me.PlayToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.PlayToolStripMenuItem1.Text = "&Play"
        '
        'StopToolStripMenuItem1
        '
        Me.StopToolStripMenuItem1.Enabled = False
        Me.StopToolStripMenuItem1.Name = "StopToolStripMenuItem1"
        Me.StopToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.StopToolStripMenuItem1.Text = "&Stop"
        '
        'NextToolStripMenuItem
        '
        Me.NextToolStripMenuItem.Enabled = False
        Me.NextToolStripMenuItem.Name = "NextToolStripMenuItem"
        Me.NextToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.NextToolStripMenuItem.Text = "&Next"
        '
        'PreviousToolStripMenuItem
        '
        Me.PreviousToolStripMenuItem.Enabled = False
        Me.PreviousToolStripMenuItem.Name = "PreviousToolStripMenuItem"
        Me.PreviousToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.PreviousToolStripMenuItem.Text = "&Previous"
        '
        'VolumeToolStripMenuItem1
        '
        Me.VolumeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VolumeToolStripTextBox1})
        Me.VolumeToolStripMenuItem1.Name = "VolumeToolStripMenuItem1"
        Me.VolumeToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.VolumeToolStripMenuItem1.Text = "&Volume"
        '
        'VolumeToolStripTextBox1
        '
        Me.VolumeToolStripTextBox1.MaxLength = 3
        Me.VolumeToolStripTextBox1.Name = "VolumeToolStripTextBox1"
        Me.VolumeToolStripTextBox1.Size = New System.Drawing.Size(100, 23)
        Me.VolumeToolStripTextBox1.Text = "50"
        Me.VolumeToolStripTextBox1.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.VolumeToolStripTextBox1.ToolTipText = "Volume"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(192, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.ExitToolStripMenuItem1.Text = "E&xit"
        '
        'MainColorDialog
        '
        Me.MainColorDialog.FullOpen = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(384, 424)
        Me.Controls.Add(Me.MainSplitContainer)
        Me.Controls.Add(Me.SeekBarPanel)
        Me.Controls.Add(Me.ControlPanel)
        Me.Controls.Add(Me.PlayerMenuStrip)
        Me.Controls.Add(Me.MainStatusStrip)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.PlayerMenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZalmeRix Player"
        Me.ControlPanel.ResumeLayout(False)
        CType(Me.QuickOpenButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileInfoGroupBox.ResumeLayout(False)
        CType(Me.PlayButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NextButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviousButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PlaylistContextMenuStrip.ResumeLayout(False)
        Me.MainSplitContainer.Panel1.ResumeLayout(False)
        Me.MainSplitContainer.Panel2.ResumeLayout(False)
        Me.MainSplitContainer.ResumeLayout(False)
        CType(Me.WMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VolumePanel.ResumeLayout(False)
        Me.PlayerMenuStrip.ResumeLayout(False)
        Me.PlayerMenuStrip.PerformLayout()
        Me.SeekBarPanel.ResumeLayout(False)
        Me.MainStatusStrip.ResumeLayout(False)
        Me.MainStatusStrip.PerformLayout()
        Me.NotifyIconContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


#End Region

    ' The media file types that the open dialog offers and the playlist lists.
    Const MediaPattern As String = "*.mp3;*.wma;*.wav;*.mid;*.midi;*.aif;*.aiff;*.au;*.snd;*.m4a;*.wmv;*.asf;*.avi;*.mpg;*.mpeg;*.mp4"
    ' Seconds that Fast Forward and Fast Reverse move.
    Const SeekStep As Double = 5
    ''' <summary>
    ''' One generator is kept for the whole life of the form, and every shuffle pick draws its next
    ''' number from it.
    ''' </summary>
    Dim Shuffler As New Random

    ''' <summary>
    ''' The designer leaves the playlist pattern at "*.*", so the media pattern is applied here. The
    ''' handlers are then called directly to push the designer's starting state into the player and
    ''' the images. The volume bar's 50 goes to the player and both volume boxes, and the unchecked
    ''' media-size item turns stretching on. With no URL yet, the play button shows its disabled
    ''' image, and the disabled seek buttons show theirs.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SmartPlaylist.Pattern = MediaPattern
        VolumeBar_ValueChanged(Nothing, Nothing)
        UseDefaultMediaSizeToolStripMenuItem_CheckedChanged(Nothing, Nothing)
        UpdatePlayButton(Nothing, Nothing)
        UpdateSeekButtons(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so these keys arrive here before the focused control sees
    ''' them.
    ''' </summary>
    Private Sub MainForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The keys that the menu items only display.
        Dim item As ToolStripMenuItem
        ' KeyData includes the modifier keys, so Ctrl+Right or Ctrl+Left do not match here. Those
        ' keys are left to the Next and Previous menu shortcuts.
        Select Case e.KeyData
            Case Keys.Space : item = PlayToolStripMenuItem
            Case Keys.Right : item = FastForwardToolStripMenuItem
            Case Keys.Left : item = FastReverseToolStripMenuItem
            Case Keys.Enter : item = FullScreenToolStripMenuItem
            Case Else : Return
        End Select
        ' A disabled item, for example before any media is loaded, does nothing. The key is still
        ' marked handled, so it does not reach the focused control.
        If item.Enabled Then item.PerformClick()
        e.Handled = True
    End Sub

    ' Plays a local file or an address, and shows it in the labels, the playlist and the menus.
    Private Sub LoadMedia(ByVal url As String)
        ' The title and author are read as soon as the URL is set. If the title comes back empty,
        ' a name built from the address by ConvertHTML is shown instead.
        WMP.URL = url
        MP3TitleLabel.Text = WMP.currentMedia.getItemInfo("Title")
        If MP3TitleLabel.Text = String.Empty Then MP3TitleLabel.Text = AllFunctions.ConvertHTML(url)
        MP3ArtistLabel.Text = WMP.currentMedia.getItemInfo("Author")
        ' The leading space sets the tray menu's title and artist lines apart. Their TextChanged
        ' handler trims it off again before building the tray icon text.
        TitleToolStripMenuItem.Text = " " & MP3TitleLabel.Text
        ArtistToolStripMenuItem.Text = " " & MP3ArtistLabel.Text
        ' A local file makes the playlist list its folder, which reloads the list before
        ' SelectCurrentFile looks up the file's place. Any other address empties the playlist
        ' path.
        If System.IO.File.Exists(url) Then
            FolderLabel.Text = AllFunctions.GetFolderName(url)
            SmartPlaylist.Path = System.IO.Path.GetDirectoryName(url)
        Else
            FolderLabel.Text = AllFunctions.GetFileLocation(url)
            SmartPlaylist.Path = String.Empty
        End If
        SelectCurrentFile(Nothing, Nothing)
        ' Saving is offered only when GetFileLocation names the address as "Internet", so local
        ' files keep it disabled.
        SaveFileAsToolStripMenuItem.Enabled = (AllFunctions.GetFileLocation(url) = "Internet")
        ' The items are of different types: menu items, picture boxes and the seek bar. Each is
        ' reached through Object, so that Enabled can be set on all of them in one loop.
        For Each item As Object In New Object() {FullScreenToolStripMenuItem, ShowMusicInfoToolStripMenuItem, PlayToolStripMenuItem, StopToolStripMenuItem, _
                                                 FastForwardToolStripMenuItem, FastReverseToolStripMenuItem, ReplayFileToolStripMenuItem, JumpToSpecificTimeToolStripMenuItem, _
                                                 PlayToolStripMenuItem1, StopToolStripMenuItem1, NextButton, PreviousButton, SeekBar}
            ' Enabling NextButton and PreviousButton raises their EnabledChanged event. That runs
            ' UpdateSeekButtons, which swaps in the enabled images.
            item.Enabled = True
        Next
        ' From now on the labels and the seek bar are refreshed every 500 ms by
        ' DurationTimer_Tick.
        DurationTimer.Start()
    End Sub

    ' The playing file's place in the playlist, or -1 where it is not listed.
    Private Function CurrentIndex() As Integer
        ' Only the file name is compared, not the folder. For example, a playing path ending in
        ' "b.mp3" in a list of "a.mp3", "b.mp3" gives 1.
        Return SmartPlaylist.Items.IndexOf(System.IO.Path.GetFileName(WMP.URL))
    End Function

    ''' <summary>
    ''' The index must lie between 0 and Items.Count - 1. Callers keep to this through the enabled
    ''' state of the Next and Previous items, or through explicit bounds checks.
    ''' </summary>
    Private Sub PlayListed(ByVal index As Integer)
        LoadMedia(System.IO.Path.Combine(SmartPlaylist.Path, SmartPlaylist.Items(index)))
    End Sub

    Private Sub OpenFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFileToolStripMenuItem.Click, QuickOpenButton.Click
        ' Using disposes the dialog after it closes. Cancelling the dialog loads nothing.
        Using OpenMediaDialog As New OpenFileDialog
            OpenMediaDialog.Title = "Open Media File"
            OpenMediaDialog.Filter = "Media Files|" & MediaPattern & "|All Files (*.*)|*.*"
            If OpenMediaDialog.ShowDialog = Windows.Forms.DialogResult.OK Then LoadMedia(OpenMediaDialog.FileName)
        End Using
    End Sub

    Private Sub OpenURLToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenURLToolStripMenuItem.Click
        ' InputBox gives an empty string when cancelled, so cancelling leaves the current media
        ' alone.
        Dim address As String = InputBox("Type the address of the media to play:", "Open URL")
        If address <> String.Empty Then LoadMedia(address)
    End Sub

    Private Sub SaveFileAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveFileAsToolStripMenuItem.Click
        ' The download window is modal and owned by this form, and it is disposed when it closes.
        Using saver As New DownloadForm
            saver.ShowDialog(Me)
        End Using
    End Sub

    Private Sub PlayToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayToolStripMenuItem.Click, PlayToolStripMenuItem1.Click, PlayButton.Click
        ' Any state other than Playing, whether paused, stopped or ended, starts playback. The
        ' play button's image and the menu text follow later, through PlayStateChange.
        If WMP.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            WMP.Ctlcontrols.pause()
        Else
            WMP.Ctlcontrols.play()
        End If
    End Sub

    Private Sub StopToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click, StopToolStripMenuItem1.Click
        WMP.Ctlcontrols.stop()
    End Sub

    Private Sub WMP_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles WMP.PlayStateChange
        ' "wmppsPlaying" is shown as "Playing".
        StatusLabel.Text = CType(e.newState, WMPLib.WMPPlayState).ToString.Substring(5)
        ' The tray menu's Play item mirrors the main menu's text, so both show Pause while media
        ' plays.
        PlayToolStripMenuItem.Text = If(e.newState = WMPLib.WMPPlayState.wmppsPlaying, "&Pause", "&Play")
        PlayToolStripMenuItem1.Text = PlayToolStripMenuItem.Text
        UpdatePlayButton(Nothing, Nothing)
        ' The on-top state is rechecked on every state change, so the "When Playing" choice
        ' follows play and pause.
        UpdateTopMost()
        If e.newState = WMPLib.WMPPlayState.wmppsMediaEnded Then
            ' The file order decides what plays next.
            If AutoAdvanceToNextFileToolStripMenuItem.Checked And CurrentIndex() + 1 < SmartPlaylist.Items.Count Then
                PlayListed(CurrentIndex() + 1)
            ElseIf ShuffleMediaToolStripMenuItem.Checked And SmartPlaylist.Items.Count > 0 Then
                ' Next(count) gives an index from 0 to count - 1, so the file that just ended can
                ' be picked again.
                PlayListed(Shuffler.Next(SmartPlaylist.Items.Count))
            ElseIf RepeatCurrentFileToolStripMenuItem.Checked Then
                ReplayFileToolStripMenuItem_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub StatusLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusLabel.TextChanged
        ' The status mark: lit while playing, plain while media is loaded, and dimmed otherwise.
        Select Case StatusLabel.Text
            Case "Playing"
                ' The images come from Gears.
                StatusLabel.Image = Gears.BuffImage.Image
            Case "Paused", "Stopped", "MediaEnded", "Transitioning"
                StatusLabel.Image = Gears.DefaultBuffImage.Image
            Case Else
                StatusLabel.Image = Gears.DisabledDotPicBox.Image
        End Select
    End Sub

    ''' <summary>
    ''' This also handles MouseUp, which restores the normal image after PlayButton_MouseDown showed
    ''' the pressed one. An empty URL means nothing has been loaded, so the disabled image is shown.
    ''' </summary>
    Private Sub UpdatePlayButton(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PlayButton.MouseUp
        If WMP.URL = String.Empty Then
            PlayButton.Image = Gears.DisabledPlay.Image
        ElseIf WMP.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            PlayButton.Image = Gears.NormalPause.Image
        Else
            PlayButton.Image = Gears.NormalPlay.Image
        End If
    End Sub

    Private Sub PlayButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PlayButton.MouseDown
        ' Before any media is loaded, the disabled image stays in place while the button is
        ' pressed.
        If WMP.URL = String.Empty Then Return
        PlayButton.Image = If(WMP.playState = WMPLib.WMPPlayState.wmppsPlaying, Gears.MDownPause.Image, Gears.MDownPlay.Image)
    End Sub

    Private Sub SmartPlaylist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SmartPlaylist.SelectedIndexChanged
        ' SelectCurrentFile sets SelectedIndex itself. The CurrentIndex check stops that from
        ' reloading the playing file, and -1 from a cleared selection is ignored.
        If SmartPlaylist.SelectedIndex >= 0 And SmartPlaylist.SelectedIndex <> CurrentIndex() Then PlayListed(SmartPlaylist.SelectedIndex)
    End Sub

    Private Sub PlayNextFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayNextFileToolStripMenuItem.Click, NextToolStripMenuItem.Click
        ' This item is enabled only when a next file exists. When the playing file is not listed,
        ' -1 + 1 plays the first file.
        PlayListed(CurrentIndex() + 1)
    End Sub

    Private Sub PlayPreviousFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayPreviousFileToolStripMenuItem.Click, PreviousToolStripMenuItem.Click
        ' This item is enabled only when the index is above 0, so the result stays within the
        ' list.
        PlayListed(CurrentIndex() - 1)
    End Sub

    ' Selects the playing file, and shows its place and whether it has neighbours.
    Private Sub SelectCurrentFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectCurrentFileToolStripMenuItem.Click, SelectCurrentFileToolStripMenuItem1.Click
        Dim index As Integer = CurrentIndex()
        ' An index of -1 clears the selection, and the label then reads "File 0 of N". For
        ' example, index 2 in 5 files shows "File 3 of 5" and enables both Next (3 < 5) and
        ' Previous (2 > 0).
        SmartPlaylist.SelectedIndex = index
        FileIndexLabel.Text = "File " & (index + 1) & " of " & SmartPlaylist.Items.Count
        PlayNextFileToolStripMenuItem.Enabled = index + 1 < SmartPlaylist.Items.Count
        NextToolStripMenuItem.Enabled = PlayNextFileToolStripMenuItem.Enabled
        PlayPreviousFileToolStripMenuItem.Enabled = index > 0
        PreviousToolStripMenuItem.Enabled = PlayPreviousFileToolStripMenuItem.Enabled
    End Sub

    Private Sub ShowAllFilesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowAllFilesToolStripMenuItem.Click, ShowAllFilesToolStripMenuItem1.Click
        ' CheckOnClick has already flipped the clicked item. Its new state is copied to both
        ' twins, so the context menu and the Options menu agree.
        Dim showAll As Boolean = CType(sender, ToolStripMenuItem).Checked
        ShowAllFilesToolStripMenuItem.Checked = showAll
        ShowAllFilesToolStripMenuItem1.Checked = showAll
        ' Changing the pattern reloads the list, so the playing file's place is looked up again
        ' afterwards.
        SmartPlaylist.Pattern = If(showAll, "*.*", MediaPattern)
        SelectCurrentFile(Nothing, Nothing)
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click, RefreshToolStripMenuItem1.Click
        ' The list reads the folder again, picking up files added or removed since the last read,
        ' and the selection is then recalculated.
        SmartPlaylist.Refresh()
        SelectCurrentFile(Nothing, Nothing)
    End Sub

    Private Sub ChangeFontToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeFontToolStripMenuItem.Click
        Using PlaylistFontDialog As New FontDialog
            ' The dialog starts from the playlist's current font, and only OK changes it.
            PlaylistFontDialog.Font = SmartPlaylist.Font
            If PlaylistFontDialog.ShowDialog = Windows.Forms.DialogResult.OK Then SmartPlaylist.Font = PlaylistFontDialog.Font
        End Using
    End Sub

    Private Sub FileOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoAdvanceToNextFileToolStripMenuItem.Click, ShuffleMediaToolStripMenuItem.Click, RepeatCurrentFileToolStripMenuItem.Click, DoNotAutoPlayFileToolStripMenuItem.Click
        ' The four items act as a radio group. Clicking an already checked item keeps it checked,
        ' because these items do not use CheckOnClick.
        For Each item As ToolStripMenuItem In New ToolStripMenuItem() {AutoAdvanceToNextFileToolStripMenuItem, ShuffleMediaToolStripMenuItem, RepeatCurrentFileToolStripMenuItem, DoNotAutoPlayFileToolStripMenuItem}
            item.Checked = item Is sender
        Next
    End Sub

    Private Sub DurationTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DurationTimer.Tick
        Dim position As Double = WMP.Ctlcontrols.currentPosition
        Dim duration As Double = WMP.currentMedia.duration
        ' The bar runs from 0 to 1000. For example, 30 s into 120 s gives 30 / 120 * 1000 = 250. A
        ' duration of 0, which is not yet known or has no length, keeps the bar at 0.
        SeekBar.Value = If(duration > 0, CInt(position / duration * SeekBar.Maximum), 0)
        DurationLabel.Text = AllFunctions.RemoveZero(AllFunctions.ConvertToTime(position))
        ' Math.Max keeps the remaining time from going negative if the position runs past the
        ' reported duration.
        TimeLeftLabel.Text = "-" & AllFunctions.RemoveZero(AllFunctions.ConvertToTime(Math.Max(0, duration - position)))
        NowPlayingToolStripMenuItem.Text = "Now Playing (" & DurationLabel.Text & ")"
    End Sub

    ' Only a move by hand raises Scroll, so the timer's own moves of the bar do not seek.
    Private Sub SeekBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeekBar.Scroll
        ' This is the tick's mapping reversed: bar value 250 on 120 s media seeks to 250 / 1000 *
        ' 120 = 30 s. The tick is called at once, so the labels do not wait up to 500 ms to catch
        ' up.
        WMP.Ctlcontrols.currentPosition = SeekBar.Value / SeekBar.Maximum * WMP.currentMedia.duration
        DurationTimer_Tick(Nothing, Nothing)
    End Sub

    ' Moves the playing position, never before the start or past the end.
    Private Sub MoveBy(ByVal seconds As Double)
        ' For example, at 3 s a reverse of 5 gives max(0, -2) = 0, and at 118 s of 120 a forward
        ' of 5 gives min(123, 120) = 120. With a duration of 0 there is no upper limit.
        Dim target As Double = Math.Max(0, WMP.Ctlcontrols.currentPosition + seconds)
        If WMP.currentMedia.duration > 0 Then target = Math.Min(target, WMP.currentMedia.duration)
        WMP.Ctlcontrols.currentPosition = target
        DurationTimer_Tick(Nothing, Nothing)
    End Sub

    Private Sub FastForwardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FastForwardToolStripMenuItem.Click, NextButton.Click
        MoveBy(SeekStep)
    End Sub

    Private Sub FastReverseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FastReverseToolStripMenuItem.Click, PreviousButton.Click
        MoveBy(-SeekStep)
    End Sub

    Private Sub UpdateSeekButtons(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextButton.EnabledChanged, PreviousButton.EnabledChanged, NextButton.MouseUp, PreviousButton.MouseUp
        ' This also runs on MouseUp, replacing the pressed image from SeekButtons_MouseDown with
        ' the image for the current Enabled state.
        NextButton.Image = If(NextButton.Enabled, Gears.FEnabledImg.Image, Gears.FDisabledImg.Image)
        PreviousButton.Image = If(PreviousButton.Enabled, Gears.REnabledImg.Image, Gears.RDisabledImg.Image)
    End Sub

    Private Sub SeekButtons_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NextButton.MouseDown, PreviousButton.MouseDown
        If sender Is NextButton Then
            NextButton.Image = Gears.MDownForward.Image
        Else
            PreviousButton.Image = Gears.MDownPrevious.Image
        End If
    End Sub

    Private Sub ReplayFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReplayFileToolStripMenuItem.Click
        ' The position is rewound before play, so this works whether the media has ended, stopped
        ' or paused.
        WMP.Ctlcontrols.currentPosition = 0
        WMP.Ctlcontrols.play()
    End Sub

    Private Sub JumpToSpecificTimeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JumpToSpecificTimeToolStripMenuItem.Click
        Dim answer As String = InputBox("Type the time to jump to, as hours:minutes:seconds, minutes:seconds or seconds:", "Jump To Specific Time")
        If answer = String.Empty Then Return
        ' Each part multiplies the total so far by 60. For example, "1:02:03" gives ((1 × 60) + 2)
        ' × 60 + 3 = 3723 s, and "90" gives 90 s.
        Dim parts() As String = answer.Split(":"c)
        Dim seconds As Double = 0
        For Each part As String In parts
            ' More than three parts, or any part that is not numeric, rejects the whole answer. An
            ' empty part, as in "1:", is not numeric.
            If Not IsNumeric(part) Or parts.Length > 3 Then
                MessageBox.Show("""" & answer & """ is not a time.", "Jump To Specific Time", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            seconds = seconds * 60 + CDbl(part)
        Next
        ' A negative part can make the total below zero. The upper limit is checked only when the
        ' duration is known, that is, above 0.
        If seconds < 0 Or (WMP.currentMedia.duration > 0 And seconds > WMP.currentMedia.duration) Then
            MessageBox.Show(answer & " is not within the media, which is " & AllFunctions.RemoveZero(AllFunctions.ConvertToTime(WMP.currentMedia.duration)) & " long.", "Jump To Specific Time", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        WMP.Ctlcontrols.currentPosition = seconds
        DurationTimer_Tick(Nothing, Nothing)
    End Sub

    Private Sub VolumeBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeBar.ValueChanged
        ' The bar runs from 0 to 100, the same range as the player's volume. Both menu text boxes
        ' are kept in step whichever way the value changed.
        WMP.settings.volume = VolumeBar.Value
        VolumeToolStripTextBox.Text = CStr(VolumeBar.Value)
        VolumeToolStripTextBox1.Text = CStr(VolumeBar.Value)
    End Sub

    ' Enter sets a volume from 0 to 100; anything else puts the current volume back.
    Private Sub VolumeToolStripTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VolumeToolStripTextBox.KeyDown, VolumeToolStripTextBox1.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        ' The shared Click handler applies the typed value. Suppressing the key press keeps the
        ' Enter from going on to the text box.
        VolumeToolStripTextBox_Click(sender, e)
        e.SuppressKeyPress = True
    End Sub

    ' Under Mono the menu takes the Enter key itself and reports it as a click on the text box.
    Private Sub VolumeToolStripTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeToolStripTextBox.Click, VolumeToolStripTextBox1.Click
        Dim box As ToolStripTextBox = sender
        Dim volume As Integer
        ' Text that is not a whole number, or lies outside 0–100 such as "150", leaves the bar
        ' unchanged. The box is then rewritten with the bar's value either way.
        If Integer.TryParse(box.Text, volume) And volume >= 0 And volume <= 100 Then VolumeBar.Value = volume
        box.Text = CStr(VolumeBar.Value)
    End Sub

    ' Under Mono a closed menu's text box keeps the keyboard, and the next Alt key then fails.
    Private Sub VolumeToolStripMenuItem_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeToolStripMenuItem.DropDownClosed, VolumeToolStripMenuItem1.DropDownClosed
        Me.Focus()
    End Sub

    Private Sub MuteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuteButton.Click
        ' The tooltip is updated right after the toggle, so it names the action the next click
        ' will take.
        WMP.settings.mute = Not WMP.settings.mute
        MainToolTip.SetToolTip(MuteButton, If(WMP.settings.mute, "Unmute", "Mute"))
    End Sub

    Private Sub FullScreenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FullScreenToolStripMenuItem.Click
        WMP.fullScreen = True
    End Sub

    Private Sub UseDefaultMediaSizeToolStripMenuItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UseDefaultMediaSizeToolStripMenuItem.CheckedChanged
        ' When the item is checked, media is shown at its own size; when unchecked, it is
        ' stretched to fit the player.
        WMP.stretchToFit = Not UseDefaultMediaSizeToolStripMenuItem.Checked
    End Sub

    Private Sub ShowMusicInfoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowMusicInfoToolStripMenuItem.Click
        Dim info As String = "Title: " & MP3TitleLabel.Text & vbNewLine & "Artist: " & MP3ArtistLabel.Text & vbNewLine & _
                             "Length: " & AllFunctions.RemoveZero(AllFunctions.ConvertToTime(WMP.currentMedia.duration)) & vbNewLine & _
                             "Location: " & AllFunctions.GetFileLocation(WMP.URL)
        If System.IO.File.Exists(WMP.URL) Then
            ' File size and folder are added only when the URL is a local file. Addresses
            ' elsewhere show only location and length.
            info &= vbNewLine & "File Size: " & AllFunctions.GetFileSize(WMP.URL, 2) & vbNewLine & "Folder: " & AllFunctions.GetFolderName(WMP.URL)
        End If
        MessageBox.Show(info, "Media Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub OnTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlwaysToolStripMenuItem.Click, WhenPlayingToolStripMenuItem.Click, NeverToolStripMenuItem.Click
        ' This is the same radio-group pattern as the file order items. The on-top state is
        ' applied at once, rather than waiting for the next play-state change.
        For Each item As ToolStripMenuItem In New ToolStripMenuItem() {AlwaysToolStripMenuItem, WhenPlayingToolStripMenuItem, NeverToolStripMenuItem}
            item.Checked = item Is sender
        Next
        UpdateTopMost()
    End Sub

    Private Sub UpdateTopMost()
        ' "Always" keeps the window on top at all times. "When Playing" does so only while the
        ' state is Playing. "Never" leaves TopMost false.
        TopMost = AlwaysToolStripMenuItem.Checked Or (WhenPlayingToolStripMenuItem.Checked And WMP.playState = WMPLib.WMPPlayState.wmppsPlaying)
    End Sub

    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Once in the notification area, the window stays hidden until it is shown from there.
        If WindowState = FormWindowState.Minimized And MinimizeToNotificationAreaToolStripMenuItem.Checked And Not MainNotifyIcon.Visible Then
            ' Hiding the window and showing the tray icon happen together. The icon's visibility
            ' is what marks the window as being in the notification area.
            Hide()
            MainNotifyIcon.Visible = True
        End If
    End Sub

    Private Sub ShowJalleRaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowJalleRaToolStripMenuItem.Click, MainNotifyIcon.DoubleClick
        Show()
        ' The window is restored from minimized as well as shown. The icon is hidden so that a
        ' later minimize can hide the window again.
        WindowState = FormWindowState.Normal
        MainNotifyIcon.Visible = False
    End Sub

    ' A NotifyIcon's text takes at most 63 characters.
    Private Sub TitleToolStripMenuItem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TitleToolStripMenuItem.TextChanged, ArtistToolStripMenuItem.TextChanged
        ' The limit of 60 leaves room within the 63 characters. Trim removes the leading spaces
        ' that LoadMedia puts on the tray menu texts.
        MainNotifyIcon.Text = AllFunctions.AutoEllipsis(60, Trim(TitleToolStripMenuItem.Text) & " - " & Trim(ArtistToolStripMenuItem.Text))
    End Sub

    Private Sub TextColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrimaryTextColorToolStripMenuItem.Click, SecondaryTextColorToolStripMenuItem.Click
        ' The dialog opens on the clicked item's current colour, which is the colour its group now
        ' uses.
        MainColorDialog.Color = sender.ForeColor
        If MainColorDialog.ShowDialog <> Windows.Forms.DialogResult.OK Then Return
        ' The texts that the designer draws in DeepSkyBlue (primary) or White (secondary).
        Dim texts() As Object = New Object() {MP3TitleLabel, SmartPlaylist, DurationLabel, TimeLeftLabel, FileIndexLabel, SecondaryTextColorToolStripMenuItem}
        ' The secondary list is the default. The primary list replaces it only for the primary
        ' item. Each list holds its own menu item, so that item previews the chosen colour.
        If sender Is PrimaryTextColorToolStripMenuItem Then
            texts = New Object() {FileToolStripMenuItem, ViewToolStripMenuItem, PlaybackToolStripMenuItem, OptionsToolStripMenuItem, HelpToolStripMenuItem, FolderLabel, StatusLabel, _
                                  SelectCurrentFileToolStripMenuItem, ShowAllFilesToolStripMenuItem, RefreshToolStripMenuItem, PrimaryTextColorToolStripMenuItem}
        End If
        For Each text As Object In texts
            text.ForeColor = MainColorDialog.Color
        Next
    End Sub

    Private Sub ShowHelpBalloonToolStripMenuItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowHelpBalloonToolStripMenuItem.CheckedChanged
        ' The designer starts the tooltip inactive, so help balloons appear only after this item
        ' is checked.
        MainToolTip.Active = ShowHelpBalloonToolStripMenuItem.Checked
    End Sub

    Private Sub HelpMeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpMeToolStripMenuItem.Click
        MessageBox.Show("Open a file with File > Open File (Ctrl+O) or the button at the right, or an Internet address with File > Open URL (Ctrl+U)." & vbNewLine & _
                        "The playlist lists the files in the playing file's folder: choose one to play it." & vbNewLine & vbNewLine & _
                        "Space: play or pause (the middle button)" & vbNewLine & "Ctrl+S: stop" & vbNewLine & _
                        "Right / Left: fast forward / fast reverse (the buttons beside it)" & vbNewLine & _
                        "Ctrl+Right / Ctrl+Left: next / previous file" & vbNewLine & "Ctrl+R: replay file" & vbNewLine & _
                        "Ctrl+J: jump to a time" & vbNewLine & "Enter: full screen" & vbNewLine & "Ctrl+Shift+P: media info" & vbNewLine & _
                        "Ctrl+Shift+S: save Internet media" & vbNewLine & "Ctrl+N: new player" & vbNewLine & vbNewLine & _
                        "The long bar seeks; the upright bar and the button above it set and mute the volume.", _
                        "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub AboutJalleRaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutJalleRaToolStripMenuItem.Click
        ' The version shown is taken from the running assembly's information.
        MessageBox.Show("ZalmeRix Player" & vbNewLine & "Version " & My.Application.Info.Version.ToString, "About ZalmeRix Player", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub NewPlayerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewPlayerToolStripMenuItem.Click
        ' A separate process is started from the same executable, giving a second window with its
        ' own playlist and settings.
        Process.Start(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, ExitToolStripMenuItem1.Click
        ' Both the File menu and the tray menu close the form this way.
        Me.Close()
    End Sub

End Class
