Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.optHigh = New System.Windows.Forms.RadioButton()
        Me.optLow = New System.Windows.Forms.RadioButton()
        Me.grpZScore = New System.Windows.Forms.GroupBox()
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.butOpenFile = New System.Windows.Forms.Button()
        Me.txtTrends1 = New System.Windows.Forms.TextBox()
        Me.lblTrends1 = New System.Windows.Forms.Label()
        Me.lblTrends2 = New System.Windows.Forms.Label()
        Me.TxtTrends2 = New System.Windows.Forms.TextBox()
        Me.lblTrends3 = New System.Windows.Forms.Label()
        Me.txtTrends3 = New System.Windows.Forms.TextBox()
        Me.lblTrends4 = New System.Windows.Forms.Label()
        Me.txtTrends4 = New System.Windows.Forms.TextBox()
        Me.lblTrendsSep = New System.Windows.Forms.Label()
        Me.txtTrendsSep = New System.Windows.Forms.TextBox()
        Me.lblTrendsRev = New System.Windows.Forms.Label()
        Me.txtTrendsRev = New System.Windows.Forms.TextBox()
        Me.lblTrendsPair = New System.Windows.Forms.Label()
        Me.txtTrendsPair = New System.Windows.Forms.TextBox()
        Me.lblTrendsPurine = New System.Windows.Forms.Label()
        Me.txtTrendsPurine = New System.Windows.Forms.TextBox()
        Me.lblTrendsRY = New System.Windows.Forms.Label()
        Me.txtTrendsRY = New System.Windows.Forms.TextBox()
        Me.lblTrendsRevRY = New System.Windows.Forms.Label()
        Me.txtTrendsRevRY = New System.Windows.Forms.TextBox()
        Me.lblTrendsPairRY = New System.Windows.Forms.Label()
        Me.txtTrendsPairRY = New System.Windows.Forms.TextBox()
        Me.lblColumn1 = New System.Windows.Forms.Label()
        Me.lblColumn2 = New System.Windows.Forms.Label()
        Me.lblColumn3 = New System.Windows.Forms.Label()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.butFind = New System.Windows.Forms.Button()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.butSaveFile = New System.Windows.Forms.Button()
        Me.mnuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadFilesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDataToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindTrendsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindTrendsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtManual = New System.Windows.Forms.TextBox()
        Me.txtStem5end = New System.Windows.Forms.TextBox()
        Me.txtStem3end = New System.Windows.Forms.TextBox()
        Me.lblStem3end = New System.Windows.Forms.Label()
        Me.lblStem5end = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHairpin = New System.Windows.Forms.TextBox()
        Me.grpRandomType = New System.Windows.Forms.GroupBox()
        Me.lbl3prime = New System.Windows.Forms.Label()
        Me.lbl5prime = New System.Windows.Forms.Label()
        Me.lblmer = New System.Windows.Forms.Label()
        Me.txthairpinsize = New System.Windows.Forms.TextBox()
        Me.lblx = New System.Windows.Forms.Label()
        Me.txtloop3endsize = New System.Windows.Forms.TextBox()
        Me.txtLoop5endsize = New System.Windows.Forms.TextBox()
        Me.optLoop = New System.Windows.Forms.RadioButton()
        Me.optHairpin = New System.Windows.Forms.RadioButton()
        Me.lblSpecify = New System.Windows.Forms.Label()
        Me.butDisplay = New System.Windows.Forms.Button()
        Me.lblmanual = New System.Windows.Forms.Label()
        Me.txtmannumber = New System.Windows.Forms.TextBox()
        Me.lblmannumber = New System.Windows.Forms.Label()
        Me.butManual = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineOne = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ProgBarRNA = New System.Windows.Forms.ProgressBar()
        Me.txtSumZScore = New System.Windows.Forms.TextBox()
        Me.lblSumZScore = New System.Windows.Forms.Label()
        Me.chkOneBase = New System.Windows.Forms.CheckBox()
        Me.grpSumZ = New System.Windows.Forms.GroupBox()
        Me.chkpairRY = New System.Windows.Forms.CheckBox()
        Me.chkpair = New System.Windows.Forms.CheckBox()
        Me.chksepRYRev = New System.Windows.Forms.CheckBox()
        Me.chksepRY = New System.Windows.Forms.CheckBox()
        Me.chkseprev = New System.Windows.Forms.CheckBox()
        Me.chkSep = New System.Windows.Forms.CheckBox()
        Me.chkFourBase = New System.Windows.Forms.CheckBox()
        Me.chkThreeBase = New System.Windows.Forms.CheckBox()
        Me.chkTwoBase = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.picLegend = New System.Windows.Forms.PictureBox()
        Me.grpZScore.SuspendLayout()
        Me.mnuStrip.SuspendLayout()
        Me.grpRandomType.SuspendLayout()
        Me.grpSumZ.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'optHigh
        '
        Me.optHigh.AutoSize = True
        Me.optHigh.Checked = True
        Me.optHigh.Location = New System.Drawing.Point(17, 19)
        Me.optHigh.Name = "optHigh"
        Me.optHigh.Size = New System.Drawing.Size(123, 17)
        Me.optHigh.TabIndex = 1
        Me.optHigh.TabStop = True
        Me.optHigh.Text = "Show High Z-Scores"
        Me.optHigh.UseVisualStyleBackColor = True
        '
        'optLow
        '
        Me.optLow.AutoSize = True
        Me.optLow.Location = New System.Drawing.Point(17, 42)
        Me.optLow.Name = "optLow"
        Me.optLow.Size = New System.Drawing.Size(121, 17)
        Me.optLow.TabIndex = 2
        Me.optLow.Text = "Show Low Z-Scores"
        Me.optLow.UseVisualStyleBackColor = True
        '
        'grpZScore
        '
        Me.grpZScore.Controls.Add(Me.optHigh)
        Me.grpZScore.Controls.Add(Me.optLow)
        Me.grpZScore.Location = New System.Drawing.Point(15, 446)
        Me.grpZScore.Name = "grpZScore"
        Me.grpZScore.Size = New System.Drawing.Size(172, 75)
        Me.grpZScore.TabIndex = 3
        Me.grpZScore.TabStop = False
        Me.grpZScore.Text = "Select Display"
        '
        'OpenFile
        '
        Me.OpenFile.FileName = "OpenFileDialog1"
        '
        'butOpenFile
        '
        Me.butOpenFile.Location = New System.Drawing.Point(44, 286)
        Me.butOpenFile.Name = "butOpenFile"
        Me.butOpenFile.Size = New System.Drawing.Size(111, 25)
        Me.butOpenFile.TabIndex = 5
        Me.butOpenFile.Text = "Load Sequence File"
        Me.butOpenFile.UseVisualStyleBackColor = True
        '
        'txtTrends1
        '
        Me.txtTrends1.Location = New System.Drawing.Point(209, 150)
        Me.txtTrends1.MaxLength = 100000
        Me.txtTrends1.Multiline = True
        Me.txtTrends1.Name = "txtTrends1"
        Me.txtTrends1.ReadOnly = True
        Me.txtTrends1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrends1.Size = New System.Drawing.Size(175, 84)
        Me.txtTrends1.TabIndex = 6
        '
        'lblTrends1
        '
        Me.lblTrends1.AutoSize = True
        Me.lblTrends1.Location = New System.Drawing.Point(206, 134)
        Me.lblTrends1.Name = "lblTrends1"
        Me.lblTrends1.Size = New System.Drawing.Size(90, 13)
        Me.lblTrends1.TabIndex = 7
        Me.lblTrends1.Text = "One Base Trends"
        '
        'lblTrends2
        '
        Me.lblTrends2.AutoSize = True
        Me.lblTrends2.Location = New System.Drawing.Point(206, 244)
        Me.lblTrends2.Name = "lblTrends2"
        Me.lblTrends2.Size = New System.Drawing.Size(91, 13)
        Me.lblTrends2.TabIndex = 9
        Me.lblTrends2.Text = "Two Base Trends"
        '
        'TxtTrends2
        '
        Me.TxtTrends2.Location = New System.Drawing.Point(209, 260)
        Me.TxtTrends2.MaxLength = 100000
        Me.TxtTrends2.Multiline = True
        Me.TxtTrends2.Name = "TxtTrends2"
        Me.TxtTrends2.ReadOnly = True
        Me.TxtTrends2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTrends2.Size = New System.Drawing.Size(175, 84)
        Me.TxtTrends2.TabIndex = 8
        '
        'lblTrends3
        '
        Me.lblTrends3.AutoSize = True
        Me.lblTrends3.Location = New System.Drawing.Point(206, 348)
        Me.lblTrends3.Name = "lblTrends3"
        Me.lblTrends3.Size = New System.Drawing.Size(98, 13)
        Me.lblTrends3.TabIndex = 11
        Me.lblTrends3.Text = "Three Base Trends"
        '
        'txtTrends3
        '
        Me.txtTrends3.Location = New System.Drawing.Point(209, 364)
        Me.txtTrends3.MaxLength = 100000
        Me.txtTrends3.Multiline = True
        Me.txtTrends3.Name = "txtTrends3"
        Me.txtTrends3.ReadOnly = True
        Me.txtTrends3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrends3.Size = New System.Drawing.Size(175, 84)
        Me.txtTrends3.TabIndex = 10
        '
        'lblTrends4
        '
        Me.lblTrends4.AutoSize = True
        Me.lblTrends4.Location = New System.Drawing.Point(206, 454)
        Me.lblTrends4.Name = "lblTrends4"
        Me.lblTrends4.Size = New System.Drawing.Size(91, 13)
        Me.lblTrends4.TabIndex = 13
        Me.lblTrends4.Text = "Four Base Trends"
        '
        'txtTrends4
        '
        Me.txtTrends4.Location = New System.Drawing.Point(209, 470)
        Me.txtTrends4.MaxLength = 100000
        Me.txtTrends4.Multiline = True
        Me.txtTrends4.Name = "txtTrends4"
        Me.txtTrends4.ReadOnly = True
        Me.txtTrends4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrends4.Size = New System.Drawing.Size(175, 84)
        Me.txtTrends4.TabIndex = 12
        '
        'lblTrendsSep
        '
        Me.lblTrendsSep.AutoSize = True
        Me.lblTrendsSep.Location = New System.Drawing.Point(400, 134)
        Me.lblTrendsSep.Name = "lblTrendsSep"
        Me.lblTrendsSep.Size = New System.Drawing.Size(73, 13)
        Me.lblTrendsSep.TabIndex = 15
        Me.lblTrendsSep.Text = "By Separation"
        '
        'txtTrendsSep
        '
        Me.txtTrendsSep.Location = New System.Drawing.Point(403, 150)
        Me.txtTrendsSep.MaxLength = 100000
        Me.txtTrendsSep.Multiline = True
        Me.txtTrendsSep.Name = "txtTrendsSep"
        Me.txtTrendsSep.ReadOnly = True
        Me.txtTrendsSep.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrendsSep.Size = New System.Drawing.Size(175, 84)
        Me.txtTrendsSep.TabIndex = 14
        '
        'lblTrendsRev
        '
        Me.lblTrendsRev.AutoSize = True
        Me.lblTrendsRev.Location = New System.Drawing.Point(400, 244)
        Me.lblTrendsRev.Name = "lblTrendsRev"
        Me.lblTrendsRev.Size = New System.Drawing.Size(172, 13)
        Me.lblTrendsRev.TabIndex = 17
        Me.lblTrendsRev.Text = "By Separation, Forward or Reverse"
        '
        'txtTrendsRev
        '
        Me.txtTrendsRev.Location = New System.Drawing.Point(403, 260)
        Me.txtTrendsRev.MaxLength = 100000
        Me.txtTrendsRev.Multiline = True
        Me.txtTrendsRev.Name = "txtTrendsRev"
        Me.txtTrendsRev.ReadOnly = True
        Me.txtTrendsRev.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrendsRev.Size = New System.Drawing.Size(175, 84)
        Me.txtTrendsRev.TabIndex = 16
        '
        'lblTrendsPair
        '
        Me.lblTrendsPair.AutoSize = True
        Me.lblTrendsPair.Location = New System.Drawing.Point(400, 348)
        Me.lblTrendsPair.Name = "lblTrendsPair"
        Me.lblTrendsPair.Size = New System.Drawing.Size(75, 13)
        Me.lblTrendsPair.TabIndex = 19
        Me.lblTrendsPair.Text = "Pairing Trends"
        '
        'txtTrendsPair
        '
        Me.txtTrendsPair.Location = New System.Drawing.Point(403, 364)
        Me.txtTrendsPair.MaxLength = 100000
        Me.txtTrendsPair.Multiline = True
        Me.txtTrendsPair.Name = "txtTrendsPair"
        Me.txtTrendsPair.ReadOnly = True
        Me.txtTrendsPair.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrendsPair.Size = New System.Drawing.Size(175, 84)
        Me.txtTrendsPair.TabIndex = 18
        '
        'lblTrendsPurine
        '
        Me.lblTrendsPurine.AutoSize = True
        Me.lblTrendsPurine.Location = New System.Drawing.Point(787, 134)
        Me.lblTrendsPurine.Name = "lblTrendsPurine"
        Me.lblTrendsPurine.Size = New System.Drawing.Size(93, 13)
        Me.lblTrendsPurine.TabIndex = 21
        Me.lblTrendsPurine.Text = "Purine Occurance"
        '
        'txtTrendsPurine
        '
        Me.txtTrendsPurine.Location = New System.Drawing.Point(790, 150)
        Me.txtTrendsPurine.MaxLength = 100000
        Me.txtTrendsPurine.Multiline = True
        Me.txtTrendsPurine.Name = "txtTrendsPurine"
        Me.txtTrendsPurine.ReadOnly = True
        Me.txtTrendsPurine.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrendsPurine.Size = New System.Drawing.Size(175, 84)
        Me.txtTrendsPurine.TabIndex = 20
        '
        'lblTrendsRY
        '
        Me.lblTrendsRY.AutoSize = True
        Me.lblTrendsRY.Location = New System.Drawing.Point(592, 134)
        Me.lblTrendsRY.Name = "lblTrendsRY"
        Me.lblTrendsRY.Size = New System.Drawing.Size(185, 13)
        Me.lblTrendsRY.TabIndex = 23
        Me.lblTrendsRY.Text = "By Separation with R/Y Consideration"
        '
        'txtTrendsRY
        '
        Me.txtTrendsRY.Location = New System.Drawing.Point(595, 150)
        Me.txtTrendsRY.MaxLength = 100000
        Me.txtTrendsRY.Multiline = True
        Me.txtTrendsRY.Name = "txtTrendsRY"
        Me.txtTrendsRY.ReadOnly = True
        Me.txtTrendsRY.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrendsRY.Size = New System.Drawing.Size(175, 84)
        Me.txtTrendsRY.TabIndex = 22
        '
        'lblTrendsRevRY
        '
        Me.lblTrendsRevRY.AutoSize = True
        Me.lblTrendsRevRY.Location = New System.Drawing.Point(592, 244)
        Me.lblTrendsRevRY.Name = "lblTrendsRevRY"
        Me.lblTrendsRevRY.Size = New System.Drawing.Size(150, 13)
        Me.lblTrendsRevRY.TabIndex = 25
        Me.lblTrendsRevRY.Text = "By Separation, Fwd/Rev, R/Y"
        '
        'txtTrendsRevRY
        '
        Me.txtTrendsRevRY.Location = New System.Drawing.Point(595, 260)
        Me.txtTrendsRevRY.MaxLength = 100000
        Me.txtTrendsRevRY.Multiline = True
        Me.txtTrendsRevRY.Name = "txtTrendsRevRY"
        Me.txtTrendsRevRY.ReadOnly = True
        Me.txtTrendsRevRY.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrendsRevRY.Size = New System.Drawing.Size(175, 84)
        Me.txtTrendsRevRY.TabIndex = 24
        '
        'lblTrendsPairRY
        '
        Me.lblTrendsPairRY.AutoSize = True
        Me.lblTrendsPairRY.Location = New System.Drawing.Point(592, 348)
        Me.lblTrendsPairRY.Name = "lblTrendsPairRY"
        Me.lblTrendsPairRY.Size = New System.Drawing.Size(168, 13)
        Me.lblTrendsPairRY.TabIndex = 27
        Me.lblTrendsPairRY.Text = "Pairing Trends, R/Y Consideration"
        '
        'txtTrendsPairRY
        '
        Me.txtTrendsPairRY.Location = New System.Drawing.Point(595, 364)
        Me.txtTrendsPairRY.MaxLength = 100000
        Me.txtTrendsPairRY.Multiline = True
        Me.txtTrendsPairRY.Name = "txtTrendsPairRY"
        Me.txtTrendsPairRY.ReadOnly = True
        Me.txtTrendsPairRY.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTrendsPairRY.Size = New System.Drawing.Size(175, 84)
        Me.txtTrendsPairRY.TabIndex = 26
        '
        'lblColumn1
        '
        Me.lblColumn1.AutoSize = True
        Me.lblColumn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn1.Location = New System.Drawing.Point(206, 112)
        Me.lblColumn1.Name = "lblColumn1"
        Me.lblColumn1.Size = New System.Drawing.Size(164, 13)
        Me.lblColumn1.TabIndex = 28
        Me.lblColumn1.Text = "Trends Specific To Position"
        '
        'lblColumn2
        '
        Me.lblColumn2.AutoSize = True
        Me.lblColumn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn2.Location = New System.Drawing.Point(501, 112)
        Me.lblColumn2.Name = "lblColumn2"
        Me.lblColumn2.Size = New System.Drawing.Size(150, 13)
        Me.lblColumn2.TabIndex = 29
        Me.lblColumn2.Text = "Unique Two Base Trends"
        '
        'lblColumn3
        '
        Me.lblColumn3.AutoSize = True
        Me.lblColumn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn3.Location = New System.Drawing.Point(787, 112)
        Me.lblColumn3.Name = "lblColumn3"
        Me.lblColumn3.Size = New System.Drawing.Size(150, 13)
        Me.lblColumn3.TabIndex = 30
        Me.lblColumn3.Text = "Supplemental Information"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(12, 387)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFileName.Size = New System.Drawing.Size(172, 20)
        Me.txtFileName.TabIndex = 31
        Me.txtFileName.Text = "0 Sequences are loaded"
        '
        'butFind
        '
        Me.butFind.Location = New System.Drawing.Point(43, 527)
        Me.butFind.Name = "butFind"
        Me.butFind.Size = New System.Drawing.Size(109, 27)
        Me.butFind.TabIndex = 32
        Me.butFind.Text = "Find Trends"
        Me.butFind.UseVisualStyleBackColor = True
        '
        'butSaveFile
        '
        Me.butSaveFile.Location = New System.Drawing.Point(43, 563)
        Me.butSaveFile.Name = "butSaveFile"
        Me.butSaveFile.Size = New System.Drawing.Size(109, 27)
        Me.butSaveFile.TabIndex = 33
        Me.butSaveFile.Text = "Save To File"
        Me.butSaveFile.UseVisualStyleBackColor = True
        '
        'mnuStrip
        '
        Me.mnuStrip.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.mnuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.HelpToolStripMenuItem1})
        Me.mnuStrip.Location = New System.Drawing.Point(0, 0)
        Me.mnuStrip.Name = "mnuStrip"
        Me.mnuStrip.Size = New System.Drawing.Size(986, 24)
        Me.mnuStrip.TabIndex = 34
        Me.mnuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainScreenToolStripMenuItem, Me.LoadFilesToolStripMenuItem1, Me.SaveDataToolStripMenuItem1, Me.FindTrendsToolStripMenuItem1, Me.ClearToolStripMenuItem, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'MainScreenToolStripMenuItem
        '
        Me.MainScreenToolStripMenuItem.Enabled = False
        Me.MainScreenToolStripMenuItem.Name = "MainScreenToolStripMenuItem"
        Me.MainScreenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MainScreenToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.MainScreenToolStripMenuItem.Text = "Main Screen"
        '
        'LoadFilesToolStripMenuItem1
        '
        Me.LoadFilesToolStripMenuItem1.Name = "LoadFilesToolStripMenuItem1"
        Me.LoadFilesToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LoadFilesToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.LoadFilesToolStripMenuItem1.Text = "Load Files"
        '
        'SaveDataToolStripMenuItem1
        '
        Me.SaveDataToolStripMenuItem1.Name = "SaveDataToolStripMenuItem1"
        Me.SaveDataToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveDataToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.SaveDataToolStripMenuItem1.Text = "Save Data"
        '
        'FindTrendsToolStripMenuItem1
        '
        Me.FindTrendsToolStripMenuItem1.Name = "FindTrendsToolStripMenuItem1"
        Me.FindTrendsToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindTrendsToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.FindTrendsToolStripMenuItem1.Text = "Find Trends"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetHelpToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'GetHelpToolStripMenuItem
        '
        Me.GetHelpToolStripMenuItem.Name = "GetHelpToolStripMenuItem"
        Me.GetHelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.GetHelpToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.GetHelpToolStripMenuItem.Text = "Get Help"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindTrendsToolStripMenuItem, Me.NewToolStripMenuItem, Me.LoadFilesToolStripMenuItem, Me.SaveDataToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'FindTrendsToolStripMenuItem
        '
        Me.FindTrendsToolStripMenuItem.Name = "FindTrendsToolStripMenuItem"
        Me.FindTrendsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindTrendsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.FindTrendsToolStripMenuItem.Text = "Find Trends"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.NewToolStripMenuItem.Text = "Clear"
        '
        'LoadFilesToolStripMenuItem
        '
        Me.LoadFilesToolStripMenuItem.Name = "LoadFilesToolStripMenuItem"
        Me.LoadFilesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.LoadFilesToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.LoadFilesToolStripMenuItem.Text = "Load Files"
        '
        'SaveDataToolStripMenuItem
        '
        Me.SaveDataToolStripMenuItem.Name = "SaveDataToolStripMenuItem"
        Me.SaveDataToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveDataToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.SaveDataToolStripMenuItem.Text = "Save Data"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'OpenHelpToolStripMenuItem
        '
        Me.OpenHelpToolStripMenuItem.Name = "OpenHelpToolStripMenuItem"
        Me.OpenHelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.OpenHelpToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.OpenHelpToolStripMenuItem.Text = "Get Help"
        '
        'txtManual
        '
        Me.txtManual.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtManual.Location = New System.Drawing.Point(9, 330)
        Me.txtManual.MaxLength = 100000
        Me.txtManual.Multiline = True
        Me.txtManual.Name = "txtManual"
        Me.txtManual.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtManual.Size = New System.Drawing.Size(175, 23)
        Me.txtManual.TabIndex = 36
        Me.txtManual.Text = "SEPARATE BY NO SPACE"
        '
        'txtStem5end
        '
        Me.txtStem5end.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStem5end.Location = New System.Drawing.Point(14, 177)
        Me.txtStem5end.Name = "txtStem5end"
        Me.txtStem5end.Size = New System.Drawing.Size(172, 20)
        Me.txtStem5end.TabIndex = 37
        Me.txtStem5end.Text = "GGGUUUAAU"
        '
        'txtStem3end
        '
        Me.txtStem3end.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStem3end.Location = New System.Drawing.Point(12, 215)
        Me.txtStem3end.Name = "txtStem3end"
        Me.txtStem3end.Size = New System.Drawing.Size(172, 20)
        Me.txtStem3end.TabIndex = 38
        Me.txtStem3end.Text = "CCUAGGUUA"
        '
        'lblStem3end
        '
        Me.lblStem3end.AutoSize = True
        Me.lblStem3end.Location = New System.Drawing.Point(12, 200)
        Me.lblStem3end.Name = "lblStem3end"
        Me.lblStem3end.Size = New System.Drawing.Size(82, 13)
        Me.lblStem3end.TabIndex = 39
        Me.lblStem3end.Text = "3' Stem (3' to 5')"
        '
        'lblStem5end
        '
        Me.lblStem5end.AutoSize = True
        Me.lblStem5end.Location = New System.Drawing.Point(12, 161)
        Me.lblStem5end.Name = "lblStem5end"
        Me.lblStem5end.Size = New System.Drawing.Size(82, 13)
        Me.lblStem5end.TabIndex = 40
        Me.lblStem5end.Text = "5' Stem (5' to 3')"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 245)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 13)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Hairpin Region, 5' to 3'"
        '
        'txtHairpin
        '
        Me.txtHairpin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHairpin.Location = New System.Drawing.Point(14, 260)
        Me.txtHairpin.Name = "txtHairpin"
        Me.txtHairpin.Size = New System.Drawing.Size(172, 20)
        Me.txtHairpin.TabIndex = 41
        Me.txtHairpin.Text = "UACGAAAGUA"
        '
        'grpRandomType
        '
        Me.grpRandomType.Controls.Add(Me.lbl3prime)
        Me.grpRandomType.Controls.Add(Me.lbl5prime)
        Me.grpRandomType.Controls.Add(Me.lblmer)
        Me.grpRandomType.Controls.Add(Me.txthairpinsize)
        Me.grpRandomType.Controls.Add(Me.lblx)
        Me.grpRandomType.Controls.Add(Me.txtloop3endsize)
        Me.grpRandomType.Controls.Add(Me.txtLoop5endsize)
        Me.grpRandomType.Controls.Add(Me.optLoop)
        Me.grpRandomType.Controls.Add(Me.optHairpin)
        Me.grpRandomType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRandomType.Location = New System.Drawing.Point(14, 43)
        Me.grpRandomType.Name = "grpRandomType"
        Me.grpRandomType.Size = New System.Drawing.Size(172, 93)
        Me.grpRandomType.TabIndex = 4
        Me.grpRandomType.TabStop = False
        Me.grpRandomType.Text = "Variable Region"
        '
        'lbl3prime
        '
        Me.lbl3prime.AutoSize = True
        Me.lbl3prime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3prime.Location = New System.Drawing.Point(143, 16)
        Me.lbl3prime.Name = "lbl3prime"
        Me.lbl3prime.Size = New System.Drawing.Size(15, 13)
        Me.lbl3prime.TabIndex = 49
        Me.lbl3prime.Text = "3'"
        '
        'lbl5prime
        '
        Me.lbl5prime.AutoSize = True
        Me.lbl5prime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5prime.Location = New System.Drawing.Point(107, 16)
        Me.lbl5prime.Name = "lbl5prime"
        Me.lbl5prime.Size = New System.Drawing.Size(15, 13)
        Me.lbl5prime.TabIndex = 48
        Me.lbl5prime.Text = "5'"
        '
        'lblmer
        '
        Me.lblmer.AutoSize = True
        Me.lblmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmer.Location = New System.Drawing.Point(131, 70)
        Me.lblmer.Name = "lblmer"
        Me.lblmer.Size = New System.Drawing.Size(24, 13)
        Me.lblmer.TabIndex = 47
        Me.lblmer.Text = "mer"
        '
        'txthairpinsize
        '
        Me.txthairpinsize.Enabled = False
        Me.txthairpinsize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthairpinsize.Location = New System.Drawing.Point(107, 63)
        Me.txthairpinsize.Name = "txthairpinsize"
        Me.txthairpinsize.Size = New System.Drawing.Size(21, 20)
        Me.txthairpinsize.TabIndex = 46
        Me.txthairpinsize.Text = "6"
        '
        'lblx
        '
        Me.lblx.AutoSize = True
        Me.lblx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblx.Location = New System.Drawing.Point(131, 39)
        Me.lblx.Name = "lblx"
        Me.lblx.Size = New System.Drawing.Size(12, 13)
        Me.lblx.TabIndex = 44
        Me.lblx.Text = "x"
        '
        'txtloop3endsize
        '
        Me.txtloop3endsize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtloop3endsize.Location = New System.Drawing.Point(146, 32)
        Me.txtloop3endsize.Name = "txtloop3endsize"
        Me.txtloop3endsize.Size = New System.Drawing.Size(20, 20)
        Me.txtloop3endsize.TabIndex = 45
        Me.txtloop3endsize.Text = "3"
        '
        'txtLoop5endsize
        '
        Me.txtLoop5endsize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoop5endsize.Location = New System.Drawing.Point(107, 32)
        Me.txtLoop5endsize.Name = "txtLoop5endsize"
        Me.txtLoop5endsize.Size = New System.Drawing.Size(21, 20)
        Me.txtLoop5endsize.TabIndex = 44
        Me.txtLoop5endsize.Text = "3"
        '
        'optLoop
        '
        Me.optLoop.AutoSize = True
        Me.optLoop.Checked = True
        Me.optLoop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoop.Location = New System.Drawing.Point(14, 24)
        Me.optLoop.Name = "optLoop"
        Me.optLoop.Size = New System.Drawing.Size(87, 17)
        Me.optLoop.TabIndex = 1
        Me.optLoop.TabStop = True
        Me.optLoop.Text = "Internal Loop"
        Me.optLoop.UseVisualStyleBackColor = True
        '
        'optHairpin
        '
        Me.optHairpin.AutoSize = True
        Me.optHairpin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHairpin.Location = New System.Drawing.Point(14, 64)
        Me.optHairpin.Name = "optHairpin"
        Me.optHairpin.Size = New System.Drawing.Size(58, 17)
        Me.optHairpin.TabIndex = 2
        Me.optHairpin.Text = "Hairpin"
        Me.optHairpin.UseVisualStyleBackColor = True
        '
        'lblSpecify
        '
        Me.lblSpecify.AutoSize = True
        Me.lblSpecify.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpecify.Location = New System.Drawing.Point(14, 139)
        Me.lblSpecify.Name = "lblSpecify"
        Me.lblSpecify.Size = New System.Drawing.Size(134, 13)
        Me.lblSpecify.TabIndex = 43
        Me.lblSpecify.Text = "Conserved Sequences"
        '
        'butDisplay
        '
        Me.butDisplay.Location = New System.Drawing.Point(58, 417)
        Me.butDisplay.Name = "butDisplay"
        Me.butDisplay.Size = New System.Drawing.Size(75, 23)
        Me.butDisplay.TabIndex = 44
        Me.butDisplay.Text = "Display"
        Me.butDisplay.UseVisualStyleBackColor = True
        '
        'lblmanual
        '
        Me.lblmanual.AutoSize = True
        Me.lblmanual.Location = New System.Drawing.Point(12, 314)
        Me.lblmanual.Name = "lblmanual"
        Me.lblmanual.Size = New System.Drawing.Size(134, 13)
        Me.lblmanual.TabIndex = 45
        Me.lblmanual.Text = "Enter Sequences Manually"
        '
        'txtmannumber
        '
        Me.txtmannumber.Location = New System.Drawing.Point(99, 358)
        Me.txtmannumber.MaxLength = 100000
        Me.txtmannumber.Multiline = True
        Me.txtmannumber.Name = "txtmannumber"
        Me.txtmannumber.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtmannumber.Size = New System.Drawing.Size(26, 23)
        Me.txtmannumber.TabIndex = 46
        Me.txtmannumber.Text = "0"
        '
        'lblmannumber
        '
        Me.lblmannumber.AutoSize = True
        Me.lblmannumber.Location = New System.Drawing.Point(12, 361)
        Me.lblmannumber.Name = "lblmannumber"
        Me.lblmannumber.Size = New System.Drawing.Size(84, 13)
        Me.lblmannumber.TabIndex = 47
        Me.lblmannumber.Text = "# Seq.s Entered"
        '
        'butManual
        '
        Me.butManual.Location = New System.Drawing.Point(131, 355)
        Me.butManual.Name = "butManual"
        Me.butManual.Size = New System.Drawing.Size(53, 26)
        Me.butManual.TabIndex = 48
        Me.butManual.Text = "Load"
        Me.butManual.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineOne})
        Me.ShapeContainer1.Size = New System.Drawing.Size(986, 602)
        Me.ShapeContainer1.TabIndex = 49
        Me.ShapeContainer1.TabStop = False
        '
        'LineOne
        '
        Me.LineOne.Name = "LineOne"
        Me.LineOne.X1 = 194
        Me.LineOne.X2 = 195
        Me.LineOne.Y1 = 28
        Me.LineOne.Y2 = 604
        '
        'ProgBarRNA
        '
        Me.ProgBarRNA.Location = New System.Drawing.Point(209, 563)
        Me.ProgBarRNA.Name = "ProgBarRNA"
        Me.ProgBarRNA.Size = New System.Drawing.Size(95, 24)
        Me.ProgBarRNA.TabIndex = 50
        '
        'txtSumZScore
        '
        Me.txtSumZScore.Location = New System.Drawing.Point(790, 260)
        Me.txtSumZScore.MaxLength = 100000
        Me.txtSumZScore.Multiline = True
        Me.txtSumZScore.Name = "txtSumZScore"
        Me.txtSumZScore.ReadOnly = True
        Me.txtSumZScore.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSumZScore.Size = New System.Drawing.Size(175, 188)
        Me.txtSumZScore.TabIndex = 51
        '
        'lblSumZScore
        '
        Me.lblSumZScore.AutoSize = True
        Me.lblSumZScore.Location = New System.Drawing.Point(787, 244)
        Me.lblSumZScore.Name = "lblSumZScore"
        Me.lblSumZScore.Size = New System.Drawing.Size(69, 13)
        Me.lblSumZScore.TabIndex = 52
        Me.lblSumZScore.Text = "Sum Z-Score"
        '
        'chkOneBase
        '
        Me.chkOneBase.AutoSize = True
        Me.chkOneBase.Checked = True
        Me.chkOneBase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOneBase.Location = New System.Drawing.Point(13, 17)
        Me.chkOneBase.Name = "chkOneBase"
        Me.chkOneBase.Size = New System.Drawing.Size(73, 17)
        Me.chkOneBase.TabIndex = 53
        Me.chkOneBase.Text = "One Base"
        Me.chkOneBase.UseVisualStyleBackColor = True
        '
        'grpSumZ
        '
        Me.grpSumZ.Controls.Add(Me.chkpairRY)
        Me.grpSumZ.Controls.Add(Me.chkpair)
        Me.grpSumZ.Controls.Add(Me.chksepRYRev)
        Me.grpSumZ.Controls.Add(Me.chksepRY)
        Me.grpSumZ.Controls.Add(Me.chkseprev)
        Me.grpSumZ.Controls.Add(Me.chkSep)
        Me.grpSumZ.Controls.Add(Me.chkFourBase)
        Me.grpSumZ.Controls.Add(Me.chkThreeBase)
        Me.grpSumZ.Controls.Add(Me.chkTwoBase)
        Me.grpSumZ.Controls.Add(Me.chkOneBase)
        Me.grpSumZ.Location = New System.Drawing.Point(403, 464)
        Me.grpSumZ.Name = "grpSumZ"
        Me.grpSumZ.Size = New System.Drawing.Size(367, 119)
        Me.grpSumZ.TabIndex = 54
        Me.grpSumZ.TabStop = False
        Me.grpSumZ.Text = "Include in Sum Z-Score"
        '
        'chkpairRY
        '
        Me.chkpairRY.AutoSize = True
        Me.chkpairRY.Checked = True
        Me.chkpairRY.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkpairRY.Location = New System.Drawing.Point(284, 40)
        Me.chkpairRY.Name = "chkpairRY"
        Me.chkpairRY.Size = New System.Drawing.Size(81, 17)
        Me.chkpairRY.TabIndex = 61
        Me.chkpairRY.Text = "Pairing R/Y"
        Me.chkpairRY.UseVisualStyleBackColor = True
        '
        'chkpair
        '
        Me.chkpair.AutoSize = True
        Me.chkpair.Checked = True
        Me.chkpair.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkpair.Location = New System.Drawing.Point(284, 19)
        Me.chkpair.Name = "chkpair"
        Me.chkpair.Size = New System.Drawing.Size(58, 17)
        Me.chkpair.TabIndex = 60
        Me.chkpair.Text = "Pairing"
        Me.chkpair.UseVisualStyleBackColor = True
        '
        'chksepRYRev
        '
        Me.chksepRYRev.AutoSize = True
        Me.chksepRYRev.Checked = True
        Me.chksepRYRev.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chksepRYRev.Location = New System.Drawing.Point(113, 85)
        Me.chksepRYRev.Name = "chksepRYRev"
        Me.chksepRYRev.Size = New System.Drawing.Size(161, 17)
        Me.chksepRYRev.TabIndex = 59
        Me.chksepRYRev.Text = "By Separation, fwd/rev, R/Y"
        Me.chksepRYRev.UseVisualStyleBackColor = True
        '
        'chksepRY
        '
        Me.chksepRY.AutoSize = True
        Me.chksepRY.Checked = True
        Me.chksepRY.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chksepRY.Location = New System.Drawing.Point(113, 63)
        Me.chksepRY.Name = "chksepRY"
        Me.chksepRY.Size = New System.Drawing.Size(115, 17)
        Me.chksepRY.TabIndex = 58
        Me.chksepRY.Text = "By Separation R/Y"
        Me.chksepRY.UseVisualStyleBackColor = True
        '
        'chkseprev
        '
        Me.chkseprev.AutoSize = True
        Me.chkseprev.Checked = True
        Me.chkseprev.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkseprev.Location = New System.Drawing.Point(113, 40)
        Me.chkseprev.Name = "chkseprev"
        Me.chkseprev.Size = New System.Drawing.Size(135, 17)
        Me.chkseprev.TabIndex = 57
        Me.chkseprev.Text = "By Separation, fwd/rev"
        Me.chkseprev.UseVisualStyleBackColor = True
        '
        'chkSep
        '
        Me.chkSep.AutoSize = True
        Me.chkSep.Checked = True
        Me.chkSep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSep.Location = New System.Drawing.Point(113, 17)
        Me.chkSep.Name = "chkSep"
        Me.chkSep.Size = New System.Drawing.Size(92, 17)
        Me.chkSep.TabIndex = 56
        Me.chkSep.Text = "By Separation"
        Me.chkSep.UseVisualStyleBackColor = True
        '
        'chkFourBase
        '
        Me.chkFourBase.AutoSize = True
        Me.chkFourBase.Checked = True
        Me.chkFourBase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFourBase.Location = New System.Drawing.Point(13, 85)
        Me.chkFourBase.Name = "chkFourBase"
        Me.chkFourBase.Size = New System.Drawing.Size(74, 17)
        Me.chkFourBase.TabIndex = 55
        Me.chkFourBase.Text = "Four Base"
        Me.chkFourBase.UseVisualStyleBackColor = True
        '
        'chkThreeBase
        '
        Me.chkThreeBase.AutoSize = True
        Me.chkThreeBase.Checked = True
        Me.chkThreeBase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkThreeBase.Location = New System.Drawing.Point(13, 63)
        Me.chkThreeBase.Name = "chkThreeBase"
        Me.chkThreeBase.Size = New System.Drawing.Size(81, 17)
        Me.chkThreeBase.TabIndex = 55
        Me.chkThreeBase.Text = "Three Base"
        Me.chkThreeBase.UseVisualStyleBackColor = True
        '
        'chkTwoBase
        '
        Me.chkTwoBase.AutoSize = True
        Me.chkTwoBase.Checked = True
        Me.chkTwoBase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTwoBase.Location = New System.Drawing.Point(13, 40)
        Me.chkTwoBase.Name = "chkTwoBase"
        Me.chkTwoBase.Size = New System.Drawing.Size(74, 17)
        Me.chkTwoBase.TabIndex = 54
        Me.chkTwoBase.Text = "Two Base"
        Me.chkTwoBase.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.RNACMlogo
        Me.PictureBox1.Location = New System.Drawing.Point(907, 576)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(67, 14)
        Me.PictureBox1.TabIndex = 35
        Me.PictureBox1.TabStop = False
        '
        'picLegend
        '
        Me.picLegend.Image = My.Resources.Resources.RNACMlegend
        Me.picLegend.Location = New System.Drawing.Point(788, 458)
        Me.picLegend.Name = "picLegend"
        Me.picLegend.Size = New System.Drawing.Size(113, 132)
        Me.picLegend.TabIndex = 4
        Me.picLegend.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(986, 602)
        Me.Controls.Add(Me.grpSumZ)
        Me.Controls.Add(Me.lblSumZScore)
        Me.Controls.Add(Me.txtSumZScore)
        Me.Controls.Add(Me.ProgBarRNA)
        Me.Controls.Add(Me.butManual)
        Me.Controls.Add(Me.lblmannumber)
        Me.Controls.Add(Me.txtmannumber)
        Me.Controls.Add(Me.lblmanual)
        Me.Controls.Add(Me.butDisplay)
        Me.Controls.Add(Me.lblSpecify)
        Me.Controls.Add(Me.grpRandomType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtHairpin)
        Me.Controls.Add(Me.lblStem5end)
        Me.Controls.Add(Me.lblStem3end)
        Me.Controls.Add(Me.txtStem3end)
        Me.Controls.Add(Me.txtStem5end)
        Me.Controls.Add(Me.txtManual)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.butSaveFile)
        Me.Controls.Add(Me.butFind)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lblColumn3)
        Me.Controls.Add(Me.lblColumn2)
        Me.Controls.Add(Me.lblColumn1)
        Me.Controls.Add(Me.lblTrendsPairRY)
        Me.Controls.Add(Me.txtTrendsPairRY)
        Me.Controls.Add(Me.lblTrendsRevRY)
        Me.Controls.Add(Me.txtTrendsRevRY)
        Me.Controls.Add(Me.lblTrendsRY)
        Me.Controls.Add(Me.txtTrendsRY)
        Me.Controls.Add(Me.lblTrendsPurine)
        Me.Controls.Add(Me.txtTrendsPurine)
        Me.Controls.Add(Me.lblTrendsPair)
        Me.Controls.Add(Me.txtTrendsPair)
        Me.Controls.Add(Me.lblTrendsRev)
        Me.Controls.Add(Me.txtTrendsRev)
        Me.Controls.Add(Me.lblTrendsSep)
        Me.Controls.Add(Me.txtTrendsSep)
        Me.Controls.Add(Me.lblTrends4)
        Me.Controls.Add(Me.txtTrends4)
        Me.Controls.Add(Me.lblTrends3)
        Me.Controls.Add(Me.txtTrends3)
        Me.Controls.Add(Me.lblTrends2)
        Me.Controls.Add(Me.TxtTrends2)
        Me.Controls.Add(Me.lblTrends1)
        Me.Controls.Add(Me.txtTrends1)
        Me.Controls.Add(Me.butOpenFile)
        Me.Controls.Add(Me.picLegend)
        Me.Controls.Add(Me.grpZScore)
        Me.Controls.Add(Me.mnuStrip)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.mnuStrip
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "RNA Privileged Space Predictor 2.0"
        Me.grpZScore.ResumeLayout(False)
        Me.grpZScore.PerformLayout()
        Me.mnuStrip.ResumeLayout(False)
        Me.mnuStrip.PerformLayout()
        Me.grpRandomType.ResumeLayout(False)
        Me.grpRandomType.PerformLayout()
        Me.grpSumZ.ResumeLayout(False)
        Me.grpSumZ.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLegend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
