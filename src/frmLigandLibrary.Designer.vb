<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLigandLibrary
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
        Me.MnuLigandLibrary = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainScreenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewSourceCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadLigandLibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblUserDefined = New System.Windows.Forms.Label()
        Me.LineOne = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lblLigLibSize = New System.Windows.Forms.Label()
        Me.txtLigLibSize = New System.Windows.Forms.TextBox()
        Me.txtLigBuildBlocks = New System.Windows.Forms.TextBox()
        Me.lblLigBuildBlocks = New System.Windows.Forms.Label()
        Me.txtNumPerLig = New System.Windows.Forms.TextBox()
        Me.lblNumPerLig = New System.Windows.Forms.Label()
        Me.lblNomenclature = New System.Windows.Forms.Label()
        Me.txtNomenclature = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.butLoad = New System.Windows.Forms.Button()
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.txtLigLib = New System.Windows.Forms.TextBox()
        Me.butFindTrends = New System.Windows.Forms.Button()
        Me.txtBinder = New System.Windows.Forms.TextBox()
        Me.lblBinder = New System.Windows.Forms.Label()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.txtBinders = New System.Windows.Forms.TextBox()
        Me.txtQuatalia = New System.Windows.Forms.TextBox()
        Me.lblBinders = New System.Windows.Forms.Label()
        Me.lblQuatalia = New System.Windows.Forms.Label()
        Me.lblxx = New System.Windows.Forms.Label()
        Me.ProgBar = New System.Windows.Forms.ProgressBar()
        Me.lblSingle = New System.Windows.Forms.Label()
        Me.lblDouble = New System.Windows.Forms.Label()
        Me.lblWeightedDouble = New System.Windows.Forms.Label()
        Me.lblUserDouble = New System.Windows.Forms.Label()
        Me.txtQuatalia2 = New System.Windows.Forms.TextBox()
        Me.txtBinders2 = New System.Windows.Forms.TextBox()
        Me.lblQuataliaSep = New System.Windows.Forms.Label()
        Me.lblUserSep = New System.Windows.Forms.Label()
        Me.txtQuataliaSep = New System.Windows.Forms.TextBox()
        Me.txtBindersSep = New System.Windows.Forms.TextBox()
        Me.lblDoubleSep = New System.Windows.Forms.Label()
        Me.lblEntire = New System.Windows.Forms.Label()
        Me.lblEntireUser = New System.Windows.Forms.Label()
        Me.txtBinderEntire = New System.Windows.Forms.TextBox()
        Me.lblQuataliaEntire = New System.Windows.Forms.Label()
        Me.txtQuataliaEntire = New System.Windows.Forms.TextBox()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.butSaveFile = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.MnuLigandLibrary.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MnuLigandLibrary
        '
        Me.MnuLigandLibrary.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.MnuLigandLibrary.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.HelpToolStripMenuItem1})
        Me.MnuLigandLibrary.Location = New System.Drawing.Point(0, 0)
        Me.MnuLigandLibrary.Name = "MnuLigandLibrary"
        Me.MnuLigandLibrary.Size = New System.Drawing.Size(759, 24)
        Me.MnuLigandLibrary.TabIndex = 0
        Me.MnuLigandLibrary.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainScreenToolStripMenuItem1, Me.ClearToolStripMenuItem, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'MainScreenToolStripMenuItem1
        '
        Me.MainScreenToolStripMenuItem1.Enabled = False
        Me.MainScreenToolStripMenuItem1.Name = "MainScreenToolStripMenuItem1"
        Me.MainScreenToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MainScreenToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.MainScreenToolStripMenuItem1.Text = "Main Screen"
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
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHelpToolStripMenuItem, Me.ViewSourceCodeToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'ViewHelpToolStripMenuItem
        '
        Me.ViewHelpToolStripMenuItem.Name = "ViewHelpToolStripMenuItem"
        Me.ViewHelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ViewHelpToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ViewHelpToolStripMenuItem.Text = "Get Help"
        '
        'ViewSourceCodeToolStripMenuItem
        '
        Me.ViewSourceCodeToolStripMenuItem.Name = "ViewSourceCodeToolStripMenuItem"
        Me.ViewSourceCodeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ViewSourceCodeToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ViewSourceCodeToolStripMenuItem.Text = "View Source Code"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainScreenToolStripMenuItem, Me.LoadLigandLibraryToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'MainScreenToolStripMenuItem
        '
        Me.MainScreenToolStripMenuItem.Name = "MainScreenToolStripMenuItem"
        Me.MainScreenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MainScreenToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.MainScreenToolStripMenuItem.Text = "Main Screen"
        '
        'LoadLigandLibraryToolStripMenuItem
        '
        Me.LoadLigandLibraryToolStripMenuItem.Name = "LoadLigandLibraryToolStripMenuItem"
        Me.LoadLigandLibraryToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LoadLigandLibraryToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.LoadLigandLibraryToolStripMenuItem.Text = "Load Library"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SaveToolStripMenuItem.Text = "Save Data"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetHelpToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'GetHelpToolStripMenuItem
        '
        Me.GetHelpToolStripMenuItem.Name = "GetHelpToolStripMenuItem"
        Me.GetHelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.GetHelpToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.GetHelpToolStripMenuItem.Text = "Get Help"
        '
        'lblUserDefined
        '
        Me.lblUserDefined.AutoSize = True
        Me.lblUserDefined.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined.Location = New System.Drawing.Point(12, 30)
        Me.lblUserDefined.Name = "lblUserDefined"
        Me.lblUserDefined.Size = New System.Drawing.Size(148, 13)
        Me.lblUserDefined.TabIndex = 44
        Me.lblUserDefined.Text = "User Defined Parameters"
        '
        'LineOne
        '
        Me.LineOne.Name = "LineOne"
        Me.LineOne.X1 = 184
        Me.LineOne.X2 = 185
        Me.LineOne.Y1 = 30
        Me.LineOne.Y2 = 606
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineOne})
        Me.ShapeContainer1.Size = New System.Drawing.Size(759, 600)
        Me.ShapeContainer1.TabIndex = 45
        Me.ShapeContainer1.TabStop = False
        '
        'lblLigLibSize
        '
        Me.lblLigLibSize.AutoSize = True
        Me.lblLigLibSize.Location = New System.Drawing.Point(12, 54)
        Me.lblLigLibSize.Name = "lblLigLibSize"
        Me.lblLigLibSize.Size = New System.Drawing.Size(96, 13)
        Me.lblLigLibSize.TabIndex = 46
        Me.lblLigLibSize.Text = "Ligand Library Size"
        '
        'txtLigLibSize
        '
        Me.txtLigLibSize.Location = New System.Drawing.Point(114, 51)
        Me.txtLigLibSize.Name = "txtLigLibSize"
        Me.txtLigLibSize.Size = New System.Drawing.Size(35, 20)
        Me.txtLigLibSize.TabIndex = 47
        Me.txtLigLibSize.Text = "104"
        '
        'txtLigBuildBlocks
        '
        Me.txtLigBuildBlocks.Location = New System.Drawing.Point(114, 90)
        Me.txtLigBuildBlocks.Name = "txtLigBuildBlocks"
        Me.txtLigBuildBlocks.Size = New System.Drawing.Size(35, 20)
        Me.txtLigBuildBlocks.TabIndex = 49
        Me.txtLigBuildBlocks.Text = "9"
        '
        'lblLigBuildBlocks
        '
        Me.lblLigBuildBlocks.Location = New System.Drawing.Point(12, 81)
        Me.lblLigBuildBlocks.Name = "lblLigBuildBlocks"
        Me.lblLigBuildBlocks.Size = New System.Drawing.Size(79, 38)
        Me.lblLigBuildBlocks.TabIndex = 48
        Me.lblLigBuildBlocks.Text = "Size of Building Block Library"
        '
        'txtNumPerLig
        '
        Me.txtNumPerLig.Location = New System.Drawing.Point(114, 127)
        Me.txtNumPerLig.Name = "txtNumPerLig"
        Me.txtNumPerLig.Size = New System.Drawing.Size(35, 20)
        Me.txtNumPerLig.TabIndex = 51
        Me.txtNumPerLig.Text = "3"
        '
        'lblNumPerLig
        '
        Me.lblNumPerLig.Location = New System.Drawing.Point(12, 119)
        Me.lblNumPerLig.Name = "lblNumPerLig"
        Me.lblNumPerLig.Size = New System.Drawing.Size(96, 32)
        Me.lblNumPerLig.TabIndex = 50
        Me.lblNumPerLig.Text = "Number of Building Blocks per Ligand"
        '
        'lblNomenclature
        '
        Me.lblNomenclature.AutoSize = True
        Me.lblNomenclature.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomenclature.Location = New System.Drawing.Point(12, 175)
        Me.lblNomenclature.Name = "lblNomenclature"
        Me.lblNomenclature.Size = New System.Drawing.Size(163, 13)
        Me.lblNomenclature.TabIndex = 52
        Me.lblNomenclature.Text = "User Defined Nomenclature"
        '
        'txtNomenclature
        '
        Me.txtNomenclature.Location = New System.Drawing.Point(15, 247)
        Me.txtNomenclature.Name = "txtNomenclature"
        Me.txtNomenclature.Size = New System.Drawing.Size(113, 20)
        Me.txtNomenclature.TabIndex = 53
        Me.txtNomenclature.Text = "SS Bz PP Bl II Tp Tr Ag Pg"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 46)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Define Two Letter Abbreviation for Each Building Block Separated By a Single Space" & _
            ""
        '
        'butLoad
        '
        Me.butLoad.Location = New System.Drawing.Point(15, 289)
        Me.butLoad.Name = "butLoad"
        Me.butLoad.Size = New System.Drawing.Size(145, 29)
        Me.butLoad.TabIndex = 55
        Me.butLoad.Text = "Load Selection Results"
        Me.butLoad.UseVisualStyleBackColor = True
        '
        'OpenFile
        '
        Me.OpenFile.FileName = "OpenFileDialog1"
        '
        'txtLigLib
        '
        Me.txtLigLib.Location = New System.Drawing.Point(15, 324)
        Me.txtLigLib.Multiline = True
        Me.txtLigLib.Name = "txtLigLib"
        Me.txtLigLib.ReadOnly = True
        Me.txtLigLib.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLigLib.Size = New System.Drawing.Size(145, 78)
        Me.txtLigLib.TabIndex = 56
        '
        'butFindTrends
        '
        Me.butFindTrends.Location = New System.Drawing.Point(12, 453)
        Me.butFindTrends.Name = "butFindTrends"
        Me.butFindTrends.Size = New System.Drawing.Size(145, 27)
        Me.butFindTrends.TabIndex = 57
        Me.butFindTrends.Text = "Find Trends"
        Me.butFindTrends.UseVisualStyleBackColor = True
        '
        'txtBinder
        '
        Me.txtBinder.Location = New System.Drawing.Point(122, 427)
        Me.txtBinder.Name = "txtBinder"
        Me.txtBinder.Size = New System.Drawing.Size(23, 20)
        Me.txtBinder.TabIndex = 59
        Me.txtBinder.Text = "20"
        '
        'lblBinder
        '
        Me.lblBinder.Location = New System.Drawing.Point(12, 419)
        Me.lblBinder.Name = "lblBinder"
        Me.lblBinder.Size = New System.Drawing.Size(116, 28)
        Me.lblBinder.TabIndex = 58
        Me.lblBinder.Text = "Minimum Relative Intensity for ""Binder"""
        '
        'lblPercent
        '
        Me.lblPercent.AutoSize = True
        Me.lblPercent.Location = New System.Drawing.Point(145, 430)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(15, 13)
        Me.lblPercent.TabIndex = 60
        Me.lblPercent.Text = "%"
        '
        'txtBinders
        '
        Me.txtBinders.Location = New System.Drawing.Point(387, 159)
        Me.txtBinders.Multiline = True
        Me.txtBinders.Name = "txtBinders"
        Me.txtBinders.ReadOnly = True
        Me.txtBinders.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBinders.Size = New System.Drawing.Size(151, 108)
        Me.txtBinders.TabIndex = 61
        '
        'txtQuatalia
        '
        Me.txtQuatalia.Location = New System.Drawing.Point(387, 294)
        Me.txtQuatalia.Multiline = True
        Me.txtQuatalia.Name = "txtQuatalia"
        Me.txtQuatalia.ReadOnly = True
        Me.txtQuatalia.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtQuatalia.Size = New System.Drawing.Size(151, 108)
        Me.txtQuatalia.TabIndex = 62
        '
        'lblBinders
        '
        Me.lblBinders.AutoSize = True
        Me.lblBinders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBinders.Location = New System.Drawing.Point(384, 139)
        Me.lblBinders.Name = "lblBinders"
        Me.lblBinders.Size = New System.Drawing.Size(107, 13)
        Me.lblBinders.TabIndex = 63
        Me.lblBinders.Text = "User Defined Binders"
        '
        'lblQuatalia
        '
        Me.lblQuatalia.AutoSize = True
        Me.lblQuatalia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuatalia.Location = New System.Drawing.Point(385, 278)
        Me.lblQuatalia.Name = "lblQuatalia"
        Me.lblQuatalia.Size = New System.Drawing.Size(91, 13)
        Me.lblQuatalia.TabIndex = 64
        Me.lblQuatalia.Text = "Weighted Binders"
        '
        'lblxx
        '
        Me.lblxx.Location = New System.Drawing.Point(9, 508)
        Me.lblxx.Name = "lblxx"
        Me.lblxx.Size = New System.Drawing.Size(163, 46)
        Me.lblxx.TabIndex = 65
        Me.lblxx.Text = "The abbreviation xx is reserved to denote any random building block"
        '
        'ProgBar
        '
        Me.ProgBar.Location = New System.Drawing.Point(32, 486)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(96, 19)
        Me.ProgBar.TabIndex = 66
        '
        'lblSingle
        '
        Me.lblSingle.AutoSize = True
        Me.lblSingle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSingle.Location = New System.Drawing.Point(384, 119)
        Me.lblSingle.Name = "lblSingle"
        Me.lblSingle.Size = New System.Drawing.Size(91, 13)
        Me.lblSingle.TabIndex = 67
        Me.lblSingle.Text = "Single Position"
        '
        'lblDouble
        '
        Me.lblDouble.AutoSize = True
        Me.lblDouble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDouble.Location = New System.Drawing.Point(575, 119)
        Me.lblDouble.Name = "lblDouble"
        Me.lblDouble.Size = New System.Drawing.Size(134, 13)
        Me.lblDouble.TabIndex = 68
        Me.lblDouble.Text = "Two Position, Specific"
        '
        'lblWeightedDouble
        '
        Me.lblWeightedDouble.AutoSize = True
        Me.lblWeightedDouble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeightedDouble.Location = New System.Drawing.Point(576, 278)
        Me.lblWeightedDouble.Name = "lblWeightedDouble"
        Me.lblWeightedDouble.Size = New System.Drawing.Size(91, 13)
        Me.lblWeightedDouble.TabIndex = 72
        Me.lblWeightedDouble.Text = "Weighted Binders"
        '
        'lblUserDouble
        '
        Me.lblUserDouble.AutoSize = True
        Me.lblUserDouble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDouble.Location = New System.Drawing.Point(575, 139)
        Me.lblUserDouble.Name = "lblUserDouble"
        Me.lblUserDouble.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDouble.TabIndex = 71
        Me.lblUserDouble.Text = "User Defined Binders"
        '
        'txtQuatalia2
        '
        Me.txtQuatalia2.Location = New System.Drawing.Point(578, 294)
        Me.txtQuatalia2.Multiline = True
        Me.txtQuatalia2.Name = "txtQuatalia2"
        Me.txtQuatalia2.ReadOnly = True
        Me.txtQuatalia2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtQuatalia2.Size = New System.Drawing.Size(151, 108)
        Me.txtQuatalia2.TabIndex = 70
        '
        'txtBinders2
        '
        Me.txtBinders2.Location = New System.Drawing.Point(578, 159)
        Me.txtBinders2.Multiline = True
        Me.txtBinders2.Name = "txtBinders2"
        Me.txtBinders2.ReadOnly = True
        Me.txtBinders2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBinders2.Size = New System.Drawing.Size(151, 108)
        Me.txtBinders2.TabIndex = 69
        '
        'lblQuataliaSep
        '
        Me.lblQuataliaSep.AutoSize = True
        Me.lblQuataliaSep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuataliaSep.Location = New System.Drawing.Point(764, 278)
        Me.lblQuataliaSep.Name = "lblQuataliaSep"
        Me.lblQuataliaSep.Size = New System.Drawing.Size(91, 13)
        Me.lblQuataliaSep.TabIndex = 77
        Me.lblQuataliaSep.Text = "Weighted Binders"
        Me.lblQuataliaSep.Visible = False
        '
        'lblUserSep
        '
        Me.lblUserSep.AutoSize = True
        Me.lblUserSep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserSep.Location = New System.Drawing.Point(763, 139)
        Me.lblUserSep.Name = "lblUserSep"
        Me.lblUserSep.Size = New System.Drawing.Size(107, 13)
        Me.lblUserSep.TabIndex = 76
        Me.lblUserSep.Text = "User Defined Binders"
        Me.lblUserSep.Visible = False
        '
        'txtQuataliaSep
        '
        Me.txtQuataliaSep.Location = New System.Drawing.Point(766, 294)
        Me.txtQuataliaSep.Multiline = True
        Me.txtQuataliaSep.Name = "txtQuataliaSep"
        Me.txtQuataliaSep.ReadOnly = True
        Me.txtQuataliaSep.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtQuataliaSep.Size = New System.Drawing.Size(151, 108)
        Me.txtQuataliaSep.TabIndex = 75
        Me.txtQuataliaSep.Visible = False
        '
        'txtBindersSep
        '
        Me.txtBindersSep.Location = New System.Drawing.Point(766, 159)
        Me.txtBindersSep.Multiline = True
        Me.txtBindersSep.Name = "txtBindersSep"
        Me.txtBindersSep.ReadOnly = True
        Me.txtBindersSep.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBindersSep.Size = New System.Drawing.Size(151, 108)
        Me.txtBindersSep.TabIndex = 74
        Me.txtBindersSep.Visible = False
        '
        'lblDoubleSep
        '
        Me.lblDoubleSep.AutoSize = True
        Me.lblDoubleSep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoubleSep.Location = New System.Drawing.Point(763, 119)
        Me.lblDoubleSep.Name = "lblDoubleSep"
        Me.lblDoubleSep.Size = New System.Drawing.Size(167, 13)
        Me.lblDoubleSep.TabIndex = 73
        Me.lblDoubleSep.Text = "Two Position, By Separation"
        Me.lblDoubleSep.Visible = False
        '
        'lblEntire
        '
        Me.lblEntire.AutoSize = True
        Me.lblEntire.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntire.Location = New System.Drawing.Point(212, 119)
        Me.lblEntire.Name = "lblEntire"
        Me.lblEntire.Size = New System.Drawing.Size(111, 13)
        Me.lblEntire.TabIndex = 83
        Me.lblEntire.Text = "In Entire Structure"
        '
        'lblEntireUser
        '
        Me.lblEntireUser.AutoSize = True
        Me.lblEntireUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntireUser.Location = New System.Drawing.Point(212, 139)
        Me.lblEntireUser.Name = "lblEntireUser"
        Me.lblEntireUser.Size = New System.Drawing.Size(107, 13)
        Me.lblEntireUser.TabIndex = 82
        Me.lblEntireUser.Text = "User Defined Binders"
        '
        'txtBinderEntire
        '
        Me.txtBinderEntire.Location = New System.Drawing.Point(215, 159)
        Me.txtBinderEntire.Multiline = True
        Me.txtBinderEntire.Name = "txtBinderEntire"
        Me.txtBinderEntire.ReadOnly = True
        Me.txtBinderEntire.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBinderEntire.Size = New System.Drawing.Size(151, 108)
        Me.txtBinderEntire.TabIndex = 81
        '
        'lblQuataliaEntire
        '
        Me.lblQuataliaEntire.AutoSize = True
        Me.lblQuataliaEntire.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuataliaEntire.Location = New System.Drawing.Point(213, 278)
        Me.lblQuataliaEntire.Name = "lblQuataliaEntire"
        Me.lblQuataliaEntire.Size = New System.Drawing.Size(91, 13)
        Me.lblQuataliaEntire.TabIndex = 85
        Me.lblQuataliaEntire.Text = "Weighted Binders"
        '
        'txtQuataliaEntire
        '
        Me.txtQuataliaEntire.Location = New System.Drawing.Point(215, 294)
        Me.txtQuataliaEntire.Multiline = True
        Me.txtQuataliaEntire.Name = "txtQuataliaEntire"
        Me.txtQuataliaEntire.ReadOnly = True
        Me.txtQuataliaEntire.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtQuataliaEntire.Size = New System.Drawing.Size(151, 108)
        Me.txtQuataliaEntire.TabIndex = 84
        '
        'butSaveFile
        '
        Me.butSaveFile.Location = New System.Drawing.Point(32, 557)
        Me.butSaveFile.Name = "butSaveFile"
        Me.butSaveFile.Size = New System.Drawing.Size(109, 27)
        Me.butSaveFile.TabIndex = 86
        Me.butSaveFile.Text = "Save To File"
        Me.butSaveFile.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.RNACMlogo
        Me.PictureBox1.Location = New System.Drawing.Point(662, 554)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(67, 14)
        Me.PictureBox1.TabIndex = 78
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.array1
        Me.PictureBox2.Location = New System.Drawing.Point(335, 430)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(203, 138)
        Me.PictureBox2.TabIndex = 87
        Me.PictureBox2.TabStop = False
        '
        'frmLigandLibrary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(759, 600)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.butSaveFile)
        Me.Controls.Add(Me.lblQuataliaEntire)
        Me.Controls.Add(Me.txtQuataliaEntire)
        Me.Controls.Add(Me.lblEntire)
        Me.Controls.Add(Me.lblEntireUser)
        Me.Controls.Add(Me.txtBinderEntire)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblQuataliaSep)
        Me.Controls.Add(Me.lblUserSep)
        Me.Controls.Add(Me.txtQuataliaSep)
        Me.Controls.Add(Me.txtBindersSep)
        Me.Controls.Add(Me.lblDoubleSep)
        Me.Controls.Add(Me.lblWeightedDouble)
        Me.Controls.Add(Me.lblUserDouble)
        Me.Controls.Add(Me.txtQuatalia2)
        Me.Controls.Add(Me.txtBinders2)
        Me.Controls.Add(Me.lblDouble)
        Me.Controls.Add(Me.lblSingle)
        Me.Controls.Add(Me.ProgBar)
        Me.Controls.Add(Me.lblxx)
        Me.Controls.Add(Me.lblQuatalia)
        Me.Controls.Add(Me.lblBinders)
        Me.Controls.Add(Me.txtQuatalia)
        Me.Controls.Add(Me.txtBinders)
        Me.Controls.Add(Me.lblPercent)
        Me.Controls.Add(Me.txtBinder)
        Me.Controls.Add(Me.lblBinder)
        Me.Controls.Add(Me.butFindTrends)
        Me.Controls.Add(Me.txtLigLib)
        Me.Controls.Add(Me.butLoad)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNomenclature)
        Me.Controls.Add(Me.lblNomenclature)
        Me.Controls.Add(Me.txtNumPerLig)
        Me.Controls.Add(Me.lblNumPerLig)
        Me.Controls.Add(Me.txtLigBuildBlocks)
        Me.Controls.Add(Me.lblLigBuildBlocks)
        Me.Controls.Add(Me.txtLigLibSize)
        Me.Controls.Add(Me.lblLigLibSize)
        Me.Controls.Add(Me.lblUserDefined)
        Me.Controls.Add(Me.MnuLigandLibrary)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.MainMenuStrip = Me.MnuLigandLibrary
        Me.Name = "frmLigandLibrary"
        Me.Text = "PCSP"
        Me.MnuLigandLibrary.ResumeLayout(False)
        Me.MnuLigandLibrary.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MnuLigandLibrary As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblUserDefined As System.Windows.Forms.Label
    Friend WithEvents LineOne As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblLigLibSize As System.Windows.Forms.Label
    Friend WithEvents txtLigLibSize As System.Windows.Forms.TextBox
    Friend WithEvents txtLigBuildBlocks As System.Windows.Forms.TextBox
    Friend WithEvents lblLigBuildBlocks As System.Windows.Forms.Label
    Friend WithEvents txtNumPerLig As System.Windows.Forms.TextBox
    Friend WithEvents lblNumPerLig As System.Windows.Forms.Label
    Friend WithEvents lblNomenclature As System.Windows.Forms.Label
    Friend WithEvents txtNomenclature As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LoadLigandLibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butLoad As System.Windows.Forms.Button
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtLigLib As System.Windows.Forms.TextBox
    Friend WithEvents butFindTrends As System.Windows.Forms.Button
    Friend WithEvents txtBinder As System.Windows.Forms.TextBox
    Friend WithEvents lblBinder As System.Windows.Forms.Label
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents txtBinders As System.Windows.Forms.TextBox
    Friend WithEvents txtQuatalia As System.Windows.Forms.TextBox
    Friend WithEvents lblBinders As System.Windows.Forms.Label
    Friend WithEvents lblQuatalia As System.Windows.Forms.Label
    Friend WithEvents lblxx As System.Windows.Forms.Label
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSingle As System.Windows.Forms.Label
    Friend WithEvents lblDouble As System.Windows.Forms.Label
    Friend WithEvents lblWeightedDouble As System.Windows.Forms.Label
    Friend WithEvents lblUserDouble As System.Windows.Forms.Label
    Friend WithEvents txtQuatalia2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBinders2 As System.Windows.Forms.TextBox
    Friend WithEvents lblQuataliaSep As System.Windows.Forms.Label
    Friend WithEvents lblUserSep As System.Windows.Forms.Label
    Friend WithEvents txtQuataliaSep As System.Windows.Forms.TextBox
    Friend WithEvents txtBindersSep As System.Windows.Forms.TextBox
    Friend WithEvents lblDoubleSep As System.Windows.Forms.Label
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblEntire As System.Windows.Forms.Label
    Friend WithEvents lblEntireUser As System.Windows.Forms.Label
    Friend WithEvents txtBinderEntire As System.Windows.Forms.TextBox
    Friend WithEvents lblQuataliaEntire As System.Windows.Forms.Label
    Friend WithEvents txtQuataliaEntire As System.Windows.Forms.TextBox
    Friend WithEvents MainScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents butSaveFile As System.Windows.Forms.Button
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainScreenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewSourceCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
