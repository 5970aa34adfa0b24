Imports System.IO
Imports WMPLib

' Issue: volume, view, on top, notification area, colours, help, new player, exit.
Public Class WindowTests
    ''' <summary>
    ''' Puts the text into the box, then raises Enter on the inner TextBox, the key that makes the
    ''' box apply its value.
    ''' </summary>
    Private Shared Sub Type(ByVal app As App, ByVal box As ToolStripTextBox, ByVal text As String)
        app.Ui(Sub() box.Text = text)
        app.Raise(box.TextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    <Fact>
    Public Sub TheVolumeBarTheTextBoxesAndMuteAgree()
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            ' Volume starts at 50. Moving the bar to 80 sets the player's volume and both text
            ' boxes together.
            Assert.Equal(50, app.Ui(Function() m.WMP.settings.volume))
            app.Ui(Sub() m.VolumeBar.Value = 80)
            app.Ui(Sub()
                       Assert.Equal(80, m.WMP.settings.volume)
                       Assert.Equal("80", m.VolumeToolStripTextBox.Text)
                       Assert.Equal("80", m.VolumeToolStripTextBox1.Text)
                   End Sub)
            ' Typing in the second box moves the bar and the first box, so all three stay in step
            ' whichever one changes.
            Type(app, m.VolumeToolStripTextBox1, "30")
            Assert.Equal(30, app.Ui(Function() m.VolumeBar.Value))
            Assert.Equal("30", app.Ui(Function() m.VolumeToolStripTextBox.Text))
            ' A non-number, a value above 100 and a value below 0 are all refused: the box goes
            ' back to 30 and the volume does not change, so only 0 to 100 is taken.
            For Each wrong As String In {"abc", "150", "-1"}
                Type(app, m.VolumeToolStripTextBox, wrong)
                Assert.Equal("30", app.Ui(Function() m.VolumeToolStripTextBox.Text))
                Assert.Equal(30, app.Ui(Function() m.WMP.settings.volume))
            Next
            ' Under Mono the menu turns Enter into a click on the text box.
            app.Ui(Sub()
                       m.VolumeToolStripTextBox.Text = "70"
                       m.VolumeToolStripTextBox.PerformClick()
                       Assert.Equal(70, m.VolumeBar.Value)
                   End Sub)
            ' Mute toggles on each click. While muted, the button's tooltip reads "Unmute".
            app.Ui(Sub() m.MuteButton.PerformClick())
            Assert.True(app.Ui(Function() m.WMP.settings.mute))
            Assert.Equal("Unmute", app.Ui(Function() m.MainToolTip.GetToolTip(m.MuteButton)))
            app.Ui(Sub() m.MuteButton.PerformClick())
            Assert.False(app.Ui(Function() m.WMP.settings.mute))
        End Using
    End Sub

    <Fact>
    Public Sub TheViewMenuReachesThePlayerAndShowsTheMediaInfo()
        ' The folder is made first so that its bare name can be looked for in the media info.
        Dim folder As String = NewFolder()
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            ' The player stretches video by default. Enter with a file open turns on full screen,
            ' and "Use Default Media Size" turns stretching off.
            Assert.True(app.Ui(Function() m.WMP.stretchToFit))
            app.Open(MakeWav(Path.Combine(folder, "song.wav"), 2, "Song", "Singer"))
            app.Key(Keys.Enter)
            app.Ui(Sub()
                       Assert.True(m.WMP.fullScreen)
                       m.UseDefaultMediaSizeToolStripMenuItem.PerformClick()
                       Assert.False(m.WMP.stretchToFit)
                   End Sub)
            app.Modal(Sub() m.ShowMusicInfoToolStripMenuItem.PerformClick(), "Media Info")
            Dim info As String = app.Dismiss("Media Info")
            ' The info gives the length without leading zeros, the size in kB with two decimals,
            ' and only the folder's own name, not its full path.
            For Each part As String In {"Title: Song", "Artist: Singer", "Length: 0:02", "Location: In This Computer", "File Size: 15.71 kB", "Folder: " & Path.GetFileName(folder)}
                Assert.Contains(part, info)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OnTopKeepsTheWindowAboveAsChosen()
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            ' Always, When Playing and Never act as one choice: checking one unchecks the others.
            ' Always sets TopMost at once.
            app.Ui(Sub() m.AlwaysToolStripMenuItem.PerformClick())
            Assert.True(app.Ui(Function() m.TopMost And Not m.NeverToolStripMenuItem.Checked))
            app.Ui(Sub() m.WhenPlayingToolStripMenuItem.PerformClick())
            Assert.False(app.Ui(Function() m.TopMost Or m.AlwaysToolStripMenuItem.Checked))
            ' Under When Playing, opening a file starts play and raises the window. Pausing with
            ' the Play item lowers it again.
            app.Open(MakeWav(Path.Combine(NewFolder(), "song.wav"), 60))
            Assert.True(app.Ui(Function() m.TopMost))
            app.Ui(Sub() m.PlayToolStripMenuItem.PerformClick())
            Assert.False(app.Ui(Function() m.TopMost))
            app.Ui(Sub() m.PlayToolStripMenuItem.PerformClick())
            ' Never keeps the window off the top even while playing again.
            app.Ui(Sub() m.NeverToolStripMenuItem.PerformClick())
            Assert.False(app.Ui(Function() m.TopMost Or m.WhenPlayingToolStripMenuItem.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub MinimizingHidesTheWindowInTheNotificationArea()
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            ' A 70-character title is shown in full in the menu with a leading space. The notify
            ' icon's text is cut to 63 characters, the most that NotifyIcon.Text accepts.
            app.Open(MakeWav(Path.Combine(NewFolder(), "song.wav"), 60, New String("T"c, 70), "Bob"))
            app.Ui(Sub()
                       Assert.Equal(" " & New String("T"c, 70), m.TitleToolStripMenuItem.Text)
                       Assert.Equal(" Bob", m.ArtistToolStripMenuItem.Text)
                       Assert.Equal(63, m.MainNotifyIcon.Text.Length)
                       m.WindowState = FormWindowState.Minimized
                   End Sub)
            ' The window manager minimizes the window a moment later.
            app.Until(Function() Not m.Visible And m.MainNotifyIcon.Visible)
            ' Showing the window again restores it to normal and hides the notify icon.
            app.Ui(Sub() m.ShowJalleRaToolStripMenuItem.PerformClick())
            app.Until(Function() m.Visible And m.WindowState = FormWindowState.Normal And Not m.MainNotifyIcon.Visible)
            app.Ui(Sub()
                       ' After the "Minimize To Notification Area" item is clicked, a minimized
                       ' window stays visible instead of moving to the notification area.
                       m.MinimizeToNotificationAreaToolStripMenuItem.PerformClick()
                       m.WindowState = FormWindowState.Minimized
                   End Sub)
            app.Until(Function() m.WindowState = FormWindowState.Minimized)
            Assert.True(app.Ui(Function() m.Visible))
            ' The Exit item on the notify icon's menu also ends the program.
            app.Ui(Sub() m.ExitToolStripMenuItem1.PerformClick())
            Assert.True(app.Ended())
        End Using
    End Sub

    <Fact>
    Public Sub TheTextColoursChangeTheTextsTheyName()
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            ' Cancelling the colour dialog keeps the folder label at its DeepSkyBlue default.
            App.Answer(app.Modal(Sub() m.PrimaryTextColorToolStripMenuItem.PerformClick(), "Color"), Nothing, "Cancel")
            app.Done()
            Assert.Equal(Color.DeepSkyBlue, app.Ui(Function() m.FolderLabel.ForeColor))
            Dim dialog As Form = app.Modal(Sub() m.PrimaryTextColorToolStripMenuItem.PerformClick(), "Color")
            ' Clicks the first control whose type is named SmallColorControl, so that OK returns a
            ' colour other than the default.
            app.Raise(App.All(dialog).First(Function(c) c.GetType().Name = "SmallColorControl"), "OnClick", EventArgs.Empty)
            App.Answer(dialog, Nothing, "OK")
            app.Done()
            app.Ui(Sub()
                       Dim chosen As Color = m.MainColorDialog.Color
                       Assert.NotEqual(Color.DeepSkyBlue, chosen)
                       ' The chosen colour goes to each of these menu items and labels. The artist
                       ' label keeps DarkGray because it is not one of them.
                       For Each text As Object In New Object() {m.FileToolStripMenuItem, m.HelpToolStripMenuItem, m.FolderLabel, m.StatusLabel, m.RefreshToolStripMenuItem, m.PrimaryTextColorToolStripMenuItem}
                           Assert.Equal(chosen, text.ForeColor)
                       Next
                       Assert.Equal(Color.DarkGray, m.MP3ArtistLabel.ForeColor)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsBalloonsUsageAndVersion()
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            ' The help balloon item turns the tooltip on.
            app.Ui(Sub() m.ShowHelpBalloonToolStripMenuItem.PerformClick())
            Assert.True(app.Ui(Function() m.MainToolTip.Active))
            app.Modal(Sub() m.HelpMeToolStripMenuItem.PerformClick(), "Help")
            Assert.Contains("Space: play or pause", app.Dismiss("Help"))
            app.Modal(Sub() m.AboutJalleRaToolStripMenuItem.PerformClick(), "About ZalmeRix Player")
            Assert.Contains("Version 1.0.0.0", app.Dismiss("About ZalmeRix Player"))
        End Using
    End Sub

    <Fact>
    Public Sub NewPlayerStartsAnotherCopyAndExitCloses()
        Using app As New App
            ' Process IDs are taken first so that the new copy is the only process not in the list
            ' whose /proc command line names JalleRa.exe. That check needs Linux, and the copy is
            ' killed so that it does not outlive the test.
            Dim before As Integer() = Process.GetProcesses().Select(Function(p) p.Id).ToArray()
            app.Ui(Sub() app.Main.NewPlayerToolStripMenuItem.PerformClick())
            Dim started As Process = App.WaitFor(Function() Process.GetProcesses().FirstOrDefault(Function(p) Not before.Contains(p.Id) AndAlso File.Exists("/proc/" & p.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("JalleRa.exe")))
            started.Kill()
            app.Ui(Sub() app.Main.ExitToolStripMenuItem.PerformClick())
            Assert.True(app.Ended())
        End Using
    End Sub

    <Fact>
    Public Sub TheHelpersTellSizeAndLocation()
        Dim file As String = Path.Combine(NewFolder(), "f.bin")
        ' Under 1024 bytes the size stays in bytes (1023 B). 1536 / 1024 = 1.5 kB, and 3 * 1048576
        ' bytes is 3 MB. New Byte(n - 1) gives exactly n zero bytes, because a VB bound is the
        ' last index.
        For Each size As KeyValuePair(Of Integer, String) In New Dictionary(Of Integer, String) From {{1023, "1023 B"}, {1536, "1.5 kB"}, {3 * 1048576, "3 MB"}}
            System.IO.File.WriteAllBytes(file, New Byte(size.Key - 1) {})
            Assert.Equal(size.Value, JalleRa.AllFunctions.GetFileSize(file, 1))
        Next
        ' An existing local file is "In This Computer" and an http address is "Internet". A path
        ' that does not exist is "Location Unknown".
        Assert.Equal("In This Computer", JalleRa.AllFunctions.GetFileLocation(file))
        Assert.Equal("Internet", JalleRa.AllFunctions.GetFileLocation("http://127.0.0.1/a.wav"))
        Assert.Equal("Location Unknown", JalleRa.AllFunctions.GetFileLocation(file & ".gone"))
    End Sub
End Class
