Imports System.IO, System.Net

Public Class DownloadForm
    Dim whereToSave As String
    Dim FileURL As String = String.Empty

    Public Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
    Public Delegate Sub DownloadCompleteSafe(ByVal cancelled As Boolean)

    Public Sub DownloadComplete(ByVal cancelled As Boolean)
        btnDownload.Enabled = True
        btnCancel.Enabled = False
        If cancelled = True Then
            StatusLabel.Text = "Cancelled"
            MessageBox.Show("Download Aborted", "Aborted", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            StatusLabel.Text = "Successfully Downloaded"
            MessageBox.Show("Successfully Downloaded!", "Finished Downloading", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        DownloadProgressBar.Value = 0
    End Sub

    Public Sub ChangeTexts(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
        FileSizeLabel.Text = Math.Round(length / 1024, 2) & " KB"
        DownloadBox.Text = FileURL
        StatusLabel.Text = Math.Round(position / 1024, 2) & " KB of " & Math.Round(length / 1024, 2) & "KB (" & percent & "%)"
        If speed = -1 Then
            DownSpeedBox.Text = "(calculating speed...)"
        Else
            DownSpeedBox.Text = Math.Round(speed / 1024, 2) & " KB/s"
        End If
        DownloadProgressBar.Value = percent
    End Sub

    Private Sub btnDownload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDownload.Click
        With SaveFileDialog1
            .FileName = AllFunctions.ConvertHTML(Path.GetFileNameWithoutExtension(FileURL)) & Path.GetExtension(FileURL)
            ' The filter allows only the extension of the player's current URL.
            .Filter = "Media File (*" & Path.GetExtension(MainForm.WMP.URL) & ")|*" & Path.GetExtension(MainForm.WMP.URL)
            .SupportMultiDottedExtensions = True
        End With
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK And SaveFileDialog1.FileName <> "" Then
            Try
                whereToSave = SaveFileDialog1.FileName
                SaveFileDialog1.FileName = ""
                SaveToBox.Text = whereToSave
                btnDownload.Enabled = False
                btnCancel.Enabled = True
                BackgroundWorker1.RunWorkerAsync()
            Catch ex As Exception
                MessageBox.Show("The video you are trying to download does not have a valid URL.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The response and the file are declared here so that the Catch below can close them.
        Dim myResponse As HttpWebResponse = Nothing
        Dim writer As FileStream = Nothing
        Try
            Dim myRequest As HttpWebRequest
            Try
                myRequest = WebRequest.Create(FileURL)
                myResponse = myRequest.GetResponse
            Catch Exp As Exception
                MessageBox.Show("An error occurred while downloading file. Possibly because:" & vbNewLine & "1. File doesn't exist" & vbNewLine & "2. Remote server error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' A failed request is reported as cancelled so the buttons are reset on the UI
                ' thread.
                Me.Invoke(New DownloadCompleteSafe(AddressOf DownloadComplete), True)
                Exit Sub
            End Try
            Dim totalLength As Long = myResponse.ContentLength
            Dim ctSafe As New ChangeTextsSafe(AddressOf ChangeTexts)
            ' DoWork runs on the worker thread, so every control update goes through Invoke to the
            ' form's thread.
            Me.Invoke(ctSafe, totalLength, 0, 0, 0)

            ' FileMode.Create replaces any existing file at the chosen path.
            writer = New FileStream(whereToSave, FileMode.Create)

            Dim byteCheck As New Stopwatch

            Dim downloaded As Integer = 0
            Dim percent As Short = Nothing
            ' A value of -1 means no speed has been measured yet, and ChangeTexts shows
            ' "(calculating speed...)" for it.
            Dim lastSpeed As Double = -1
            Dim speedOutOf As Integer = 0
            Dim speedBytes As Long = 0

            Do While Not BackgroundWorker1.CancellationPending
                byteCheck.Start()
                Dim buffer(4095) As Byte
                Dim bytesDown As Integer = myResponse.GetResponseStream.Read(buffer, 0, 4096)
                downloaded += bytesDown
                ' CLng keeps downloaded * 100 from overflowing Integer once more than about 21 MB
                ' has arrived. For example, 1048576 of 4194304 bytes gives 25. A server that sends no
                ' length (-1) or a length of 0 leaves the percentage at 0.
                If totalLength > 0 Then percent = Math.Round(CLng(downloaded) * 100 / totalLength)
                ' This update is sent before the end-of-stream check so the last call still
                ' reports the full byte count.
                Me.Invoke(ctSafe, totalLength, downloaded, percent, lastSpeed)
                ' Read returns 0 at the end of the response stream, and also when the connection
                ' drops before the length that the server sent has arrived.
                If bytesDown = 0 And downloaded < totalLength Then Throw New IOException("The connection closed before the whole file had arrived.")
                If bytesDown = 0 Then Exit Do
                writer.Write(buffer, 0, bytesDown)
                speedBytes += bytesDown
                byteCheck.Stop()
                speedOutOf += 1
                If speedOutOf >= 5 Then 'calculate the speed only 1 time out of 5
                    ' speedBytes counts what the five reads brought, and the stopwatch has run only
                    ' across those five passes. Speed is in bytes per second, so 20480 bytes in
                    ' 250 ms give 20480 / 0.25 = 81920 B/s, shown as 80 KB/s.
                    lastSpeed = speedBytes / byteCheck.Elapsed.TotalSeconds
                    byteCheck.Reset()
                    speedBytes = 0
                    speedOutOf = 0
                End If
            Loop

            myResponse.GetResponseStream.Close()
            writer.Close()

            ' The loop ends either at end of stream or on cancellation. A cancelled download has
            ' its partial file deleted here, and a failed one in the Catch below.
            If BackgroundWorker1.CancellationPending Then
                File.Delete(whereToSave)
                Me.Invoke(New DownloadCompleteSafe(AddressOf DownloadComplete), True)
                Exit Sub
            End If

            Me.Invoke(New DownloadCompleteSafe(AddressOf DownloadComplete), False)
        Catch ex As Exception
            ' A file still open for writing is a part file: it is closed and deleted, as on a cancel.
            If writer IsNot Nothing AndAlso writer.CanWrite Then
                writer.Close()
                File.Delete(whereToSave)
            End If
            If myResponse IsNot Nothing Then myResponse.Close()
            MessageBox.Show("An unexpected error occured while downloading the requested media!" & vbNewLine & "(Advanced Info: " & ex.Message & ")", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' As with a failed request, the download ends as cancelled so the buttons are reset.
            Me.Invoke(New DownloadCompleteSafe(AddressOf DownloadComplete), True)
        End Try
    End Sub

    Private Sub DownloadForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The download button stays disabled from the start of a download until DownloadComplete
        ' runs.
        If btnDownload.Enabled = False Then
            MessageBox.Show("Please cancel the current download before closing.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.Cancel = True
        Else
            BackgroundWorker1.CancelAsync()
            BackgroundWorker1.Dispose()
        End If
    End Sub

    Private Sub DownloadForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DownloadProgressBar.Value = 0
        DownloadBox.Text = "Pending..."
        SaveToBox.Text = "Pending..."
        FileSizeLabel.Text = "Pending..."
        DownSpeedBox.Text = "Pending..."
        StatusLabel.Text = "Pending..."
        ' The source URL is read once here, so later track changes in the player do not affect
        ' this window.
        FileURL = MainForm.WMP.currentMedia.sourceURL
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        BackgroundWorker1.CancelAsync()
        BackgroundWorker1.Dispose()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        BackgroundWorker1.CancelAsync()
        BackgroundWorker1.Dispose()
        ' A running download is let end first, deleting its part file, as it still updates this form.
        ' Its button stays disabled until DownloadComplete runs. The short sleep keeps the wait from
        ' taking a whole processor while a read is stalled.
        Do While btnDownload.Enabled = False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        ' This is re-enabled so that FormClosing does not block the Close below.
        btnDownload.Enabled = True
        Me.Close()
    End Sub

    Private Sub SaveToBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToBox.TextChanged
        ' The "Pending..." placeholder means no target path has been chosen yet.
        If SaveToBox.Text <> String.Empty And SaveToBox.Text <> "Pending..." Then
            OpenFileLocationButton.Enabled = True
        Else
            OpenFileLocationButton.Enabled = False
        End If
    End Sub

    Private Sub OpenFileLocationButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFileLocationButton.Click
        Try
            ' The /select switch opens the folder with the saved file highlighted. The quotes keep
            ' paths with spaces intact.
            Process.Start("explorer.exe", "/select,""" & whereToSave & """")
        Catch ex As Exception
            If MessageBox.Show("There was an error while trying to open the folder. Possible causes:" & vbNewLine & _
                               "1. Folder does not exist." & vbNewLine & "2. Folder is in use." & vbNewLine & "(Advanced Info: " & ex.Message & ")", _
                               "Error Opening Folder", MessageBoxButtons.OK, MessageBoxIcon.Error) = Windows.Forms.DialogResult.OK Then
                Return
            End If
        End Try
    End Sub

End Class
