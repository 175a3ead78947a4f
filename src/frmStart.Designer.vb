<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
        Me.grpType = New System.Windows.Forms.GroupBox()
        Me.butLigandLibrary = New System.Windows.Forms.Button()
        Me.butRNASelection = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RnaLibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LigandLibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.grpType.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpType
        '
        Me.grpType.BackColor = System.Drawing.Color.Transparent
        Me.grpType.Controls.Add(Me.butLigandLibrary)
        Me.grpType.Controls.Add(Me.butRNASelection)
        Me.grpType.ForeColor = System.Drawing.Color.White
        Me.grpType.Location = New System.Drawing.Point(90, 143)
        Me.grpType.Name = "grpType"
        Me.grpType.Size = New System.Drawing.Size(210, 137)
        Me.grpType.TabIndex = 3
        Me.grpType.TabStop = False
        Me.grpType.Text = "Load Program"
        '
        'butLigandLibrary
        '
        Me.butLigandLibrary.ForeColor = System.Drawing.Color.Black
        Me.butLigandLibrary.Location = New System.Drawing.Point(42, 79)
        Me.butLigandLibrary.Name = "butLigandLibrary"
        Me.butLigandLibrary.Size = New System.Drawing.Size(122, 25)
        Me.butLigandLibrary.TabIndex = 1
        Me.butLigandLibrary.Text = "PCSP"
        Me.butLigandLibrary.UseVisualStyleBackColor = True
        '
        'butRNASelection
        '
        Me.butRNASelection.ForeColor = System.Drawing.Color.Black
        Me.butRNASelection.Location = New System.Drawing.Point(42, 33)
        Me.butRNASelection.Name = "butRNASelection"
        Me.butRNASelection.Size = New System.Drawing.Size(122, 25)
        Me.butRNASelection.TabIndex = 0
        Me.butRNASelection.Text = "RNA-PSP"
        Me.butRNASelection.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(681, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RnaLibraryToolStripMenuItem, Me.LigandLibraryToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'RnaLibraryToolStripMenuItem
        '
        Me.RnaLibraryToolStripMenuItem.Name = "RnaLibraryToolStripMenuItem"
        Me.RnaLibraryToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RnaLibraryToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RnaLibraryToolStripMenuItem.Text = "RNA-PSP"
        '
        'LigandLibraryToolStripMenuItem
        '
        Me.LigandLibraryToolStripMenuItem.Name = "LigandLibraryToolStripMenuItem"
        Me.LigandLibraryToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.LigandLibraryToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.LigandLibraryToolStripMenuItem.Text = "PCSP"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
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
        Me.GetHelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.GetHelpToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.GetHelpToolStripMenuItem.Text = "Get Help"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.array
        Me.PictureBox1.Location = New System.Drawing.Point(398, 236)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(205, 138)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.RNAPSPLOGO
        Me.PictureBox2.Location = New System.Drawing.Point(306, 56)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(365, 155)
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(681, 435)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.grpType)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "frmStart"
        Me.Text = "Sequence Research Group"
        Me.grpType.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpType As System.Windows.Forms.GroupBox
    Friend WithEvents butLigandLibrary As System.Windows.Forms.Button
    Friend WithEvents butRNASelection As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RnaLibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LigandLibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
