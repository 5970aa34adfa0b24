Imports System.IO
Imports WMPLib

' Issue: seek bar, time display, fast forward/reverse, replay, jump to a time.
Public Class TimeTests
    ' A player with a paused WAV file of 200 seconds, at the given position.
    Private Shared Function Paused(ByVal app As App, ByVal position As Double) As JalleRa.MainForm
        ' Opens a 200-second WAV written into a fresh folder, pauses it, then sets the position.
        ' The file is paused first so that the position stays where it was put while the checks
        ' run.
        Dim m As JalleRa.MainForm = app.Main
        app.Open(MakeWav(Path.Combine(NewFolder(), "long.wav"), 200))
        app.Ui(Sub()
                   m.WMP.Ctlcontrols.pause()
                   m.WMP.Ctlcontrols.currentPosition = position
               End Sub)
        Return m
    End Function

    <Fact>
    Public Sub TheTimerShowsTheTimePlayedAndLeft()
        Using app As New App
            app.Ui(Sub()
                       Assert.False(app.Main.SeekBar.Enabled)
                       Assert.Equal("00:00:00", app.Main.DurationLabel.Text)
                   End Sub)
            Dim m As JalleRa.MainForm = Paused(app, 65)
            ' The labels only change on the form's timer, so the test waits for them rather than
            ' reading them at once.
            app.Until(Function() m.DurationLabel.Text = "1:05")
            app.Ui(Sub()
                       ' The time left is 200 - 65 = 135 s, shown as -2:15. The bar runs 0 to 1000
                       ' over the whole file, so 65 / 200 * 1000 = 325.
                       Assert.Equal("-2:15", m.TimeLeftLabel.Text)
                       Assert.Equal(325, m.SeekBar.Value)
                       Assert.Equal("Now Playing (1:05)", m.NowPlayingToolStripMenuItem.Text)
                       ' The timer's own move of the bar does not seek.
                       Assert.Equal(65, m.WMP.Ctlcontrols.currentPosition)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub MovingTheSeekBarByHandSeeks()
        Using app As New App
            Dim m As JalleRa.MainForm = Paused(app, 0)
            ' Setting the value alone does not seek, as the test above shows, so OnScroll is
            ' raised to stand for a hand move. Bar 500 maps to 500 / 1000 * 200 = 100 s, shown as
            ' 1:40.
            app.Ui(Sub() m.SeekBar.Value = 500)
            app.Raise(m.SeekBar, "OnScroll", EventArgs.Empty)
            app.Ui(Sub()
                       Assert.Equal(100, m.WMP.Ctlcontrols.currentPosition)
                       Assert.Equal("1:40", m.DurationLabel.Text)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub FastForwardAndReverseStopAtTheEnds()
        Using app As New App
            Dim m As JalleRa.MainForm = app.Main
            Dim gears As JalleRa.Gears = app.Ui(Function() JalleRa.My.MyProject.Forms.Gears)
            ' With no file open, Next shows the disabled forward image. Once a file is paused at
            ' 10 s, Previous shows the enabled reverse image.
            Assert.Same(app.Ui(Function() gears.FDisabledImg.Image), app.Ui(Function() m.NextButton.Image))
            Paused(app, 10)
            Assert.Same(app.Ui(Function() gears.REnabledImg.Image), app.Ui(Function() m.PreviousButton.Image))
            ' Each step moves 5 s: 10 → 15 by the menu, then the Left key and a Previous click
            ' bring it back down to 5.
            app.Ui(Sub() m.FastForwardToolStripMenuItem.PerformClick())
            Assert.Equal(15, app.Ui(Function() m.WMP.Ctlcontrols.currentPosition))
            app.Key(Keys.Left)
            app.Raise(m.PreviousButton, "OnClick", EventArgs.Empty)
            Assert.Equal(5, app.Ui(Function() m.WMP.Ctlcontrols.currentPosition))
            ' A reverse from 5 s stops at the start (0) rather than going negative. A forward from
            ' 197 s stops at the 200 s end.
            app.Ui(Sub() m.FastReverseToolStripMenuItem.PerformClick())
            Assert.Equal(0, app.Ui(Function() m.WMP.Ctlcontrols.currentPosition))
            app.Ui(Sub() m.WMP.Ctlcontrols.currentPosition = 197)
            ' Pressing the mouse on Next swaps in its pressed image before the click arrives.
            app.Raise(m.NextButton, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Same(app.Ui(Function() gears.MDownForward.Image), app.Ui(Function() m.NextButton.Image))
            app.Raise(m.NextButton, "OnClick", EventArgs.Empty)
            Assert.Equal(200, app.Ui(Function() m.WMP.Ctlcontrols.currentPosition))
            app.Ui(Sub() m.WMP.Ctlcontrols.currentPosition = 150)
            ' The Right key is a forward step too: 150 → 155.
            app.Key(Keys.Right)
            Assert.Equal(155, app.Ui(Function() m.WMP.Ctlcontrols.currentPosition))
        End Using
    End Sub

    <Fact>
    Public Sub ReplayPlaysTheFileFromItsStart()
        Using app As New App
            Dim m As JalleRa.MainForm = Paused(app, 120)
            app.Ui(Sub()
                       ' Replay starts playing again from the start. The bound is under 1 s rather
                       ' than exactly 0 because the file is already playing when it is read.
                       m.ReplayFileToolStripMenuItem.PerformClick()
                       Assert.Equal(WMPPlayState.wmppsPlaying, m.WMP.playState)
                       Assert.True(m.WMP.Ctlcontrols.currentPosition < 1)
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' "1:30" is 90 s and is inside the file. An empty answer leaves 20 s and shows no message.
    ''' "1:xx" cannot be read, and "9:00" (540 s) is past the 200 s end, so both show a message
    ''' naming the answer and leave 20 s.
    ''' </summary>
    <Theory>
    <InlineData("1:30", 90.0, False)>
    <InlineData("", 20.0, False)>
    <InlineData("1:xx", 20.0, True)>
    <InlineData("9:00", 20.0, True)>
    Public Sub JumpToSpecificTimeMovesOnlyToATimeWithinTheMedia(ByVal answer As String, ByVal position As Double, ByVal complains As Boolean)
        Using app As New App
            Dim m As JalleRa.MainForm = Paused(app, 20)
            App.Answer(app.Modal(Sub() m.JumpToSpecificTimeToolStripMenuItem.PerformClick(), "Jump To Specific Time"), answer, "OK")
            If complains Then
                ' Only bad answers bring up a second window with the same title; its text must
                ' quote what was typed.
                Assert.Contains(answer, app.Dismiss("Jump To Specific Time"))
            End If
            app.Done()
            Assert.Equal(position, app.Ui(Function() m.WMP.Ctlcontrols.currentPosition))
        End Using
    End Sub

    ''' <summary>
    ''' 3725.4 s is 1 h 2 min 5 s, so it shows as "1:02:05". 119.6 s shows as "2:00", so fractions
    ''' are rounded, not cut. Zero hours are dropped, but one minute digit always stays, as in
    ''' "0:45" and "0:00".
    ''' </summary>
    <Theory>
    <InlineData(3725.4, "1:02:05")>
    <InlineData(65, "1:05")>
    <InlineData(119.6, "2:00")>
    <InlineData(45, "0:45")>
    <InlineData(0, "0:00")>
    Public Sub TheLabelsShowTimesWithoutLeadingZeros(ByVal seconds As Double, ByVal shown As String)
        Assert.Equal(shown, JalleRa.AllFunctions.RemoveZero(JalleRa.AllFunctions.ConvertToTime(seconds)))
    End Sub
End Class
