''' <summary>
''' Shows a help topic for whichever node is picked in the TreeHelp tree, and closes when its menu
''' item is chosen. On each AfterSelect event, the selected node's Text is checked against a fixed
''' chain of topic labels. The first match writes a hard-coded body into txthelp and copies the
''' label into lblHelp. These two controls are the only state, and each matching selection
''' overwrites both, so the display depends only on the last matched node. A node whose text matches
''' no label leaves the previous topic on screen, because the chain has no Else branch.
''' </summary>
Public Class frmHelp
    
    ''' <summary>
    ''' Topics are matched on the node's Text, not its Name. Renaming a node's text in the designer
    ''' silently unhooks its help entry, so each string tested here must stay identical to the
    ''' designer text.
    ''' </summary>
    Private Sub TreeHelp_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeHelp.AfterSelect
        ' The tests run from top to bottom and stop at the first equal label, so two nodes with
        ' the same text show the same topic. Under VB's default Option Compare Binary, the =
        ' comparison is case-sensitive. A node reading "Z-score" would match nothing and leave,
        ' for example, the General Overview text and heading on screen. Until some node matches,
        ' txthelp and lblHelp keep whatever the designer gave them.
        If e.Node.Text = "General Overview" Then
            ' Paragraphs start with five spaces as an indent and are joined with vbNewLine. The
            ' text box is multiline, so each vbNewLine starts a new line.
            txthelp.Text = "     RNA-PSP was designed to help identify consensus structural motifs from RNA-Ligand selections. The efficient automation of trend identification provided by RNA-PSP greatly increases the information which can be obtained from these selections and provides a good basis upon which to make judgements about priveleged RNA vs. Chemical Space. " & vbNewLine & "     PCSP was later developed to provide efficient and powerful statistical analysis of high-throughput screens of large modularly assembled ligand libraries. Identification of trends within the modular ligands correlate to privileged chemical space for the target screened."
            ' Every branch sets the title from the node's own text, so the heading always matches
            ' the tree label of the shown topic.
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "By File" Then
            ' This body is two paragraphs joined by a single vbNewLine, with no blank line between
            ' them. Only the history and selection-results topics use a doubled vbNewLine to leave
            ' a blank line.
            txthelp.Text = "     DNA sequencing files are obtained which contain the randomized region of interest embedded amongst the sequence of the vector containing it and the conserved region of the RNA used for the selection. Loading Sequences from file is format sensitive. All Sequences contained in the file will be pulled out and their random regions will be stored as a sequence of A/U/C/G in order from the bottom of the 5' random region to the bottom of the 3' region, moving clockwise when assigning position to the bases in the sequence. Those sequences which yield warnings should be checked to ensure they are correct, as they may have discrepencies in the stem regions, or in the randomized region." & vbNewLine & "     It is essential to specify the exact sequences of the conserved regions of the RNA library used for the selection so that RNA-PSP can accuratly search the file for these to identify the random region of the RNA which was cloned into vector. The length of each conserved stem must be equal, in order for the search algorithm to function properly. If these sequences are wrong, incorrect random regions may be identified by RNA-PSP. Regarding these issues, if the exact nature of the sequence results are uncertain, it is best to manually input sequences to ensure 100% accuracy."
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Manually" Then
            ' Each topic body is one string literal built in place, and nothing else in the class
            ' reads or caches it. To change the wording, edit this expression directly.
            txthelp.Text = "     Sequences can be added manually by typing the sequence (A/U/C/G) into the designated textbox and specifying the number of sequences you have chosen to add. These sequences can be added after others were loaded from a file, but not before. Multiple sequences can be added at once, and should be formatted by leaving no space between any of the sequences." & vbNewLine & "     The size of the internal loop or hairpin should be specified, but the sequences of the conserved regions are not necessary to adjust, since the sequences that are manually entered are only the random regions and are stored accordingly."
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Trend Types" Then
            ' Each trend type is followed by an indented "Examples:" line. N marks any base and
            ' R/Y mark purine/pyrimidine, as used in the examples themselves.
            txthelp.Text = "     Trend Types which are reported are:" & vbNewLine & "Single Base Trends Specific to Position" & vbNewLine & "   Examples: ANNNNN, NNUNNN, NNNNNG" & vbNewLine & "Two Base Trends Specific to Position:" & vbNewLine & "   Examples: NNGCNN, GNNUNN, ANANNN" & vbNewLine & "Three Base Trends Specific to Position" & vbNewLine & "   Examples: AGUNNN, GNNUNC, NGNCNA" & vbNewLine & "Four Base Trends Specific to Position" & vbNewLine & "   Examples: GCUANN, NAGCUN, NANGUG" & vbNewLine & "Two Base Trends by Separation" & vbNewLine & "   Examples: GNNU, AA, CNA" & vbNewLine & "Two Base Trends by Separation with R/Y Consideration" & vbNewLine & "   Examples: YNY, ANNC, RNNNY" & vbNewLine & "Two Base Trends, By Separation, Forward or Reverse" & vbNewLine & "   Examples: CNNG or GNNC, AA, UNG or GNU" & vbNewLine & "Two Base Trends by Separation, with R/Y Consideration, Forward or Reverse" & vbNewLine & "   Examples: RNG or GNR, YNNY, ANNR or RNNA" & vbNewLine & "Two Base Pairing Trends" & vbNewLine & "   Examples: AA Pairs, GA or AG pairs, UC or CU pairs" & vbNewLine & "Two Base Pairing Trends with R/Y Consideration" & vbNewLine & "   Examples: YR Pairs, YY Pairs, AR Pairs"
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Z-Score" Then
            ' The Z-Score thresholds exist here only as text in this string. Nothing in this class
            ' computes or reads them, so a change to how trends are scored does not appear in this
            ' help until this literal is edited.
            txthelp.Text = "     Z-Scores are determined for each trend as a way of assessing the statistical significance of each trend. Only those Z-Scores >1.95 are reported. If the Z-Score is >1.96 then there is a two-tailed p-value for that trend <0.05. That is to say, with >95% confidence the null hypothesis can be rejected. In this case, the null hypothesis is that the selection experiment was completely unbiased for every RNA-Ligand interaction."
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Saving Files" Then
            ' This topic is a single indented paragraph with no vbNewLine, so it appears as one
            ' paragraph in the multiline box.
            txthelp.Text = "     Saving Your Session will allow you to store all of the sequences that were scanned, and the corresponding trend report into a .txt formatted file."
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Program History" Then
            ' Each version is laid out as an unindented heading line followed by an indented body.
            ' Versions are separated by vbNewLine & vbNewLine, which leaves a blank line between
            ' them, and the closing rights notice uses the same doubled separator. New entries
            ' should follow this pattern to keep the spacing consistent.
            txthelp.Text = "     RNA-PSP BETA1.0" & vbNewLine & "     Developed in 2008. Programmer: Alex Sample. Designed for the Laboratory of J.Q. Example in assisting to find trends in sequences obtained from RNA-Ligand Selections. Written in Visual Basic 5.0." & vbNewLine & vbNewLine & "RNA-PSP BETA1.1" & vbNewLine & "     Updated in 2009. Programmer: Alex Sample. Rewrittin in Visual Basic 2008 Express Edition. Changes in code included: Load File and Save File Dialog, Loading Sequences directly from master file, Updated Help Menu, Corrected Trend Searching code, verified accuracy of trend find." & vbNewLine & vbNewLine & "RNA-PSP 1.0" & vbNewLine & "     Updated and published (Author, B. C.; Sample, A. J.; Example, J. Q., Two-dimensional combinatorial screening and the RNA Privileged Space Predictor program efficiently identify aminoglycoside-RNA hairpin loop interactions. Nucleic Acids Res 2009, 37 (17), 5894-907). Programmer: Alex Sample." & vbNewLine & vbNewLine & "RNA-PSP/PCSP Package 2.0" & vbNewLine & "     Updated in 2009/2010. Programmer: Alex Sample. Changes in code included: Addition of PCSP Program, addition of Sum Z-Score option in RNA-PSP." & vbNewLine & vbNewLine & "     Rights of the use and distribution of this program must be approved by The Example Group at Sample University"
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Defining Nomenclature" Then
            ' This topic and the ones after it describe PCSP. They share the same chain as the
            ' RNA-PSP topics, so their labels must differ from every label above, or the earlier
            ' branch would take the selection.
            txthelp.Text = "     This feature allows the user to define a two-letter code for each submonomer used in the modular assembly of a ligand library. This nomenclature must correspond exactly to the data file uploaded into PCSP, so that data can be accuratly stored and searched."
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Defining Parameters" Then
            ' Like every branch, this one replaces the whole contents of the text box rather than
            ' appending to them.
            txthelp.Text = "     The size of the ligand library, number of variable submonomer positions, and number of different submonomer identities comprising the library must all be specified in order to determine the statistical significance of trends found by PCSP."
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Loading Selection Results" Then
            ' The sample lines below are what users see as the required input layout of one
            ' identity, one space, then a value. Keep them in step with any change to that layout.
            txthelp.Text = "     PCSP accepts input from text file only, containing the identity of each library member, and a corresponding number value describing some relative binding to the RNA target explored (e.g. radioactive counts of a spot on a microarray after labelled RNA is bound). PCSP will normalize the value and determine significant trends according to a user defined binder requirement, and also a weighted binder formula." & _
             vbNewLine & "     Inputted Text Files must be formatted exactly as described. Identities of each library member must be listed aa-bb-cc where aa, bb, and cc describe the user defined identity of three different submonomers, and dashes indicate some arbitrary linker. Separated by a single space, should follow the value indicating binding to the RNA. A representation of how the text file should be formatted is shown below:" & _
             vbNewLine & vbNewLine & "aa-bb-cc 5000.00" & vbNewLine & "bb-cc-dd 200.15" & vbNewLine & "aa-aa-cc 3475" & vbNewLine & "etc."
            ' The heading is set after the body here, as in every branch. Both are plain
            ' assignments, so their order has no effect on what is shown.
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Structural Trends" Then
            txthelp.Text = "     Structural trends are conveniently displayed using the defined nomenclature. For best results, combinatorial libraries should be designed to statistically sample the chemical space as equally and extensive as possible for each submonomer. Every possible library member need not be screened (or even synthesized initially) as any missed binders can be inferred from the statistical output of those which are screened."
            lblHelp.Text = e.Node.Text
        ElseIf e.Node.Text = "Weighted Binder Formula" Then
            ' The weighted formula is described here only in prose; no calculation happens in this
            ' form.
            txthelp.Text = "     Weighted binders are determined according to a modified Z-Score formula. In the weighted formula, the probability of binder occurance within each population (entire library and a population described by a particular trend) is substituted by the average of the relative value used to described affinity of Ligand to RNA. This is important to help distinguish between, for example, two trends which are represented equally in the total population and have an equal number of binders within, but have two distinctly different average affinities to the target."
            ' This is the last branch of the chain. A new topic needs its own ElseIf with a label
            ' identical to the designer's node text. Otherwise, selecting that node leaves the old
            ' topic showing.
            lblHelp.Text = e.Node.Text
        End If
    End Sub


    ''' <summary>
    ''' The designer also binds this item to Ctrl+X, so that key combination on this window reaches
    ''' this handler.
    ''' </summary>
    Private Sub CloseHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseHelpToolStripMenuItem.Click
        ' Only the help window is closed; the caller's forms are not touched here.
        Me.Close()
        
    End Sub
End Class
