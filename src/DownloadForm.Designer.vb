<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DownloadForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DownloadForm))
        Me.DownloadSpeedLabel = New System.Windows.Forms.Label
        Me.FileSizeLabel = New System.Windows.Forms.Label
        Me.DownloadProgressBar = New System.Windows.Forms.ProgressBar
        Me.btnDownload = New System.Windows.Forms.Button
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.DownloadLabel = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SaveToLabel = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.OpenFileLocationButton = New System.Windows.Forms.Button
        Me.DownloadBox = New System.Windows.Forms.TextBox
        Me.FileSizeBox = New System.Windows.Forms.Label
        Me.SaveToBox = New System.Windows.Forms.RichTextBox
        Me.DownSpeedBox = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DownloadSpeedLabel
        '
        Me.DownloadSpeedLabel.AutoSize = True
        Me.DownloadSpeedLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadSpeedLabel.ForeColor = System.Drawing.Color.White
        Me.DownloadSpeedLabel.Location = New System.Drawing.Point(6, 125)
        Me.DownloadSpeedLabel.Name = "DownloadSpeedLabel"
        Me.DownloadSpeedLabel.Size = New System.Drawing.Size(129, 19)
        Me.DownloadSpeedLabel.TabIndex = 6
        Me.DownloadSpeedLabel.Text = "Download Speed:"
        '
        'FileSizeLabel
        '
        Me.FileSizeLabel.AutoSize = True
        Me.FileSizeLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileSizeLabel.Location = New System.Drawing.Point(78, 106)
        Me.FileSizeLabel.Name = "FileSizeLabel"
        Me.FileSizeLabel.Size = New System.Drawing.Size(73, 19)
        Me.FileSizeLabel.TabIndex = 5
        Me.FileSizeLabel.Text = "Pending..."
        Me.ToolTip1.SetToolTip(Me.FileSizeLabel, "File Size")
        '
        'DownloadProgressBar
        '
        Me.DownloadProgressBar.Location = New System.Drawing.Point(13, 165)
        Me.DownloadProgressBar.Name = "DownloadProgressBar"
        Me.DownloadProgressBar.Size = New System.Drawing.Size(495, 15)
        Me.DownloadProgressBar.TabIndex = 3
        '
        'btnDownload
        '
        Me.btnDownload.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownload.Image = CType(resources.GetObject("btnDownload.Image"), System.Drawing.Image)
        Me.btnDownload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDownload.Location = New System.Drawing.Point(191, 203)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(115, 38)
        Me.btnDownload.TabIndex = 0
        Me.btnDownload.Text = "&Download"
        Me.btnDownload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnDownload, "Download File")
        Me.btnDownload.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel.ForeColor = System.Drawing.Color.DarkOrchid
        Me.StatusLabel.Location = New System.Drawing.Point(191, 183)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(317, 17)
        Me.StatusLabel.TabIndex = 4
        Me.StatusLabel.Text = "Pending..."
        Me.ToolTip1.SetToolTip(Me.StatusLabel, "Current File Download Status")
        '
        'DownloadLabel
        '
        Me.DownloadLabel.AutoSize = True
        Me.DownloadLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadLabel.ForeColor = System.Drawing.Color.White
        Me.DownloadLabel.Location = New System.Drawing.Point(6, 28)
        Me.DownloadLabel.Name = "DownloadLabel"
        Me.DownloadLabel.Size = New System.Drawing.Size(104, 19)
        Me.DownloadLabel.TabIndex = 0
        Me.DownloadLabel.Text = "Downloading:"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Title = "Where do you want to save the file?"
        '
        'SaveToLabel
        '
        Me.SaveToLabel.AutoSize = True
        Me.SaveToLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveToLabel.ForeColor = System.Drawing.Color.White
        Me.SaveToLabel.Location = New System.Drawing.Point(6, 59)
        Me.SaveToLabel.Name = "SaveToLabel"
        Me.SaveToLabel.Size = New System.Drawing.Size(64, 19)
        Me.SaveToLabel.TabIndex = 2
        Me.SaveToLabel.Text = "Save to:"
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(312, 203)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 38)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Cancel Download")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.OpenFileLocationButton)
        Me.GroupBox1.Controls.Add(Me.DownloadBox)
        Me.GroupBox1.Controls.Add(Me.FileSizeBox)
        Me.GroupBox1.Controls.Add(Me.SaveToBox)
        Me.GroupBox1.Controls.Add(Me.DownSpeedBox)
        Me.GroupBox1.Controls.Add(Me.DownloadLabel)
        Me.GroupBox1.Controls.Add(Me.SaveToLabel)
        Me.GroupBox1.Controls.Add(Me.FileSizeLabel)
        Me.GroupBox1.Controls.Add(Me.DownloadSpeedLabel)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkOrchid
        Me.GroupBox1.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(495, 147)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Status"
        '
        'OpenFileLocationButton
        '
        Me.OpenFileLocationButton.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenFileLocationButton.Location = New System.Drawing.Point(6, 81)
        Me.OpenFileLocationButton.Name = "OpenFileLocationButton"
        Me.OpenFileLocationButton.Size = New System.Drawing.Size(64, 22)
        Me.OpenFileLocationButton.TabIndex = 9
        Me.OpenFileLocationButton.Text = "Open"
        Me.ToolTip1.SetToolTip(Me.OpenFileLocationButton, "Open Folder")
        Me.OpenFileLocationButton.UseVisualStyleBackColor = True
        '
        'DownloadBox
        '
        Me.DownloadBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DownloadBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DownloadBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.DownloadBox.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadBox.ForeColor = System.Drawing.Color.DarkOrchid
        Me.DownloadBox.Location = New System.Drawing.Point(116, 26)
        Me.DownloadBox.Name = "DownloadBox"
        Me.DownloadBox.ReadOnly = True
        Me.DownloadBox.Size = New System.Drawing.Size(373, 27)
        Me.DownloadBox.TabIndex = 8
        Me.DownloadBox.Text = "Pending..."
        Me.ToolTip1.SetToolTip(Me.DownloadBox, "Download URL")
        '
        'FileSizeBox
        '
        Me.FileSizeBox.AutoSize = True
        Me.FileSizeBox.ForeColor = System.Drawing.Color.White
        Me.FileSizeBox.Location = New System.Drawing.Point(6, 106)
        Me.FileSizeBox.Name = "FileSizeBox"
        Me.FileSizeBox.Size = New System.Drawing.Size(66, 19)
        Me.FileSizeBox.TabIndex = 4
        Me.FileSizeBox.Text = "File Size:"
        '
        'SaveToBox
        '
        Me.SaveToBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SaveToBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SaveToBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveToBox.DetectUrls = False
        Me.SaveToBox.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveToBox.ForeColor = System.Drawing.Color.DarkOrchid
        Me.SaveToBox.Location = New System.Drawing.Point(76, 59)
        Me.SaveToBox.Name = "SaveToBox"
        Me.SaveToBox.ReadOnly = True
        Me.SaveToBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.SaveToBox.Size = New System.Drawing.Size(413, 44)
        Me.SaveToBox.TabIndex = 3
        Me.SaveToBox.Text = "Pending..."
        Me.ToolTip1.SetToolTip(Me.SaveToBox, "Directory to Save")
        '
        'DownSpeedBox
        '
        Me.DownSpeedBox.AutoSize = True
        Me.DownSpeedBox.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownSpeedBox.Location = New System.Drawing.Point(141, 125)
        Me.DownSpeedBox.Name = "DownSpeedBox"
        Me.DownSpeedBox.Size = New System.Drawing.Size(73, 19)
        Me.DownSpeedBox.TabIndex = 7
        Me.DownSpeedBox.Text = "Pending..."
        Me.ToolTip1.SetToolTip(Me.DownSpeedBox, "Download Speed")
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Red
        Me.RichTextBox1.Location = New System.Drawing.Point(13, 186)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox1.Size = New System.Drawing.Size(172, 53)
        Me.RichTextBox1.TabIndex = 8
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CloseButton.Image = CType(resources.GetObject("CloseButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(413, 203)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(95, 38)
        Me.CloseButton.TabIndex = 9
        Me.CloseButton.Text = "Clos&e"
        Me.CloseButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.CloseButton, "Cancel & Close Window")
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'DownloadForm
        '
        Me.AcceptButton = Me.btnDownload
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.JalleRa.My.Resources.Resources.Word_Small
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(520, 253)
        Me.ControlBox = False
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.DownloadProgressBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DownloadForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Download Media"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DownloadSpeedLabel As System.Windows.Forms.Label
    Friend WithEvents FileSizeLabel As System.Windows.Forms.Label
    Friend WithEvents DownloadProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents DownloadLabel As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveToLabel As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DownSpeedBox As System.Windows.Forms.Label
    Friend WithEvents SaveToBox As System.Windows.Forms.RichTextBox
    Friend WithEvents FileSizeBox As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents DownloadBox As System.Windows.Forms.TextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileLocationButton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
