<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Dim GeneralOverviewNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("General Overview")
        Dim TrendTypesNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Trend Types")
        Dim ZScoreNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Z-Score")
        Dim SumZScoreNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sum Z Score")
        Dim TrendsNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Trends", New System.Windows.Forms.TreeNode() {TrendTypesNode, ZScoreNode, SumZScoreNode})
        Dim ByFileNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("By File")
        Dim ManuallyNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Manually")
        Dim LoadingSequencesNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Loading Sequences", New System.Windows.Forms.TreeNode() {ByFileNode, ManuallyNode})
        Dim SavingFilesNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Saving Files")
        Dim RNALibraryNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("RNA-PSP", New System.Windows.Forms.TreeNode() {TrendsNode, LoadingSequencesNode, SavingFilesNode})
        Dim NomenclatureNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Defining Nomenclature")
        Dim ParamtersNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Defining Parameters")
        Dim LoadingResultsNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Loading Selection Results")
        Dim StructuralNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Structural Trends")
        Dim LabudaNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Weighted Binder Formula")
        Dim PCSPNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("PCSP", New System.Windows.Forms.TreeNode() {NomenclatureNode, ParamtersNode, LoadingResultsNode, StructuralNode, LabudaNode})
        Dim ProgramHistoryNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Program History")
        Dim TopicsNode As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Topics", New System.Windows.Forms.TreeNode() {GeneralOverviewNode, RNALibraryNode, PCSPNode, ProgramHistoryNode})
        Me.txthelp = New System.Windows.Forms.TextBox()
        Me.TreeHelp = New System.Windows.Forms.TreeView()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txthelp
        '
        Me.txthelp.Location = New System.Drawing.Point(204, 76)
        Me.txthelp.Multiline = True
        Me.txthelp.Name = "txthelp"
        Me.txthelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthelp.Size = New System.Drawing.Size(271, 424)
        Me.txthelp.TabIndex = 1
        '
        'TreeHelp
        '
        Me.TreeHelp.Location = New System.Drawing.Point(12, 76)
        Me.TreeHelp.Name = "TreeHelp"
        GeneralOverviewNode.Name = "GeneralOverviewNode"
        GeneralOverviewNode.Text = "General Overview"
        TrendTypesNode.Name = "TrendTypesNode"
        TrendTypesNode.Text = "Trend Types"
        ZScoreNode.Name = "ZScoreNode"
        ZScoreNode.Text = "Z-Score"
        SumZScoreNode.Name = "SumZScoreNode"
        SumZScoreNode.Text = "Sum Z Score"
        TrendsNode.Name = "TrendsNode"
        TrendsNode.Text = "Trends"
        ByFileNode.Name = "ByFileNode"
        ByFileNode.Text = "By File"
        ManuallyNode.Name = "ManuallyNode"
        ManuallyNode.Text = "Manually"
        LoadingSequencesNode.Name = "LoadingSequencesNode"
        LoadingSequencesNode.Text = "Loading Sequences"
        SavingFilesNode.Name = "SavingFilesNode"
        SavingFilesNode.Text = "Saving Files"
        RNALibraryNode.Name = "RNALibraryNode"
        RNALibraryNode.Text = "RNA-PSP"
        NomenclatureNode.Name = "NomenclatureNode"
        NomenclatureNode.Text = "Defining Nomenclature"
        ParamtersNode.Name = "ParamtersNode"
        ParamtersNode.Text = "Defining Parameters"
        LoadingResultsNode.Name = "LoadingResultsNode"
        LoadingResultsNode.Text = "Loading Selection Results"
        StructuralNode.Name = "Structural Node"
        StructuralNode.Text = "Structural Trends"
        LabudaNode.Name = "LabudaNode"
        LabudaNode.Text = "Weighted Binder Formula"
        PCSPNode.Name = "PCSPNode"
        PCSPNode.Text = "PCSP"
        ProgramHistoryNode.Name = "ProgramHistoryNode"
        ProgramHistoryNode.Text = "Program History"
        TopicsNode.Name = "TopicsNode"
        TopicsNode.Text = "Topics"
        Me.TreeHelp.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TopicsNode})
        Me.TreeHelp.Size = New System.Drawing.Size(184, 228)
        Me.TreeHelp.TabIndex = 3
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.Location = New System.Drawing.Point(201, 55)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(50, 18)
        Me.lblHelp.TabIndex = 2
        Me.lblHelp.Text = "Topic"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(492, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseHelpToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'CloseHelpToolStripMenuItem
        '
        Me.CloseHelpToolStripMenuItem.Name = "CloseHelpToolStripMenuItem"
        Me.CloseHelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CloseHelpToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.CloseHelpToolStripMenuItem.Text = "Close Help"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.RNAPSP.My.Resources.Resources.RNACMlogo
        Me.PictureBox1.Location = New System.Drawing.Point(413, 506)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(67, 14)
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(492, 524)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TreeHelp)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.txthelp)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmHelp"
        Me.Text = "Help"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txthelp As System.Windows.Forms.TextBox
    Friend WithEvents TreeHelp As System.Windows.Forms.TreeView
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
