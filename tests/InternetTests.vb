Imports System.IO
Imports WMPLib

' Issue: Open URL, and Save File As through DownloadForm.
Public Class InternetTests
    ''' <summary>
    ''' Answers the Open URL dialog with the address and presses OK. Done then waits until the menu
    ''' click that Modal started has returned, so the checks that follow see the state the click
    ''' left behind.
    ''' </summary>
    Private Shared Sub OpenUrl(ByVal app As App, ByVal address As String)
        App.Answer(app.Modal(Sub() app.Main.OpenURLToolStripMenuItem.PerformClick(), "Open URL"), address, "OK")
        app.Done()
    End Sub

    <Fact>
    Public Sub OpenUrlPlaysTheAddressWithItsDecodedTitle()
        ' Two cases are checked. An empty answer must leave URL empty. An encoded address must be
        ' kept as typed in URL, while the title label shows it decoded without its extension:
        ' "my%20song.wav" gives "my song".
        Using server As New WebServer, app As New App
            Dim m As JalleRa.MainForm = app.Main
            OpenUrl(app, "")
            Assert.Equal(String.Empty, app.Ui(Function() m.WMP.URL))
            OpenUrl(app, server.Address & "my%20song.wav")
            app.Ui(Sub()
                       Assert.Equal(server.Address & "my%20song.wav", m.WMP.URL)
                       Assert.Equal(WMPPlayState.wmppsPlaying, m.WMP.playState)
                       Assert.Equal("my song", m.MP3TitleLabel.Text)
                       Assert.Equal("Internet", m.FolderLabel.Text)
                       Assert.True(m.SaveFileAsToolStripMenuItem.Enabled And m.StopToolStripMenuItem.Enabled)
                   End Sub)
        End Using
    End Sub

    ' Opens the address, then Save File As, and answers the save dialog with the target.
    Private Shared Function Download(ByVal app As App, ByVal address As String, ByVal target As String) As JalleRa.DownloadForm
        OpenUrl(app, address)
        ' The Save File As click does not return while the download window is open modally, so
        ' Done is not called here. Callers press CloseButton first and only then wait on Done.
        Dim saver As JalleRa.DownloadForm = app.Modal(Sub() app.Main.SaveFileAsToolStripMenuItem.PerformClick(), "Download Media")
        ' Each Modal adds one to the busy count until its click returns. The count falls to zero
        ' only once the save dialog's click and the Save File As click have both ended.
        App.Answer(app.Modal(Sub() saver.btnDownload.PerformClick(), "Where do you want to save the file?"), target, "Save")
        Return saver
    End Function

    <Fact>
    Public Sub SaveFileAsDownloadsThePlayingAddress()
        ' VB array bounds are upper indexes, so this is 300001 bytes. The fixed seed 7 gives the
        ' same bytes on every run.
        Dim body(300000) As Byte
        Call New Random(7).NextBytes(body)
        Dim target As String = Path.Combine(NewFolder(), "saved.wav")
        Using server As New WebServer, app As New App
            server.Files("/my%20song.wav") = body
            Dim saver As JalleRa.DownloadForm = Download(app, server.Address & "my%20song.wav", target)
            ' Dismiss waits for the finish box, reads its text and closes it. The byte comparison
            ' therefore runs only after the form has reported success.
            Assert.Equal("Successfully Downloaded!", app.Dismiss("Finished Downloading"))
            Assert.Equal(body, File.ReadAllBytes(target))
            saver.Invoke(Sub()
                             Assert.Equal("Successfully Downloaded", saver.StatusLabel.Text)
                             Assert.Equal(server.Address & "my%20song.wav", saver.DownloadBox.Text)
                             Assert.Equal(target, saver.SaveToBox.Text)
                         End Sub)
            ' Open calls explorer.exe, whose stand-in stubs/explorer.exe prints the path.
            Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs")) & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
            ' BeginInvoke keeps the test thread free if the click opens a modal box. The empty
            ' Invoke after it queues behind the click, or is served by that box's own loop. Either
            ' way it returns, and the check for an error box then runs.
            saver.BeginInvoke(Sub() saver.OpenFileLocationButton.PerformClick())
            saver.Invoke(Sub() Return)
            Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) f.Text = "Error Opening Folder")
            ' Closing the download window ends its modal loop, which lets the Save File As click
            ' return; Done waits for that.
            saver.Invoke(Sub() saver.CloseButton.PerformClick())
            app.Done()
            ' A server that sends no length is downloaded whole as well.
            server.Chunked = True
            ' The target becomes "saved.wav2", a new file, so the first download cannot satisfy
            ' this comparison.
            saver = Download(app, server.Address & "my%20song.wav", target & "2")
            Assert.Equal("Successfully Downloaded!", app.Dismiss("Finished Downloading"))
            Assert.Equal(body, File.ReadAllBytes(target & "2"))
            saver.Invoke(Sub() saver.CloseButton.PerformClick())
            app.Done()
        End Using
    End Sub

    ''' <summary>
    ''' Runs twice: False cancels with btnCancel, True closes the window while the download is still
    ''' running.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub CancelOrCloseDeletesThePartFile(ByVal closes As Boolean)
        Dim target As String = Path.Combine(NewFolder(), "part.wav")
        Using server As New WebServer, app As New App
            ' New Byte(3000000) {} is 3,000,001 zero bytes. Served slowly, it keeps the download
            ' running while the test acts.
            server.Files("/big.wav") = New Byte(3000000) {}
            server.Slow = True
            Dim saver As JalleRa.DownloadForm = Download(app, server.Address & "big.wav", target)
            ' The cancel is sent only once the target exists and holds some bytes, so it lands in
            ' the middle of the download.
            App.WaitFor(Function() If(File.Exists(target) AndAlso New FileInfo(target).Length > 0, "", Nothing))
            If closes Then
                ' Close cancels the download, lets it end, and then closes the window. Under Mono
                ' the button's DialogResult first asks the window to close, which it refuses.
                saver.BeginInvoke(Sub() saver.CloseButton.PerformClick())
                ' The refused close brings up an "Error" box that speaks of cancelling the current
                ' download. It is dismissed here, and the Aborted box is awaited next.
                Assert.Contains("cancel the current download", app.Dismiss("Error"))
            Else
                saver.Invoke(Sub() saver.btnCancel.PerformClick())
            End If
            Assert.Equal("Download Aborted", app.Dismiss("Aborted"))
            ' An aborted download must leave no part of the target file behind.
            Assert.False(File.Exists(target))
            ' Only the cancel case still has the window open; in the close case the window has
            ' already closed itself.
            If Not closes Then saver.Invoke(Sub() saver.CloseButton.PerformClick())
            app.Done()
            ' Once everything has ended, no "Error" box may still be open.
            Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) f.Text = "Error")
        End Using
    End Sub

    ' An address that does not exist, or a server that drops the connection halfway.
    <Theory>
    <InlineData(False, "File doesn't exist")>
    <InlineData(True, "unexpected error")>
    Public Sub AFailedDownloadShowsTheErrorAndEndsAsAborted(ByVal drops As Boolean, ByVal told As String)
        Dim target As String = Path.Combine(NewFolder(), "media.wav")
        Using server As New WebServer, app As New App
            ' With drops, the file exists so that the server can cut it off halfway. Without
            ' drops, nothing is served at that path, which the InlineData pairs with "File doesn't
            ' exist".
            If drops Then server.Files("/media.wav") = New Byte(300000) {}
            server.Drops = drops
            Dim saver As JalleRa.DownloadForm = Download(app, server.Address & "media.wav", target)
            ' The error box comes first; after it the download ends with the Aborted box, whose
            ' text is not checked here.
            Assert.Contains(told, app.Dismiss("Error"))
            app.Dismiss("Aborted")
            Assert.False(File.Exists(target))
            saver.Invoke(Sub() saver.CloseButton.PerformClick())
            app.Done()
        End Using
    End Sub
End Class
