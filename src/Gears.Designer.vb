<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gears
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gears))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.MDownPause = New System.Windows.Forms.PictureBox
        Me.NormalPause = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.DisabledDotPicBox = New System.Windows.Forms.PictureBox
        Me.BuffImage = New System.Windows.Forms.PictureBox
        Me.DefaultBuffImage = New System.Windows.Forms.PictureBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.DisabledPlay = New System.Windows.Forms.PictureBox
        Me.MDownPlay = New System.Windows.Forms.PictureBox
        Me.NormalPlay = New System.Windows.Forms.PictureBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.NotExistsImage = New System.Windows.Forms.PictureBox
        Me.ExistsImage = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FEnabledImg = New System.Windows.Forms.PictureBox
        Me.REnabledImg = New System.Windows.Forms.PictureBox
        Me.FDisabledImg = New System.Windows.Forms.PictureBox
        Me.RDisabledImg = New System.Windows.Forms.PictureBox
        Me.MDownForward = New System.Windows.Forms.PictureBox
        Me.MDownPrevious = New System.Windows.Forms.PictureBox
        Me.GroupBox5.SuspendLayout()
        CType(Me.MDownPause, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NormalPause, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DisabledDotPicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BuffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultBuffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DisabledPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDownPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NormalPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.NotExistsImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExistsImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.FEnabledImg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.REnabledImg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FDisabledImg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RDisabledImg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDownForward, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MDownPrevious, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.MDownPause)
        Me.GroupBox5.Controls.Add(Me.NormalPause)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 95)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(108, 70)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Pause Buttons"
        '
        'MDownPause
        '
        Me.MDownPause.Image = CType(resources.GetObject("MDownPause.Image"), System.Drawing.Image)
        Me.MDownPause.Location = New System.Drawing.Point(52, 19)
        Me.MDownPause.Name = "MDownPause"
        Me.MDownPause.Size = New System.Drawing.Size(40, 40)
        Me.MDownPause.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDownPause.TabIndex = 7
        Me.MDownPause.TabStop = False
        '
        'NormalPause
        '
        Me.NormalPause.Image = CType(resources.GetObject("NormalPause.Image"), System.Drawing.Image)
        Me.NormalPause.Location = New System.Drawing.Point(6, 19)
        Me.NormalPause.Name = "NormalPause"
        Me.NormalPause.Size = New System.Drawing.Size(40, 40)
        Me.NormalPause.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NormalPause.TabIndex = 5
        Me.NormalPause.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.DisabledDotPicBox)
        Me.GroupBox3.Controls.Add(Me.BuffImage)
        Me.GroupBox3.Controls.Add(Me.DefaultBuffImage)
        Me.GroupBox3.Location = New System.Drawing.Point(126, 95)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(165, 70)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dots"
        '
        'DisabledDotPicBox
        '
        Me.DisabledDotPicBox.Image = CType(resources.GetObject("DisabledDotPicBox.Image"), System.Drawing.Image)
        Me.DisabledDotPicBox.Location = New System.Drawing.Point(74, 19)
        Me.DisabledDotPicBox.Name = "DisabledDotPicBox"
        Me.DisabledDotPicBox.Size = New System.Drawing.Size(24, 24)
        Me.DisabledDotPicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.DisabledDotPicBox.TabIndex = 0
        Me.DisabledDotPicBox.TabStop = False
        '
        'BuffImage
        '
        Me.BuffImage.Image = CType(resources.GetObject("BuffImage.Image"), System.Drawing.Image)
        Me.BuffImage.Location = New System.Drawing.Point(40, 19)
        Me.BuffImage.Name = "BuffImage"
        Me.BuffImage.Size = New System.Drawing.Size(18, 15)
        Me.BuffImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BuffImage.TabIndex = 1
        Me.BuffImage.TabStop = False
        '
        'DefaultBuffImage
        '
        Me.DefaultBuffImage.Image = CType(resources.GetObject("DefaultBuffImage.Image"), System.Drawing.Image)
        Me.DefaultBuffImage.Location = New System.Drawing.Point(6, 19)
        Me.DefaultBuffImage.Name = "DefaultBuffImage"
        Me.DefaultBuffImage.Size = New System.Drawing.Size(24, 24)
        Me.DefaultBuffImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.DefaultBuffImage.TabIndex = 0
        Me.DefaultBuffImage.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.DisabledPlay)
        Me.GroupBox4.Controls.Add(Me.MDownPlay)
        Me.GroupBox4.Controls.Add(Me.NormalPlay)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(171, 77)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Play Buttons"
        '
        'DisabledPlay
        '
        Me.DisabledPlay.Image = CType(resources.GetObject("DisabledPlay.Image"), System.Drawing.Image)
        Me.DisabledPlay.Location = New System.Drawing.Point(114, 19)
        Me.DisabledPlay.Name = "DisabledPlay"
        Me.DisabledPlay.Size = New System.Drawing.Size(48, 48)
        Me.DisabledPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DisabledPlay.TabIndex = 4
        Me.DisabledPlay.TabStop = False
        '
        'MDownPlay
        '
        Me.MDownPlay.Image = CType(resources.GetObject("MDownPlay.Image"), System.Drawing.Image)
        Me.MDownPlay.Location = New System.Drawing.Point(60, 19)
        Me.MDownPlay.Name = "MDownPlay"
        Me.MDownPlay.Size = New System.Drawing.Size(48, 48)
        Me.MDownPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDownPlay.TabIndex = 3
        Me.MDownPlay.TabStop = False
        '
        'NormalPlay
        '
        Me.NormalPlay.Image = CType(resources.GetObject("NormalPlay.Image"), System.Drawing.Image)
        Me.NormalPlay.Location = New System.Drawing.Point(6, 19)
        Me.NormalPlay.Name = "NormalPlay"
        Me.NormalPlay.Size = New System.Drawing.Size(48, 48)
        Me.NormalPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NormalPlay.TabIndex = 0
        Me.NormalPlay.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.NotExistsImage)
        Me.GroupBox8.Controls.Add(Me.ExistsImage)
        Me.GroupBox8.Location = New System.Drawing.Point(189, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(102, 77)
        Me.GroupBox8.TabIndex = 8
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "File Exists"
        '
        'NotExistsImage
        '
        Me.NotExistsImage.Image = CType(resources.GetObject("NotExistsImage.Image"), System.Drawing.Image)
        Me.NotExistsImage.Location = New System.Drawing.Point(39, 19)
        Me.NotExistsImage.Name = "NotExistsImage"
        Me.NotExistsImage.Size = New System.Drawing.Size(27, 27)
        Me.NotExistsImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.NotExistsImage.TabIndex = 1
        Me.NotExistsImage.TabStop = False
        '
        'ExistsImage
        '
        Me.ExistsImage.Image = CType(resources.GetObject("ExistsImage.Image"), System.Drawing.Image)
        Me.ExistsImage.Location = New System.Drawing.Point(6, 19)
        Me.ExistsImage.Name = "ExistsImage"
        Me.ExistsImage.Size = New System.Drawing.Size(27, 27)
        Me.ExistsImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ExistsImage.TabIndex = 0
        Me.ExistsImage.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MDownForward)
        Me.GroupBox1.Controls.Add(Me.MDownPrevious)
        Me.GroupBox1.Controls.Add(Me.FEnabledImg)
        Me.GroupBox1.Controls.Add(Me.REnabledImg)
        Me.GroupBox1.Controls.Add(Me.FDisabledImg)
        Me.GroupBox1.Controls.Add(Me.RDisabledImg)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 171)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(144, 132)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Forward/Reverse Buttons"
        '
        'FEnabledImg
        '
        Me.FEnabledImg.Image = CType(resources.GetObject("FEnabledImg.Image"), System.Drawing.Image)
        Me.FEnabledImg.Location = New System.Drawing.Point(42, 55)
        Me.FEnabledImg.Name = "FEnabledImg"
        Me.FEnabledImg.Size = New System.Drawing.Size(30, 30)
        Me.FEnabledImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FEnabledImg.TabIndex = 3
        Me.FEnabledImg.TabStop = False
        '
        'REnabledImg
        '
        Me.REnabledImg.Image = CType(resources.GetObject("REnabledImg.Image"), System.Drawing.Image)
        Me.REnabledImg.Location = New System.Drawing.Point(6, 55)
        Me.REnabledImg.Name = "REnabledImg"
        Me.REnabledImg.Size = New System.Drawing.Size(30, 30)
        Me.REnabledImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.REnabledImg.TabIndex = 2
        Me.REnabledImg.TabStop = False
        '
        'FDisabledImg
        '
        Me.FDisabledImg.Image = CType(resources.GetObject("FDisabledImg.Image"), System.Drawing.Image)
        Me.FDisabledImg.Location = New System.Drawing.Point(42, 19)
        Me.FDisabledImg.Name = "FDisabledImg"
        Me.FDisabledImg.Size = New System.Drawing.Size(30, 30)
        Me.FDisabledImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FDisabledImg.TabIndex = 1
        Me.FDisabledImg.TabStop = False
        '
        'RDisabledImg
        '
        Me.RDisabledImg.Image = CType(resources.GetObject("RDisabledImg.Image"), System.Drawing.Image)
        Me.RDisabledImg.Location = New System.Drawing.Point(6, 19)
        Me.RDisabledImg.Name = "RDisabledImg"
        Me.RDisabledImg.Size = New System.Drawing.Size(30, 30)
        Me.RDisabledImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.RDisabledImg.TabIndex = 0
        Me.RDisabledImg.TabStop = False
        '
        'MDownForward
        '
        Me.MDownForward.Image = CType(resources.GetObject("MDownForward.Image"), System.Drawing.Image)
        Me.MDownForward.Location = New System.Drawing.Point(42, 91)
        Me.MDownForward.Name = "MDownForward"
        Me.MDownForward.Size = New System.Drawing.Size(30, 30)
        Me.MDownForward.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MDownForward.TabIndex = 5
        Me.MDownForward.TabStop = False
        '
        'MDownPrevious
        '
        Me.MDownPrevious.Image = CType(resources.GetObject("MDownPrevious.Image"), System.Drawing.Image)
        Me.MDownPrevious.Location = New System.Drawing.Point(6, 91)
        Me.MDownPrevious.Name = "MDownPrevious"
        Me.MDownPrevious.Size = New System.Drawing.Size(30, 30)
        Me.MDownPrevious.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MDownPrevious.TabIndex = 4
        Me.MDownPrevious.TabStop = False
        '
        'Gears
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(298, 380)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Gears"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Gears"
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.MDownPause, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NormalPause, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DisabledDotPicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BuffImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultBuffImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DisabledPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDownPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NormalPlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.NotExistsImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExistsImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.FEnabledImg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.REnabledImg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FDisabledImg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RDisabledImg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDownForward, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDownPrevious, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents MDownPause As System.Windows.Forms.PictureBox
    Friend WithEvents NormalPause As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DisabledDotPicBox As System.Windows.Forms.PictureBox
    Friend WithEvents BuffImage As System.Windows.Forms.PictureBox
    Friend WithEvents DefaultBuffImage As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DisabledPlay As System.Windows.Forms.PictureBox
    Friend WithEvents MDownPlay As System.Windows.Forms.PictureBox
    Friend WithEvents NormalPlay As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents NotExistsImage As System.Windows.Forms.PictureBox
    Friend WithEvents ExistsImage As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FEnabledImg As System.Windows.Forms.PictureBox
    Friend WithEvents REnabledImg As System.Windows.Forms.PictureBox
    Friend WithEvents FDisabledImg As System.Windows.Forms.PictureBox
    Friend WithEvents RDisabledImg As System.Windows.Forms.PictureBox
    Friend WithEvents MDownForward As System.Windows.Forms.PictureBox
    Friend WithEvents MDownPrevious As System.Windows.Forms.PictureBox
End Class
