<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form, bileşen listesini temizlemek için dispose override eder.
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

    'Windows Form Tasarımcısı tarafından gerektirilir
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.UstMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.MenuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.MenuRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox()
        Me.MenuClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.MenuStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripTextBox()
        Me.MenuStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.MenuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GermanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalianoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortugueseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpanishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurkishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox7 = New System.Windows.Forms.ToolStripTextBox()
        Me.MenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox()
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.DurumCubugu = New System.Windows.Forms.StatusStrip()
        Me.lblDurumCubugu = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SolMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SolMenuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.SolMenuRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.SolMenuClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.SolMenuStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SolMenuStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.UstMenuStrip.SuspendLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DurumCubugu.SuspendLayout()
        Me.SolMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'UstMenuStrip
        '
        Me.UstMenuStrip.AllowDrop = True
        Me.UstMenuStrip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UstMenuStrip.AutoSize = False
        Me.UstMenuStrip.BackColor = System.Drawing.SystemColors.Control
        Me.UstMenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.UstMenuStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.UstMenuStrip.ImeMode = System.Windows.Forms.ImeMode.HangulFull
        Me.UstMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAdd, Me.ToolStripTextBox2, Me.MenuRemove, Me.ToolStripTextBox3, Me.MenuClear, Me.ToolStripTextBox4, Me.MenuStart, Me.ToolStripTextBox5, Me.MenuStop, Me.ToolStripTextBox1, Me.MenuSettings, Me.ToolStripTextBox7, Me.MenuHelp, Me.ToolStripTextBox6, Me.MenuExit})
        Me.UstMenuStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.UstMenuStrip.Location = New System.Drawing.Point(1, 1)
        Me.UstMenuStrip.Name = "UstMenuStrip"
        Me.UstMenuStrip.ShowItemToolTips = True
        Me.UstMenuStrip.Size = New System.Drawing.Size(1136, 45)
        Me.UstMenuStrip.Stretch = False
        Me.UstMenuStrip.TabIndex = 6
        Me.UstMenuStrip.TabStop = True
        Me.UstMenuStrip.Text = "UstMenuStrip"
        '
        'MenuAdd
        '
        Me.MenuAdd.Image = My.Resources.Resources.Add
        Me.MenuAdd.Name = "MenuAdd"
        Me.MenuAdd.Size = New System.Drawing.Size(54, 41)
        Me.MenuAdd.Text = "&Add"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(10, 41)
        Me.ToolStripTextBox2.Text = "|"
        '
        'MenuRemove
        '
        Me.MenuRemove.Image = My.Resources.Resources.Remove
        Me.MenuRemove.Name = "MenuRemove"
        Me.MenuRemove.Size = New System.Drawing.Size(74, 41)
        Me.MenuRemove.Text = "&Remove"
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(10, 41)
        Me.ToolStripTextBox3.Text = "|"
        '
        'MenuClear
        '
        Me.MenuClear.Image = My.Resources.Resources.Clear
        Me.MenuClear.Name = "MenuClear"
        Me.MenuClear.Size = New System.Drawing.Size(60, 41)
        Me.MenuClear.Text = "&Clear"
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(10, 41)
        Me.ToolStripTextBox4.Text = "|"
        '
        'MenuStart
        '
        Me.MenuStart.Enabled = False
        Me.MenuStart.Image = My.Resources.Resources.Start
        Me.MenuStart.Name = "MenuStart"
        Me.MenuStart.Size = New System.Drawing.Size(59, 41)
        Me.MenuStart.Text = "&Start"
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        Me.ToolStripTextBox5.Size = New System.Drawing.Size(10, 41)
        Me.ToolStripTextBox5.Text = "|"
        '
        'MenuStop
        '
        Me.MenuStop.Enabled = False
        Me.MenuStop.Image = My.Resources.Resources._Stop
        Me.MenuStop.Name = "MenuStop"
        Me.MenuStop.Size = New System.Drawing.Size(57, 41)
        Me.MenuStop.Text = "S&top"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(10, 41)
        Me.ToolStripTextBox1.Text = "|"
        '
        'MenuSettings
        '
        Me.MenuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuLanguage})
        Me.MenuSettings.Image = My.Resources.Resources.Options
        Me.MenuSettings.Name = "MenuSettings"
        Me.MenuSettings.Size = New System.Drawing.Size(74, 41)
        Me.MenuSettings.Text = "S&ettings"
        '
        'MenuLanguage
        '
        Me.MenuLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.FrenchToolStripMenuItem, Me.GermanToolStripMenuItem, Me.ItalianoToolStripMenuItem, Me.PortugueseToolStripMenuItem, Me.SpanishToolStripMenuItem, Me.TurkishToolStripMenuItem})
        Me.MenuLanguage.Name = "MenuLanguage"
        Me.MenuLanguage.Size = New System.Drawing.Size(152, 22)
        Me.MenuLanguage.Text = "Language"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'FrenchToolStripMenuItem
        '
        Me.FrenchToolStripMenuItem.Name = "FrenchToolStripMenuItem"
        Me.FrenchToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FrenchToolStripMenuItem.Text = "French"
        '
        'GermanToolStripMenuItem
        '
        Me.GermanToolStripMenuItem.Name = "GermanToolStripMenuItem"
        Me.GermanToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GermanToolStripMenuItem.Text = "German"
        '
        'ItalianoToolStripMenuItem
        '
        Me.ItalianoToolStripMenuItem.Name = "ItalianoToolStripMenuItem"
        Me.ItalianoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ItalianoToolStripMenuItem.Text = "Italiano"
        '
        'PortugueseToolStripMenuItem
        '
        Me.PortugueseToolStripMenuItem.Name = "PortugueseToolStripMenuItem"
        Me.PortugueseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PortugueseToolStripMenuItem.Text = "Portuguese"
        '
        'SpanishToolStripMenuItem
        '
        Me.SpanishToolStripMenuItem.Name = "SpanishToolStripMenuItem"
        Me.SpanishToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SpanishToolStripMenuItem.Text = "Spanish"
        '
        'TurkishToolStripMenuItem
        '
        Me.TurkishToolStripMenuItem.Name = "TurkishToolStripMenuItem"
        Me.TurkishToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TurkishToolStripMenuItem.Text = "Turkish"
        '
        'ToolStripTextBox7
        '
        Me.ToolStripTextBox7.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox7.Name = "ToolStripTextBox7"
        Me.ToolStripTextBox7.Size = New System.Drawing.Size(10, 41)
        Me.ToolStripTextBox7.Text = "|"
        '
        'MenuHelp
        '
        Me.MenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuContents, Me.MenuAbout})
        Me.MenuHelp.Image = My.Resources.Resources.Help
        Me.MenuHelp.Name = "MenuHelp"
        Me.MenuHelp.Size = New System.Drawing.Size(56, 41)
        Me.MenuHelp.Text = "&Help"
        '
        'MenuContents
        '
        Me.MenuContents.Name = "MenuContents"
        Me.MenuContents.Size = New System.Drawing.Size(118, 22)
        Me.MenuContents.Text = "Contents"
        '
        'MenuAbout
        '
        Me.MenuAbout.Name = "MenuAbout"
        Me.MenuAbout.Size = New System.Drawing.Size(118, 22)
        Me.MenuAbout.Text = "About"
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        Me.ToolStripTextBox6.Size = New System.Drawing.Size(10, 41)
        Me.ToolStripTextBox6.Text = "|"
        '
        'MenuExit
        '
        Me.MenuExit.Image = My.Resources.Resources._Exit
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Size = New System.Drawing.Size(53, 41)
        Me.MenuExit.Text = "E&xit"
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'ListView1
        '
        Me.ListView1.AllowColumnReorder = True
        Me.ListView1.AllowDrop = True
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(0, 47)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1137, 445)
        Me.ListView1.TabIndex = 12
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'DurumCubugu
        '
        Me.DurumCubugu.AutoSize = False
        Me.DurumCubugu.BackColor = System.Drawing.Color.Cyan
        Me.DurumCubugu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblDurumCubugu})
        Me.DurumCubugu.Location = New System.Drawing.Point(0, 493)
        Me.DurumCubugu.Name = "DurumCubugu"
        Me.DurumCubugu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.DurumCubugu.Size = New System.Drawing.Size(1137, 24)
        Me.DurumCubugu.TabIndex = 13
        Me.DurumCubugu.Text = "DurumCubugu"
        '
        'lblDurumCubugu
        '
        Me.lblDurumCubugu.Name = "lblDurumCubugu"
        Me.lblDurumCubugu.Size = New System.Drawing.Size(0, 19)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'SolMenu
        '
        Me.SolMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SolMenuAdd, Me.SolMenuRemove, Me.SolMenuClear, Me.SolMenuStart, Me.SolMenuStop})
        Me.SolMenu.Name = "SolMenu"
        Me.SolMenu.Size = New System.Drawing.Size(114, 114)
        '
        'SolMenuAdd
        '
        Me.SolMenuAdd.Image = My.Resources.Resources.Add
        Me.SolMenuAdd.Name = "SolMenuAdd"
        Me.SolMenuAdd.Size = New System.Drawing.Size(113, 22)
        Me.SolMenuAdd.Text = "Add"
        '
        'SolMenuRemove
        '
        Me.SolMenuRemove.Image = My.Resources.Resources.Remove
        Me.SolMenuRemove.Name = "SolMenuRemove"
        Me.SolMenuRemove.Size = New System.Drawing.Size(113, 22)
        Me.SolMenuRemove.Text = "Remove"
        '
        'SolMenuClear
        '
        Me.SolMenuClear.Image = My.Resources.Resources.Clear
        Me.SolMenuClear.Name = "SolMenuClear"
        Me.SolMenuClear.Size = New System.Drawing.Size(113, 22)
        Me.SolMenuClear.Text = "Clear"
        '
        'SolMenuStart
        '
        Me.SolMenuStart.Enabled = False
        Me.SolMenuStart.Image = My.Resources.Resources.Start
        Me.SolMenuStart.Name = "SolMenuStart"
        Me.SolMenuStart.Size = New System.Drawing.Size(113, 22)
        Me.SolMenuStart.Text = "Start"
        '
        'SolMenuStop
        '
        Me.SolMenuStop.Enabled = False
        Me.SolMenuStop.Image = My.Resources.Resources._Stop
        Me.SolMenuStop.Name = "SolMenuStop"
        Me.SolMenuStop.Size = New System.Drawing.Size(113, 22)
        Me.SolMenuStop.Text = "Stop"
        '
        'MainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Cyan
        Me.ClientSize = New System.Drawing.Size(1137, 517)
        Me.Controls.Add(Me.DurumCubugu)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.UstMenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.Text = "TORTENO Video Converter"
        Me.UstMenuStrip.ResumeLayout(False)
        Me.UstMenuStrip.PerformLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DurumCubugu.ResumeLayout(False)
        Me.DurumCubugu.PerformLayout()
        Me.SolMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents UstMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripTextBox5 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripTextBox6 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents MenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox7 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents MenuContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents DurumCubugu As System.Windows.Forms.StatusStrip
    Friend WithEvents lblDurumCubugu As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GermanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TurkishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SolMenuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolMenuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolMenuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolMenuStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolMenuStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpanishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortugueseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItalianoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
