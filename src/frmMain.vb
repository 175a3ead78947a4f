' Holds the main window's control references and the form-level state that any member of this
' partial class can share between calls, plus its construction and disposal. The constructor's
' only step is InitializeComponent. Dispose releases the components container before handing off
' to the base Form. Two large arrays of the same size, several Long counters, two strings and a
' StreamReader sit at class scope, so members can read or change them without passing them around.
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared WithEvents, which lets methods of the partial class attach to
    ''' its events with Handles clauses. Assigning a new object to one of these fields moves those
    ''' handlers to the new object.
    ''' </summary>
    Friend WithEvents optHigh As System.Windows.Forms.RadioButton
    Friend WithEvents optLow As System.Windows.Forms.RadioButton
    Friend WithEvents grpZScore As System.Windows.Forms.GroupBox
    Friend WithEvents picLegend As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents butOpenFile As System.Windows.Forms.Button
    Friend WithEvents txtTrends1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTrends1 As System.Windows.Forms.Label
    Friend WithEvents lblTrends2 As System.Windows.Forms.Label
    Friend WithEvents TxtTrends2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTrends3 As System.Windows.Forms.Label
    Friend WithEvents txtTrends3 As System.Windows.Forms.TextBox
    Friend WithEvents lblTrends4 As System.Windows.Forms.Label
    Friend WithEvents txtTrends4 As System.Windows.Forms.TextBox
    Friend WithEvents lblTrendsSep As System.Windows.Forms.Label
    Friend WithEvents txtTrendsSep As System.Windows.Forms.TextBox
    Friend WithEvents lblTrendsRev As System.Windows.Forms.Label
    Friend WithEvents txtTrendsRev As System.Windows.Forms.TextBox
    Friend WithEvents lblTrendsPair As System.Windows.Forms.Label
    Friend WithEvents txtTrendsPair As System.Windows.Forms.TextBox
    Friend WithEvents lblTrendsPurine As System.Windows.Forms.Label
    Friend WithEvents txtTrendsPurine As System.Windows.Forms.TextBox
    Friend WithEvents lblTrendsRY As System.Windows.Forms.Label
    Friend WithEvents txtTrendsRY As System.Windows.Forms.TextBox
    Friend WithEvents lblTrendsRevRY As System.Windows.Forms.Label
    Friend WithEvents txtTrendsRevRY As System.Windows.Forms.TextBox
    Friend WithEvents lblTrendsPairRY As System.Windows.Forms.Label
    Friend WithEvents txtTrendsPairRY As System.Windows.Forms.TextBox
    Friend WithEvents lblColumn1 As System.Windows.Forms.Label
    Friend WithEvents lblColumn2 As System.Windows.Forms.Label
    Friend WithEvents lblColumn3 As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents butFind As System.Windows.Forms.Button
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents butSaveFile As System.Windows.Forms.Button
    Friend WithEvents mnuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindTrendsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDataToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindTrendsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadFilesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtManual As System.Windows.Forms.TextBox
    Friend WithEvents txtStem5end As System.Windows.Forms.TextBox
    Friend WithEvents txtStem3end As System.Windows.Forms.TextBox
    Friend WithEvents lblStem3end As System.Windows.Forms.Label
    Friend WithEvents lblStem5end As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtHairpin As System.Windows.Forms.TextBox
    Friend WithEvents grpRandomType As System.Windows.Forms.GroupBox
    Friend WithEvents optLoop As System.Windows.Forms.RadioButton
    Friend WithEvents optHairpin As System.Windows.Forms.RadioButton
    Friend WithEvents lblSpecify As System.Windows.Forms.Label
    Friend WithEvents lbl3prime As System.Windows.Forms.Label
    Friend WithEvents lbl5prime As System.Windows.Forms.Label
    Friend WithEvents lblmer As System.Windows.Forms.Label
    Friend WithEvents txthairpinsize As System.Windows.Forms.TextBox
    Friend WithEvents lblx As System.Windows.Forms.Label
    Friend WithEvents txtloop3endsize As System.Windows.Forms.TextBox
    Friend WithEvents txtLoop5endsize As System.Windows.Forms.TextBox
    Friend WithEvents butDisplay As System.Windows.Forms.Button
    Friend WithEvents lblmanual As System.Windows.Forms.Label
    Friend WithEvents txtmannumber As System.Windows.Forms.TextBox
    Friend WithEvents lblmannumber As System.Windows.Forms.Label
    Friend WithEvents butManual As System.Windows.Forms.Button
    ''' <summary>
    ''' A PowerPacks LineShape is drawn only when it sits inside a ShapeContainer, such as
    ''' ShapeContainer1, which hosts shapes on the form's surface.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineOne As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents MainScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgBarRNA As System.Windows.Forms.ProgressBar
    Friend WithEvents txtSumZScore As System.Windows.Forms.TextBox
    Friend WithEvents lblSumZScore As System.Windows.Forms.Label
    Friend WithEvents chkOneBase As System.Windows.Forms.CheckBox
    Friend WithEvents grpSumZ As System.Windows.Forms.GroupBox
    Friend WithEvents chkpairRY As System.Windows.Forms.CheckBox
    Friend WithEvents chkpair As System.Windows.Forms.CheckBox
    Friend WithEvents chksepRYRev As System.Windows.Forms.CheckBox
    Friend WithEvents chksepRY As System.Windows.Forms.CheckBox
    Friend WithEvents chkseprev As System.Windows.Forms.CheckBox
    Friend WithEvents chkSep As System.Windows.Forms.CheckBox
    Friend WithEvents chkFourBase As System.Windows.Forms.CheckBox
    Friend WithEvents chkThreeBase As System.Windows.Forms.CheckBox
    Friend WithEvents chkTwoBase As System.Windows.Forms.CheckBox

    'Define global variables
    Private dlgFiles As New OpenFileDialog
    ''' <summary>
    ''' The reader is kept at class scope, so a stream opened by one member stays reachable from
    ''' other members after that member returns.
    ''' </summary>
    Private FileReader As StreamReader
    ''' <summary>
    ''' Each new form starts these strings as Nothing and the Long counters at 0, so code that reads
    ''' them before they are set gets those defaults.
    ''' </summary>
    Private strZScoreAll As String
    Private lngSelectedSequences As Long
    Private lngSequenceLength As Long
    Private lngLibrarySize As Long
    Private strMasterSequences As String
    ''' <summary>
    ''' A VB array bound is the highest index, so each of these two arrays has 1,000,001 slots, 0
    ''' through 1000000. Because both are the same size, any index valid in one is valid in the
    ''' other, and every Boolean slot starts as False.
    ''' </summary>
    Private strsequences(1000000) As String
    Private blnSeqStored(1000000) As Boolean
    ''' <summary>
    ''' This flag starts True for every new form instance, unlike the Boolean array entries, which
    ''' start as False.
    ''' </summary>
    Private blnRandomLoop As Boolean = True

    ''' <summary>
    ''' Calling InitializeComponent is the constructor's only step, so the form does no setup of its
    ''' own beyond what that call does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components container
        ' throws, so the base Form still releases its window and resources.
        Try
            ' disposing is False when Dispose is called from a finalizer, where other managed
            ' objects may already have been finalized, so the container is touched only on an
            ' explicit Dispose. The IsNot Nothing test covers a form whose container was never
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on to the base class, so it makes the same
            ' explicit-versus-finalizer choice for its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
