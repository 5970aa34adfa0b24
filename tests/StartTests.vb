''' <summary>
''' Starts the program and checks that the main window has its title and icon, that the play button
''' starts with the disabled play image, and that the download form has its background image and
''' some text.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub TheProgramOpensItsMainWindowWithItsResources()
        Using app As New App
            Assert.Equal("ZalmeRix Player", app.Main.Text)
            Assert.NotNull(app.Ui(Function() app.Main.Icon))
            Assert.NotNull(app.Ui(Function() JalleRa.My.MyProject.Forms.Gears.NormalPlay.Image))
            Assert.Same(app.Ui(Function() JalleRa.My.MyProject.Forms.Gears.DisabledPlay.Image), app.Ui(Function() app.Main.PlayButton.Image))
            Using download As New JalleRa.DownloadForm
                Assert.NotNull(download.BackgroundImage)
                Assert.NotEqual(String.Empty, download.RichTextBox1.Text)
            End Using
        End Using
    End Sub
End Class
