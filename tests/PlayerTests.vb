Imports System.IO
Imports WMPLib

' Issue: open and play local files, the folder playlist, play/pause/stop, file order.
Public Class PlayerTests
    <Fact>
    Public Sub OpenFilePlaysItAndListsItsFolder()
        ' Sixty-second files keep playing through the whole test, so no end of media changes the
        ' state under the checks.
        Dim folder As String = Album(60)
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            app.Open(Path.Combine(folder, "b.wav"))
            app.Ui(Sub()
                       Assert.Equal(Path.Combine(folder, "b.wav"), m.WMP.URL)
                       Assert.Equal(WMPPlayState.wmppsPlaying, m.WMP.playState)
                       ' Only the three WAV files are listed, sorted by name, with notes.txt left
                       ' out and the opened file selected.
                       Assert.Equal(New Object() {"a.wav", "b.wav", "c.wav"}, m.SmartPlaylist.Items.Cast(Of Object).ToArray())
                       Assert.Equal("b.wav", m.SmartPlaylist.SelectedItem)
                       Assert.Equal(Path.GetFileName(folder), m.FolderLabel.Text)
                       Assert.Equal("Second Song", m.MP3TitleLabel.Text)
                       Assert.Equal("Bob", m.MP3ArtistLabel.Text)
                       ' b.wav is the second of three names, counted from one.
                       Assert.Equal("File 2 of 3", m.FileIndexLabel.Text)
                       Assert.True(m.StopToolStripMenuItem.Enabled And m.JumpToSpecificTimeToolStripMenuItem.Enabled And m.SeekBar.Enabled)
                       ' Save File As stays disabled for a local file; the Open URL test checks
                       ' that it turns on for an address.
                       Assert.False(m.SaveFileAsToolStripMenuItem.Enabled)
                   End Sub)
            ' Cancel in the Quick Open button's dialog changes nothing.
            App.Answer(app.Modal(Sub() app.Raise(m.QuickOpenButton, "OnClick", EventArgs.Empty), "Open Media File"), Path.Combine(folder, "c.wav"), "Cancel")
            ' Done waits until the Quick Open click has returned after Cancel, so the URL check
            ' sees its final value.
            app.Done()
            Assert.Equal(Path.Combine(folder, "b.wav"), app.Ui(Function() m.WMP.URL))
        End Using
    End Sub

    <Fact>
    Public Sub AFileWithoutTitleShowsItsName()
        Dim folder As String = NewFolder()
        Using app As New App
            ' MakeWav returns the path it wrote, so it goes straight to Open. The file has no INAM
            ' tag, so the title must come from the name: "my_old.song.wav" gives "my old song".
            app.Open(MakeWav(Path.Combine(folder, "my_old.song.wav"), 1))
            Assert.Equal("my old song", app.Ui(Function() app.Main.MP3TitleLabel.Text))
        End Using
    End Sub

    <Fact>
    Public Sub PlayPausesAndStopStopsFromMenusButtonKeyAndTray()
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            ' With no file open, Play must leave the state Undefined.
            app.Raise(m.PlayButton, "OnClick", EventArgs.Empty)
            Assert.Equal(WMPPlayState.wmppsUndefined, app.Ui(Function() m.WMP.playState))
            app.Open(Path.Combine(Album(60), "a.wav"))
            ' Assert.Same below compares against these very image objects, so each check proves
            ' which image the form set.
            Dim gears As JalleRa.Gears = app.Ui(Function() JalleRa.My.MyProject.Forms.Gears)
            ' Open leaves the file playing, so the first Play click pauses it and the menu items
            ' switch back to "&Play".
            app.Ui(Sub() m.PlayToolStripMenuItem.PerformClick())
            app.Ui(Sub()
                       Assert.Equal(WMPPlayState.wmppsPaused, m.WMP.playState)
                       Assert.Equal("Paused", m.StatusLabel.Text)
                       Assert.Equal("&Play", m.PlayToolStripMenuItem.Text)
                       Assert.Equal("&Play", m.PlayToolStripMenuItem1.Text)
                       Assert.Same(gears.NormalPlay.Image, m.PlayButton.Image)
                       Assert.Same(gears.DefaultBuffImage.Image, m.StatusLabel.Image)
                   End Sub)
            ' Space on the main form resumes play.
            app.Key(Keys.Space)
            app.Ui(Sub()
                       Assert.Equal("Playing", m.StatusLabel.Text)
                       Assert.Equal("&Pause", m.PlayToolStripMenuItem.Text)
                       Assert.Same(gears.NormalPause.Image, m.PlayButton.Image)
                       Assert.Same(gears.BuffImage.Image, m.StatusLabel.Image)
                   End Sub)
            ' Raise calls only the one method, so mouse down shows the pressed pause image without
            ' toggling; the separate OnClick then pauses.
            app.Raise(m.PlayButton, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Same(gears.MDownPause.Image, app.Ui(Function() m.PlayButton.Image))
            app.Raise(m.PlayButton, "OnClick", EventArgs.Empty)
            Assert.Equal("Paused", app.Ui(Function() m.StatusLabel.Text))
            app.Ui(Sub() m.PlayToolStripMenuItem1.PerformClick())
            Assert.Equal("Playing", app.Ui(Function() m.StatusLabel.Text))
            app.Ui(Sub() m.StopToolStripMenuItem.PerformClick())
            Assert.Equal("Stopped", app.Ui(Function() m.StatusLabel.Text))
            ' Play resumes first so that the second Stop item has something to stop.
            app.Ui(Sub() m.PlayToolStripMenuItem.PerformClick())
            app.Ui(Sub() m.StopToolStripMenuItem1.PerformClick())
            Assert.Equal(WMPPlayState.wmppsStopped, app.Ui(Function() m.WMP.playState))
        End Using
    End Sub

    <Fact>
    Public Sub ThePlaylistPlaysTheChosenAndNeighbouringFiles()
        Dim folder As String = Album(60)
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            app.Open(Path.Combine(folder, "a.wav"))
            ' All steps run in one call on the program's thread. Setting SelectedIndex to 2 must
            ' play c.wav at once, as the title check expects.
            app.Ui(Sub()
                       Assert.False(m.PlayPreviousFileToolStripMenuItem.Enabled Or m.PreviousToolStripMenuItem.Enabled)
                       m.SmartPlaylist.SelectedIndex = 2
                       Assert.Equal("Third Song", m.MP3TitleLabel.Text)
                       Assert.False(m.PlayNextFileToolStripMenuItem.Enabled Or m.NextToolStripMenuItem.Enabled)
                       ' From c.wav, Previous steps to b.wav ("File 2 of 3") and then to a.wav.
                       m.PlayPreviousFileToolStripMenuItem.PerformClick()
                       Assert.Equal("File 2 of 3", m.FileIndexLabel.Text)
                       m.PreviousToolStripMenuItem.PerformClick()
                       Assert.Equal(Path.Combine(folder, "a.wav"), m.WMP.URL)
                       ' Next twice from a.wav: b.wav, then c.wav.
                       m.NextToolStripMenuItem.PerformClick()
                       m.PlayNextFileToolStripMenuItem.PerformClick()
                       Assert.Equal(Path.Combine(folder, "c.wav"), m.WMP.URL)
                       ' With the selection cleared, Select Current File must find c.wav again
                       ' from the playing file.
                       m.SmartPlaylist.ClearSelected()
                       m.SelectCurrentFileToolStripMenuItem1.PerformClick()
                       Assert.Equal("c.wav", m.SmartPlaylist.SelectedItem)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ShowAllFilesAndRefreshReadTheFolderAgain()
        Dim folder As String = Album(60)
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            app.Open(Path.Combine(folder, "b.wav"))
            app.Ui(Sub()
                       ' Show All Files adds notes.txt, and b.wav stays second because "a.wav" <
                       ' "b.wav" < "c.wav" < "notes.txt". The two Show All Files items must share
                       ' their checked state.
                       m.ShowAllFilesToolStripMenuItem.PerformClick()
                       Assert.True(m.ShowAllFilesToolStripMenuItem1.Checked)
                       Assert.Contains("notes.txt", m.SmartPlaylist.Items.Cast(Of String))
                       Assert.Equal("File 2 of 4", m.FileIndexLabel.Text)
                       m.ShowAllFilesToolStripMenuItem1.PerformClick()
                       Assert.False(m.ShowAllFilesToolStripMenuItem.Checked)
                       Assert.Equal(3, m.SmartPlaylist.Items.Count)
                       ' A file written after the list was read shows only after Refresh: b.wav is
                       ' then second of four.
                       MakeWav(Path.Combine(folder, "d.wav"), 1)
                       m.RefreshToolStripMenuItem1.PerformClick()
                       Assert.Equal("File 2 of 4", m.FileIndexLabel.Text)
                       Assert.True(m.PlayNextFileToolStripMenuItem.Enabled)
                   End Sub)
        End Using
    End Sub

    ' At the end of a file, the checked file order decides what plays.
    <Theory>
    <InlineData("AutoAdvance", "b.wav", WMPPlayState.wmppsPlaying)>
    <InlineData("Repeat", "a.wav", WMPPlayState.wmppsPlaying)>
    <InlineData("DoNotAutoPlay", "a.wav", WMPPlayState.wmppsStopped)>
    Public Sub AtTheEndOfAFileTheFileOrderDecides(ByVal order As String, ByVal plays As String, ByVal state As WMPPlayState)
        ' Half-second files end soon. The player's timer checks every 100 ms and raises MediaEnded
        ' once the position reaches 0.5.
        Dim folder As String = Album(0.5)
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            ' Picks the order item whose Name starts with the given word. The count after the
            ' click shows that exactly one order is checked at a time.
            Dim item As ToolStripMenuItem = app.Ui(Function() m.PlayWhichFileToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Name.StartsWith(order)))
            app.Ui(Sub() item.PerformClick())
            Assert.Equal(1, app.Ui(Function() m.PlayWhichFileToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).Count(Function(i) i.Checked)))
            Dim ended As Integer = 0
            ' The handler is added on the program's thread before Open, and it counts MediaEnded.
            ' The player stops after MediaEnded unless a handler has changed the state, as
            ' AutoAdvance and Repeat do by setting URL.
            app.Ui(Sub() AddHandler m.WMP.PlayStateChange, Sub(sender, e) If e.newState = WMPPlayState.wmppsMediaEnded Then ended += 1)
            app.Open(Path.Combine(folder, "a.wav"))
            ' Until's check runs as a message of its own after the timer tick has finished. It
            ' therefore sees the state after any stop that followed MediaEnded.
            app.Until(Function() ended = 1)
            app.Ui(Sub()
                       Assert.Equal(state, m.WMP.playState)
                       Assert.Equal(Path.Combine(folder, plays), m.WMP.URL)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ShuffleMediaPlaysAFileOfTheList()
        Dim folder As String = Album(0.5)
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            app.Ui(Sub() m.ShuffleMediaToolStripMenuItem.PerformClick())
            ' Checking Shuffle must uncheck AutoAdvance, since only one order is checked.
            Assert.False(app.Ui(Function() m.AutoAdvanceToNextFileToolStripMenuItem.Checked))
            app.Open(Path.Combine(folder, "c.wav"))
            Dim played As New HashSet(Of String)
            ' The handler is added after Open, so c.wav's first Playing is not counted. The set is
            ' written and read only on the program's thread, and it keeps one entry per name, so
            ' Count > 1 means two different files played.
            app.Ui(Sub() AddHandler m.WMP.PlayStateChange, Sub(sender, e) If e.newState = WMPPlayState.wmppsPlaying Then played.Add(Path.GetFileName(m.WMP.URL)))
            app.Until(Function() played.Count > 1)
            Assert.True(played.Count > 1)
            Assert.Subset(New HashSet(Of String) From {"a.wav", "b.wav", "c.wav"}, played)
        End Using
    End Sub
End Class
