Partial Class AddFileForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddFileForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbConvertTo = New System.Windows.Forms.ComboBox()
        Me.lblConvert = New System.Windows.Forms.Label()
        Me.lblOutputFile = New System.Windows.Forms.Label()
        Me.lblSourceFile = New System.Windows.Forms.Label()
        Me.txtSave = New System.Windows.Forms.TextBox()
        Me.txtOpen = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.lblLow = New System.Windows.Forms.Label()
        Me.lblHigh = New System.Windows.Forms.Label()
        Me.trkQuality = New System.Windows.Forms.TrackBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblQuality = New System.Windows.Forms.Label()
        Me.chkMout = New System.Windows.Forms.CheckBox()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grpProperties = New System.Windows.Forms.GroupBox()
        Me.cmbAudioChannels = New System.Windows.Forms.ComboBox()
        Me.lblAudioChannels = New System.Windows.Forms.Label()
        Me.cmbAudioSamplerate = New System.Windows.Forms.ComboBox()
        Me.lblAudioSamplerate = New System.Windows.Forms.Label()
        Me.cmbAudioBitrate = New System.Windows.Forms.ComboBox()
        Me.lblAudioBitrate = New System.Windows.Forms.Label()
        Me.cmbAudioCodec = New System.Windows.Forms.ComboBox()
        Me.lblAudioCodec = New System.Windows.Forms.Label()
        Me.cmbVideoCodec = New System.Windows.Forms.ComboBox()
        Me.lblVideoCodec = New System.Windows.Forms.Label()
        Me.cmbVideoFramerate = New System.Windows.Forms.ComboBox()
        Me.lblVideoFramerate = New System.Windows.Forms.Label()
        Me.cmbVideoBitrate = New System.Windows.Forms.ComboBox()
        Me.lblVideoBitrate = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.trkQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.grpProperties.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbConvertTo)
        Me.GroupBox1.Controls.Add(Me.lblConvert)
        Me.GroupBox1.Location = New System.Drawing.Point(70, 11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(356, 67)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cmbConvertTo
        '
        Me.cmbConvertTo.Font = New System.Drawing.Font("Segoe UI", 10.2!)
        Me.cmbConvertTo.FormattingEnabled = True
        Me.cmbConvertTo.Location = New System.Drawing.Point(94, 22)
        Me.cmbConvertTo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cmbConvertTo.Name = "cmbConvertTo"
        Me.cmbConvertTo.Size = New System.Drawing.Size(243, 27)
        Me.cmbConvertTo.TabIndex = 1
        '
        'lblConvert
        '
        Me.lblConvert.AutoSize = True
        Me.lblConvert.Font = New System.Drawing.Font("Segoe UI", 9.2!)
        Me.lblConvert.Location = New System.Drawing.Point(7, 26)
        Me.lblConvert.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblConvert.Name = "lblConvert"
        Me.lblConvert.Size = New System.Drawing.Size(72, 17)
        Me.lblConvert.TabIndex = 0
        Me.lblConvert.Text = "Convert to:"
        '
        'lblOutputFile
        '
        Me.lblOutputFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblOutputFile.AutoSize = True
        Me.lblOutputFile.Font = New System.Drawing.Font("Segoe UI", 9.2!)
        Me.lblOutputFile.ForeColor = System.Drawing.Color.Black
        Me.lblOutputFile.Location = New System.Drawing.Point(26, 145)
        Me.lblOutputFile.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblOutputFile.Name = "lblOutputFile"
        Me.lblOutputFile.Size = New System.Drawing.Size(74, 17)
        Me.lblOutputFile.TabIndex = 11
        Me.lblOutputFile.Text = "Output File:"
        '
        'lblSourceFile
        '
        Me.lblSourceFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblSourceFile.AutoSize = True
        Me.lblSourceFile.Font = New System.Drawing.Font("Segoe UI", 9.2!)
        Me.lblSourceFile.ForeColor = System.Drawing.Color.Black
        Me.lblSourceFile.Location = New System.Drawing.Point(26, 106)
        Me.lblSourceFile.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSourceFile.Name = "lblSourceFile"
        Me.lblSourceFile.Size = New System.Drawing.Size(74, 17)
        Me.lblSourceFile.TabIndex = 10
        Me.lblSourceFile.Text = "Source File:"
        '
        'txtSave
        '
        Me.txtSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSave.Location = New System.Drawing.Point(134, 145)
        Me.txtSave.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtSave.Name = "txtSave"
        Me.txtSave.Size = New System.Drawing.Size(237, 20)
        Me.txtSave.TabIndex = 9
        '
        'txtOpen
        '
        Me.txtOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtOpen.Location = New System.Drawing.Point(134, 106)
        Me.txtOpen.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtOpen.Name = "txtOpen"
        Me.txtOpen.Size = New System.Drawing.Size(237, 20)
        Me.txtOpen.TabIndex = 8
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.btnSave.ForeColor = System.Drawing.Color.Maroon
        Me.btnSave.Location = New System.Drawing.Point(375, 141)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 27)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.btnOpen.ForeColor = System.Drawing.Color.Black
        Me.btnOpen.Location = New System.Drawing.Point(375, 102)
        Me.btnOpen.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(64, 27)
        Me.btnOpen.TabIndex = 6
        Me.btnOpen.Text = "Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'lblLow
        '
        Me.lblLow.AutoSize = True
        Me.lblLow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblLow.ForeColor = System.Drawing.Color.Black
        Me.lblLow.Location = New System.Drawing.Point(36, 31)
        Me.lblLow.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLow.Name = "lblLow"
        Me.lblLow.Size = New System.Drawing.Size(30, 15)
        Me.lblLow.TabIndex = 14
        Me.lblLow.Text = "Low"
        '
        'lblHigh
        '
        Me.lblHigh.AutoSize = True
        Me.lblHigh.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblHigh.ForeColor = System.Drawing.Color.Red
        Me.lblHigh.Location = New System.Drawing.Point(280, 31)
        Me.lblHigh.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHigh.Name = "lblHigh"
        Me.lblHigh.Size = New System.Drawing.Size(33, 15)
        Me.lblHigh.TabIndex = 13
        Me.lblHigh.Text = "High"
        '
        'trkQuality
        '
        Me.trkQuality.LargeChange = 1
        Me.trkQuality.Location = New System.Drawing.Point(80, 22)
        Me.trkQuality.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.trkQuality.Maximum = 5
        Me.trkQuality.Minimum = 1
        Me.trkQuality.Name = "trkQuality"
        Me.trkQuality.Size = New System.Drawing.Size(196, 42)
        Me.trkQuality.TabIndex = 12
        Me.trkQuality.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.trkQuality.Value = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblQuality)
        Me.GroupBox2.Controls.Add(Me.trkQuality)
        Me.GroupBox2.Controls.Add(Me.lblHigh)
        Me.GroupBox2.Controls.Add(Me.lblLow)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.2!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GroupBox2.Location = New System.Drawing.Point(31, 224)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(453, 78)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Quality"
        '
        'lblQuality
        '
        Me.lblQuality.AutoSize = True
        Me.lblQuality.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblQuality.ForeColor = System.Drawing.Color.Blue
        Me.lblQuality.Location = New System.Drawing.Point(331, 31)
        Me.lblQuality.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblQuality.Name = "lblQuality"
        Me.lblQuality.Size = New System.Drawing.Size(101, 15)
        Me.lblQuality.TabIndex = 15
        Me.lblQuality.Text = "Level 5 (Highest)"
        '
        'chkMout
        '
        Me.chkMout.AutoSize = True
        Me.chkMout.Checked = True
        Me.chkMout.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMout.Location = New System.Drawing.Point(134, 173)
        Me.chkMout.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.chkMout.Name = "chkMout"
        Me.chkMout.Size = New System.Drawing.Size(245, 17)
        Me.chkMout.TabIndex = 12
        Me.chkMout.Text = "Add stuffix ""_mout"" to the Target automatically"
        Me.chkMout.UseVisualStyleBackColor = True
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "Multimedia"
        Me.dlgOpen.Filter = resources.GetString("dlgOpen.Filter")
        Me.dlgOpen.Title = "Open video..."
        '
        'dlgSave
        '
        Me.dlgSave.Title = "Save video as..."
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Location = New System.Drawing.Point(154, 317)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(72, 27)
        Me.btnOk.TabIndex = 13
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(280, 317)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(73, 27)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'grpProperties
        '
        Me.grpProperties.Controls.Add(Me.cmbVideoCodec)
        Me.grpProperties.Controls.Add(Me.cmbAudioChannels)
        Me.grpProperties.Controls.Add(Me.lblVideoCodec)
        Me.grpProperties.Controls.Add(Me.lblAudioChannels)
        Me.grpProperties.Controls.Add(Me.cmbVideoFramerate)
        Me.grpProperties.Controls.Add(Me.cmbAudioBitrate)
        Me.grpProperties.Controls.Add(Me.lblVideoFramerate)
        Me.grpProperties.Controls.Add(Me.cmbAudioSamplerate)
        Me.grpProperties.Controls.Add(Me.cmbVideoBitrate)
        Me.grpProperties.Controls.Add(Me.lblVideoBitrate)
        Me.grpProperties.Controls.Add(Me.lblAudioCodec)
        Me.grpProperties.Controls.Add(Me.lblAudioSamplerate)
        Me.grpProperties.Controls.Add(Me.cmbAudioCodec)
        Me.grpProperties.Controls.Add(Me.lblAudioBitrate)
        Me.grpProperties.Font = New System.Drawing.Font("Segoe UI", 9.2!, System.Drawing.FontStyle.Bold)
        Me.grpProperties.Location = New System.Drawing.Point(489, 11)
        Me.grpProperties.Name = "grpProperties"
        Me.grpProperties.Size = New System.Drawing.Size(239, 333)
        Me.grpProperties.TabIndex = 15
        Me.grpProperties.TabStop = False
        Me.grpProperties.Text = "Properties"
        '
        'cmbAudioChannels
        '
        Me.cmbAudioChannels.FormattingEnabled = True
        Me.cmbAudioChannels.Location = New System.Drawing.Point(108, 115)
        Me.cmbAudioChannels.Name = "cmbAudioChannels"
        Me.cmbAudioChannels.Size = New System.Drawing.Size(121, 23)
        Me.cmbAudioChannels.TabIndex = 11
        '
        'lblAudioChannels
        '
        Me.lblAudioChannels.AutoSize = True
        Me.lblAudioChannels.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.lblAudioChannels.Location = New System.Drawing.Point(9, 120)
        Me.lblAudioChannels.Name = "lblAudioChannels"
        Me.lblAudioChannels.Size = New System.Drawing.Size(89, 13)
        Me.lblAudioChannels.TabIndex = 10
        Me.lblAudioChannels.Text = "Audio Channels"
        '
        'cmbAudioSamplerate
        '
        Me.cmbAudioSamplerate.FormattingEnabled = True
        Me.cmbAudioSamplerate.Location = New System.Drawing.Point(108, 75)
        Me.cmbAudioSamplerate.Name = "cmbAudioSamplerate"
        Me.cmbAudioSamplerate.Size = New System.Drawing.Size(121, 23)
        Me.cmbAudioSamplerate.TabIndex = 9
        '
        'lblAudioSamplerate
        '
        Me.lblAudioSamplerate.AutoSize = True
        Me.lblAudioSamplerate.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.lblAudioSamplerate.Location = New System.Drawing.Point(9, 80)
        Me.lblAudioSamplerate.Name = "lblAudioSamplerate"
        Me.lblAudioSamplerate.Size = New System.Drawing.Size(98, 13)
        Me.lblAudioSamplerate.TabIndex = 8
        Me.lblAudioSamplerate.Text = "Audio Samplerate"
        '
        'cmbAudioBitrate
        '
        Me.cmbAudioBitrate.FormattingEnabled = True
        Me.cmbAudioBitrate.Location = New System.Drawing.Point(108, 35)
        Me.cmbAudioBitrate.Name = "cmbAudioBitrate"
        Me.cmbAudioBitrate.Size = New System.Drawing.Size(121, 23)
        Me.cmbAudioBitrate.TabIndex = 7
        '
        'lblAudioBitrate
        '
        Me.lblAudioBitrate.AutoSize = True
        Me.lblAudioBitrate.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.lblAudioBitrate.Location = New System.Drawing.Point(9, 40)
        Me.lblAudioBitrate.Name = "lblAudioBitrate"
        Me.lblAudioBitrate.Size = New System.Drawing.Size(75, 13)
        Me.lblAudioBitrate.TabIndex = 6
        Me.lblAudioBitrate.Text = "Audio Bitrate"
        '
        'cmbAudioCodec
        '
        Me.cmbAudioCodec.FormattingEnabled = True
        Me.cmbAudioCodec.Location = New System.Drawing.Point(108, 155)
        Me.cmbAudioCodec.Name = "cmbAudioCodec"
        Me.cmbAudioCodec.Size = New System.Drawing.Size(121, 23)
        Me.cmbAudioCodec.TabIndex = 5
        '
        'lblAudioCodec
        '
        Me.lblAudioCodec.AutoSize = True
        Me.lblAudioCodec.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.lblAudioCodec.Location = New System.Drawing.Point(9, 160)
        Me.lblAudioCodec.Name = "lblAudioCodec"
        Me.lblAudioCodec.Size = New System.Drawing.Size(73, 13)
        Me.lblAudioCodec.TabIndex = 4
        Me.lblAudioCodec.Text = "Audio Codec"
        '
        'cmbVideoCodec
        '
        Me.cmbVideoCodec.FormattingEnabled = True
        Me.cmbVideoCodec.Location = New System.Drawing.Point(108, 275)
        Me.cmbVideoCodec.Name = "cmbVideoCodec"
        Me.cmbVideoCodec.Size = New System.Drawing.Size(121, 23)
        Me.cmbVideoCodec.TabIndex = 5
        '
        'lblVideoCodec
        '
        Me.lblVideoCodec.AutoSize = True
        Me.lblVideoCodec.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.lblVideoCodec.Location = New System.Drawing.Point(9, 280)
        Me.lblVideoCodec.Name = "lblVideoCodec"
        Me.lblVideoCodec.Size = New System.Drawing.Size(72, 13)
        Me.lblVideoCodec.TabIndex = 4
        Me.lblVideoCodec.Text = "Video Codec"
        '
        'cmbVideoFramerate
        '
        Me.cmbVideoFramerate.FormattingEnabled = True
        Me.cmbVideoFramerate.Location = New System.Drawing.Point(108, 235)
        Me.cmbVideoFramerate.Name = "cmbVideoFramerate"
        Me.cmbVideoFramerate.Size = New System.Drawing.Size(121, 23)
        Me.cmbVideoFramerate.TabIndex = 3
        '
        'lblVideoFramerate
        '
        Me.lblVideoFramerate.AutoSize = True
        Me.lblVideoFramerate.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.lblVideoFramerate.Location = New System.Drawing.Point(9, 240)
        Me.lblVideoFramerate.Name = "lblVideoFramerate"
        Me.lblVideoFramerate.Size = New System.Drawing.Size(91, 13)
        Me.lblVideoFramerate.TabIndex = 2
        Me.lblVideoFramerate.Text = "Video Framerate"
        '
        'cmbVideoBitrate
        '
        Me.cmbVideoBitrate.FormattingEnabled = True
        Me.cmbVideoBitrate.Location = New System.Drawing.Point(108, 195)
        Me.cmbVideoBitrate.Name = "cmbVideoBitrate"
        Me.cmbVideoBitrate.Size = New System.Drawing.Size(121, 23)
        Me.cmbVideoBitrate.TabIndex = 1
        '
        'lblVideoBitrate
        '
        Me.lblVideoBitrate.AutoSize = True
        Me.lblVideoBitrate.Font = New System.Drawing.Font("Segoe UI", 8.2!)
        Me.lblVideoBitrate.Location = New System.Drawing.Point(9, 200)
        Me.lblVideoBitrate.Name = "lblVideoBitrate"
        Me.lblVideoBitrate.Size = New System.Drawing.Size(74, 13)
        Me.lblVideoBitrate.TabIndex = 0
        Me.lblVideoBitrate.Text = "Video Bitrate"
        '
        'AddFileForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ClientSize = New System.Drawing.Size(740, 361)
        Me.Controls.Add(Me.grpProperties)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.chkMout)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblOutputFile)
        Me.Controls.Add(Me.lblSourceFile)
        Me.Controls.Add(Me.txtSave)
        Me.Controls.Add(Me.txtOpen)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.Name = "AddFileForm"
        Me.Text = "Add File"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.trkQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpProperties.ResumeLayout(False)
        Me.grpProperties.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblConvert As Label
    Friend WithEvents cmbConvertTo As ComboBox
    Friend WithEvents lblOutputFile As Label
    Friend WithEvents lblSourceFile As Label
    Friend WithEvents txtSave As TextBox
    Friend WithEvents txtOpen As TextBox
    Friend WithEvents btnSave As Button
End Class
