' Loads a text file whose lines each hold a ligand written as two-character building-block symbols
' followed by an intensity, and scores how strongly each block at a position, each per-ligand
' block count and each pair of blocks at two positions is linked to high intensity. The load
' handler fills the shared fields strFileRead and lngLigLibSize, and the Find Trends handler reads
' them along with the numeric inputs on the form. That handler normalizes intensities, counts
' occurrences, computes z-scores, insertion-sorts them into descending arrays and writes the top
' 50 into the result text boxes. A file must be loaded before analysis; otherwise only an empty
' slot 0 is seen. The save handler writes the text boxes to a file, and the form's Load event
' extracts an embedded text resource that a menu item later opens.
Imports System.IO

Public Class frmLigandLibrary

    Dim dlgFiles As New OpenFileDialog()
    Dim FileReader As StreamReader
    ''' <summary>
    ''' Filled by the Find Trends handler with the building-block part of each analysed line. Slots
    ''' past the current library size keep text from earlier runs, but every reading loop stops at
    ''' intLibSize - 1.
    ''' </summary>
    Dim strLigandLibrary(100000) As String
    ''' <summary>
    ''' Index of the last loaded line, which is the line count minus one, so it can serve directly
    ''' as an inclusive For bound. It is 0 before any load and -1 after loading an empty file.
    ''' </summary>
    Dim lngLigLibSize As Long
    ''' <summary>
    ''' Raw lines from the last load, where slot i holds line i + 1. A new load overwrites only as
    ''' many slots as the new file has lines.
    ''' </summary>
    Dim strFileRead(100000) As String

    ''' <summary>
    ''' Reads every line of the chosen file into strFileRead, then rebuilds the library text box.
    ''' The rebuild sits outside the If, so cancelling the dialog still runs it and redisplays
    ''' whatever was loaded before.
    ''' </summary>
    Private Sub butLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butLoad.Click, LoadLigandLibraryToolStripMenuItem.Click
        'Initialize open file dialog filters
        dlgFiles.InitialDirectory = "C:\"
        dlgFiles.Filter = "Text Files|*.txt"
        ' Cleared so the dialog does not preselect the name chosen last time; the dialog object is
        ' a field and keeps its settings between clicks.
        dlgFiles.FileName = ""

        'Only a single file can be selected
        dlgFiles.Multiselect = False

        'Open dialog and check if file was selected.
        If dlgFiles.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim counter As Long = 0

            'Get file and open stream
            Dim strmFile As Stream = dlgFiles.OpenFile()
            ' Closing the reader below also closes the stream returned by the dialog.
            FileReader = New StreamReader(strmFile)

            'While there are lines to read
            While Not FileReader.EndOfStream
                strFileRead(counter) = FileReader.ReadLine()
                counter += 1
            End While

            FileReader.Close()

            ' For example, a 120-line file leaves counter at 120 and stores 119. An empty file
            ' stores -1, so the display loop below runs zero times.
            lngLigLibSize = counter - 1

        End If
        Dim Index As Long
        txtLigLib.Text = ""
        ' When nothing has been loaded yet, lngLigLibSize is 0, so this shows a single empty line.
        For Index = 0 To lngLigLibSize
            txtLigLib.Text = txtLigLib.Text & strFileRead(Index) & vbCrLf
        Next Index
    End Sub

    ''' <summary>
    ''' End stops the whole process at once, not just this form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' Turns the loaded lines into trend reports. It parses blocks and intensities, normalizes the
    ''' intensities to the maximum, marks binders, builds count and intensity-sum tables, then
    ''' computes two z-scores per candidate: a binder-versus-non-binder proportion test and an
    ''' intensity-weighted score. Each score is insertion-sorted into descending arrays, and the top
    ''' 50 go to six text boxes. If any of the four inputs is not numeric, the outputs are cleared
    ''' and nothing else happens.
    ''' </summary>
    Private Sub butFindTrends_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butFindTrends.Click
        'primary test variables
        Dim dblBinderThreshold As Double

        'secondary variables set by script
        Dim intNumOfBBs As Long
        Dim intBBSetSize As Long
        Dim intLibSize As Long
        Dim intLengthOfLine As Long
        Dim strNumOfBBs As String
        Dim strBBSetSize As String
        Dim strLibSize As String
        Dim strBinderThreshold As String

        'temporary variables needed
        Dim dblTemp As Double
        Dim dblTemp2 As Double
        Dim dblTemp3 As Double
        Dim dblTemp4 As Double
        Dim lngTemp As Long
        Dim lngTemp2 As Long
        Dim lngTemp3 As Long
        Dim lngTemp4 As Long
        Dim lngTemp5 As Long
        Dim lngTemp6 As Long
        Dim lngTemp7 As Long
        Dim lngTemp8 As Long
        Dim strTemp2 As String
        Dim strTemp3 As String
        Dim strTemp4 As String
        Dim strTemp5 As String
        Dim strTemp6 As String
        Dim strTemp7 As String
        Dim strTemp8 As String

        'Clear output
        txtBinderEntire.Text = ""
        txtQuataliaEntire.Text = ""
        txtBinders.Text = ""
        txtBinders2.Text = ""
        txtBindersSep.Text = ""
        txtQuatalia.Text = ""
        txtQuatalia2.Text = ""
        txtQuataliaSep.Text = ""
        ProgBar.Value = 0

        'make sure the inputs are numbers
        strNumOfBBs = txtNumPerLig.Text
        strBBSetSize = txtLigBuildBlocks.Text
        strLibSize = txtLigLibSize.Text
        strBinderThreshold = txtBinder.Text
        ' IsNumeric also accepts decimals, and CLng then rounds to a whole number, so "3.6"
        ' building blocks per ligand becomes 4.
        If IsNumeric(strNumOfBBs) = True And IsNumeric(strBBSetSize) = True And _
         IsNumeric(strLibSize) = True And IsNumeric(strBinderThreshold) = True Then

            'Get variables from prompts
            intNumOfBBs = CLng(txtNumPerLig.Text)
            intBBSetSize = CLng(txtLigBuildBlocks.Text)
            ' Caps the analysed rows at the number of loaded lines. Typing 500 with 300 lines
            ' loaded gives 300; with no file loaded, lngLigLibSize is 0 and the size becomes 1.
            intLibSize = Math.Min(CLng(txtLigLibSize.Text), lngLigLibSize + 1)
            dblBinderThreshold = CDbl(txtBinder.Text)

            '***NEED TO MAKE PERCENT***'
            dblBinderThreshold = dblBinderThreshold / 100

            ' The upper bound is intBBSetSize, so there is one spare slot beyond the symbols
            ' filled below.
            Dim aryBBSymbols(intBBSetSize) As String
            'Allowing user to define abreviations to two characters
            'requires adjusted counter.  This counter is not needed
            'for single letter abbreviations
            Dim cntr As Long
            cntr = 0

            'Build array of Building Block Symbols
            Dim strNewAbrev As String
            strNewAbrev = txtNomenclature.Text
            ' The start index is lngTemp + cntr + 1 with cntr growing by 2, giving starts 1, 4, 7,
            ' and so on: a stride of three characters with one separator between symbols. For
            ' example, "A1,B2,C3" yields "A1", "B2" and "C3". If the text is too short, Mid
            ' returns a shorter or empty string.
            For lngTemp = 0 To intBBSetSize - 1
                aryBBSymbols(lngTemp) = Mid(strNewAbrev, lngTemp + cntr + 1, 2)
                cntr = cntr + 2
            Next lngTemp

            'Determine and find maximum intensity
            Dim dblLigIntMax As Double
            Dim dblLigIntRaw(intLibSize - 1) As Double
            ' Rows are taken from strFileRead up to the size typed in txtLigLibSize, but never past
            ' the lines loaded, so lines kept from an earlier, longer file are not analysed.
            For lngTemp3 = 0 To intLibSize - 1
                intLengthOfLine = Len(strFileRead(lngTemp3))
                ' The ligand part is intNumOfBBs * 3 - 1 characters long, so three blocks take 8
                ' characters, as in "ab-cd-ef".
                strLigandLibrary(lngTemp3) = Mid(strFileRead(lngTemp3), 1, intNumOfBBs _
                 * 3 - 1)
                ' The tail starts at character intNumOfBBs * 3, just after the ligand part, so for
                ' "ab-cd-ef 0.75" it is " 0.75", separator included. Math.Max keeps the length
                ' from going negative on short lines, and Mid then returns an empty string.
                strTemp2 = Mid(strFileRead(lngTemp3), intNumOfBBs * 3, _
                 Math.Max(0, intLengthOfLine - (intNumOfBBs * 3 - 1)))
                ' A blank or short line, or one whose tail is not numeric, keeps intensity 0. It
                ' counts as a non-binder but still counts toward the library size and the average.
                If IsNumeric(strTemp2) Then
                    dblLigIntRaw(lngTemp3) = CDbl(strTemp2)
                End If
            Next lngTemp3
            ' The maximum starts at 0, so negative intensities can never become the maximum.
            dblLigIntMax = 0
            For lngTemp = 0 To intLibSize - 1
                If dblLigIntRaw(lngTemp) > dblLigIntMax Then
                    dblLigIntMax = dblLigIntRaw(lngTemp)
                End If
            Next lngTemp

            'Normalize Intensities
            Dim dblLigInt(intLibSize - 1) As Double
            For lngTemp = 0 To intLibSize - 1
                ' The top ligand becomes 1.0 and the others scale with it; for example, a raw 30
                ' with a maximum of 120 gives 0.25.
                dblLigInt(lngTemp) = dblLigIntRaw(lngTemp) / dblLigIntMax
            Next lngTemp

            'Find the average intensity of ligands
            Dim dblAverageInt As Double

            dblAverageInt = 0

            For lngTemp = 0 To intLibSize - 1
                dblAverageInt = dblAverageInt + dblLigInt(lngTemp)
            Next lngTemp
            ' Besides being reported, this average is used later as a in the a * (1 - a) factor of
            ' every weighted score, and multiplied by intLibSize as the total normalized
            ' intensity.
            dblAverageInt = dblAverageInt / intLibSize

            'Count the number of binders/ligands
            Dim lngNumBinders As Long
            lngNumBinders = 0
            For lngTemp = 0 To intLibSize - 1
                ' The comparison is >=, so a ligand exactly at the threshold is a binder; a
                ' threshold of 0 makes every ligand a binder.
                If dblLigInt(lngTemp) >= dblBinderThreshold Then
                    lngNumBinders = lngNumBinders + 1
                End If
            Next lngTemp

            'Divide entire trend analysis into
            'single variable analysis and double
            'variable analysis

            'evaluate each building block position and
            'each building block to see if it is in that
            'postion.  If it is in a certain position then
            'give it a value of true.  If it is not present
            'then give it a value of false
            Dim blnLigInPosBB(intLibSize - 1, intNumOfBBs - 1, intBBSetSize - 1) As _
             Boolean
            Dim intAdjCntr As Long
            For lngTemp = 0 To intLibSize - 1
                intAdjCntr = 0
                For lngTemp2 = 0 To intNumOfBBs - 1
                    For lngTemp3 = 0 To intBBSetSize - 1
                        If Mid(strLigandLibrary(lngTemp), lngTemp2 + intAdjCntr + 1, 2) = _
                         aryBBSymbols(lngTemp3) Then
                            blnLigInPosBB(lngTemp, lngTemp2, lngTemp3) = True
                        Else
                            blnLigInPosBB(lngTemp, lngTemp2, lngTemp3) = False
                        End If
                    Next lngTemp3
                    intAdjCntr = intAdjCntr + 2
                Next lngTemp2
            Next lngTemp
            ProgBar.Value = 25

            'find number of times each building block
            'occurs in each position and also whether that
            'building block occurs together in each position
            Dim intBBsPerPos(intNumOfBBs - 1, intBBSetSize - 1) As Long
            Dim intBinderBBsPerPos(intNumOfBBs - 1, intBBSetSize - 1) As Long
            ' Sum of the normalized intensities of the ligands that carry the block at the
            ' position; dividing by intBBsPerPos gives their mean intensity.
            Dim dblTrendFreq(intNumOfBBs - 1, intBBSetSize - 1) As Double

            'count of each building block in each library member,
            'the first index is the library member and the
            'second index is the building block
            Dim intBBsPerPosPerLib(intLibSize - 1, intBBSetSize - 1) As Long, _
             intBBsPerPosPerLib2(intNumOfBBs, intBBSetSize - 1) As Long

            'intensity sums by the number of times a BB occurs
            Dim dblTrendFreq2(intNumOfBBs, intBBSetSize - 1) As Double

            ' A histogram of ligands by copy count per block. Elements start as Nothing, and
            ' late-bound Nothing + 1 gives 1, so each element acts as a count. Row 0 counts
            ' ligands that lack the block entirely.
            Dim arryBBsPerPosPerLib(intNumOfBBs, intBBSetSize - 1) As Object

            For lngTemp = 0 To intLibSize - 1
                For lngTemp2 = 0 To intNumOfBBs - 1
                    For lngTemp3 = 0 To intBBSetSize - 1
                        If blnLigInPosBB(lngTemp, lngTemp2, lngTemp3) Then
                            intBBsPerPos(lngTemp2, lngTemp3) = _
                             intBBsPerPos(lngTemp2, lngTemp3) + 1
                            dblTrendFreq(lngTemp2, lngTemp3) = _
                             dblTrendFreq(lngTemp2, lngTemp3) + _
                             dblLigInt(lngTemp)

                            'we need to determine whether the peak intensity
                            'is a binder and then add another number to the count
                            'for frequency binder array
                            If dblLigInt(lngTemp) >= dblBinderThreshold Then
                                intBinderBBsPerPos(lngTemp2, lngTemp3) = _
                                 intBinderBBsPerPos(lngTemp2, lngTemp3) + 1
                            End If

                            'now we add a new array that counts the number of times
                            'each building block appears in positions in a library
                            intBBsPerPosPerLib(lngTemp, lngTemp3) = _
                             intBBsPerPosPerLib(lngTemp, lngTemp3) + 1
                        End If
                    Next lngTemp3
                Next lngTemp2
                'This is a necessary addition later on, as it is
                'important to know which library a building block
                'occurs in by position
                For lngTemp4 = 0 To intBBSetSize - 1
                    arryBBsPerPosPerLib(intBBsPerPosPerLib(lngTemp, lngTemp4), _
                     lngTemp4) = arryBBsPerPosPerLib(intBBsPerPosPerLib(lngTemp, _
                     lngTemp4), lngTemp4) + 1
                    dblTrendFreq2(intBBsPerPosPerLib(lngTemp, lngTemp4), _
                     lngTemp4) = dblTrendFreq2(intBBsPerPosPerLib(lngTemp, _
                     lngTemp4), lngTemp4) + dblLigInt(lngTemp)
                    If dblLigInt(lngTemp) >= dblBinderThreshold Then
                        intBBsPerPosPerLib2(intBBsPerPosPerLib(lngTemp, _
                         lngTemp4), lngTemp4) = intBBsPerPosPerLib2( _
                         intBBsPerPosPerLib(lngTemp, lngTemp4), lngTemp4) + 1
                    End If
                Next lngTemp4
            Next lngTemp

            ' Pair tables indexed by (first position, first block, second position, second block)
            ' hold the ligand count, the binder count and the intensity sum. Only entries whose
            ' first position is less than the second are filled.
            Dim arryIntBBsPerPos_Lib_BB(intNumOfBBs - 1, intBBSetSize - 1, _
             intNumOfBBs - 1, intBBSetSize - 1) As Long, _
             arryIntBBsPerPos_Lib_Binder_BB(intNumOfBBs - 1, intBBSetSize - 1, _
             intNumOfBBs - 1, intBBSetSize - 1) As Long, _
             arrydblTrendFreq(intNumOfBBs - 1, intBBSetSize - 1, intNumOfBBs - 1, _
             intBBSetSize - 1) As Double

            'Find Double Building Block variables
            For lngTemp = 0 To intLibSize - 1
                ' Taking the second position only after the first counts each unordered pair of
                ' positions once; the same block may fill both positions.
                For lngTemp2 = 0 To intNumOfBBs - 2
                    For lngTemp3 = lngTemp2 + 1 To intNumOfBBs - 1
                        For lngTemp4 = 0 To intBBSetSize - 1
                            For lngTemp5 = 0 To intBBSetSize - 1
                                If blnLigInPosBB(lngTemp, lngTemp2, lngTemp4) _
                                 And blnLigInPosBB(lngTemp, lngTemp3, lngTemp5) Then
                                    arryIntBBsPerPos_Lib_BB(lngTemp2, lngTemp4, _
                                     lngTemp3, lngTemp5) = _
                                     arryIntBBsPerPos_Lib_BB(lngTemp2, lngTemp4, _
                                     lngTemp3, lngTemp5) + 1
                                    arrydblTrendFreq(lngTemp2, lngTemp4, _
                                     lngTemp3, lngTemp5) = _
                                     arrydblTrendFreq(lngTemp2, lngTemp4, _
                                     lngTemp3, lngTemp5) + dblLigInt(lngTemp)

                                    'now we need to find the presence of a
                                    'building block as a binder for the above
                                    'building bock pair
                                    If dblLigInt(lngTemp) >= dblBinderThreshold Then
                                        arryIntBBsPerPos_Lib_Binder_BB(lngTemp2, _
                                         lngTemp4, lngTemp3, lngTemp5) = _
                                         arryIntBBsPerPos_Lib_Binder_BB(lngTemp2, _
                                         lngTemp4, lngTemp3, lngTemp5) + 1
                                    End If
                                End If
                            Next lngTemp5
                        Next lngTemp4
                    Next lngTemp3
                Next lngTemp2
            Next lngTemp
            ProgBar.Value = 50

            'arrays for trends
            Dim dblSigArray(10000) As Double, dblSigArray2(10000) As Double, _
             dblSigBBArray(10000) As Double, dblSigBBArray2(10000) As Double

            'arrays for binder trends
            Dim dblSigBinderArray(10000) As Double, dblSigArray4(10000) As Double, _
             dblSigBinderBBArray(10000) As Double, dblSigBBArray4(10000) As Double

            ' z is a Double counter used as an array index; VB converts it to an integer index
            ' implicitly.
            Dim z As Double
            z = 0

            'arrays for Significant trends
            Dim dblSigArray3(10000) As Double, intPosSigArray(10000) As Double, _
             intBBSigArray(10000) As Double
            Dim dblSigBinderArray3(10000) As Double, intPosSigBinderArray(10000) As Double, _
             intBBSigBinderArray(10000) As Double

            'arrays for Significant trends in the entire structure
            Dim dblSigBBArray3(10000) As Double, intPosSigBBArray(10000) As Double, _
             intBBSigBBArray(10000) As Double
            Dim dblSigBinderBBArray3(10000) As Double, intPosSigBinderBBArray(10000) As Double, _
             intBBSigBinderBBArray(10000) As Double

            'BB Freq Traces in positions
            For dblTemp = 0 To intNumOfBBs - 1
                For dblTemp2 = 0 To intBBSetSize - 1

                    Dim seenBB As Boolean
                    seenBB = False

                    Dim bSeenBB As Boolean
                    bSeenBB = False

                    'adding 1 each time is a compact way of saying
                    '"obtain next z-score for consideration"
                    z = z + 1

                    'frequency of the current BB in position
                    dblSigArray(z) = intBBsPerPos(dblTemp, dblTemp2) / intLibSize
                    'Z-Score of the current BB in position among binders
                    dblSigBinderArray(z) = ((intBinderBBsPerPos(dblTemp, dblTemp2) _
                     / lngNumBinders) - (intBBsPerPos(dblTemp, dblTemp2) - _
                     intBinderBBsPerPos(dblTemp, dblTemp2)) / (intLibSize _
                     - lngNumBinders)) / ((dblSigArray(z) * (1 - dblSigArray(z))) _
                     * ((1 / lngNumBinders) + (1 / (intLibSize - lngNumBinders)))) ^ 0.5
                    dblSigArray2(z) = dblAverageInt
                    ' Weighted score: the numerator is the carriers' mean normalized intensity
                    ' minus the rest of the total intensity divided by the non-binder count. The
                    ' denominator is a * (1 - a), where a is the average intensity, times the
                    ' square root of (1/carriers + 1/non-carriers); the ^ 0.5 binds only to that
                    ' count bracket. The same shape is used for the copy-count and pair scores.
                    dblSigArray4(z) = (dblTrendFreq(dblTemp, dblTemp2) / _
                     intBBsPerPos(dblTemp, dblTemp2) - ((dblAverageInt * intLibSize) _
                     - dblTrendFreq(dblTemp, dblTemp2)) / (intLibSize - lngNumBinders)) _
                     / ((dblSigArray2(z) * (1 - dblSigArray2(z))) * ((1 / _
                     intBBsPerPos(dblTemp, dblTemp2)) + (1 / (intLibSize _
                     - intBBsPerPos(dblTemp, dblTemp2)))) ^ 0.5)

                    'create arrays to rank trends
                    For lngTemp5 = 1 To z
                        If seenBB = False Then
                            If dblSigBinderArray(z) > dblSigArray3(lngTemp5) Then
                                For lngTemp6 = z To lngTemp5 Step -1
                                    dblSigArray3(lngTemp6) = dblSigArray3(lngTemp6 - 1)
                                    intPosSigArray(lngTemp6) = intPosSigArray(lngTemp6 _
                                     - 1)
                                    intBBSigArray(lngTemp6) = intBBSigArray(lngTemp6 - 1)
                                Next lngTemp6
                                intPosSigArray(lngTemp5) = dblTemp
                                intBBSigArray(lngTemp5) = dblTemp2
                                dblSigArray3(lngTemp5) = dblSigBinderArray(z)
                                seenBB = True
                            End If
                        End If
                    Next lngTemp5
                    ' The same insertion sort, but for the weighted scores; they go into
                    ' dblSigBinderArray3, which feeds txtQuatalia.
                    For lngTemp5 = 1 To z
                        If bSeenBB = False Then
                            If dblSigArray4(z) > dblSigBinderArray3(lngTemp5) _
                             Then
                                For lngTemp6 = z To lngTemp5 Step -1
                                    dblSigBinderArray3(lngTemp6) = _
                                     dblSigBinderArray3(lngTemp6 - 1)
                                    intPosSigBinderArray(lngTemp6) = _
                                     intPosSigBinderArray(lngTemp6 - 1)
                                    intBBSigBinderArray(lngTemp6) = _
                                     intBBSigBinderArray(lngTemp6 - 1)
                                Next lngTemp6
                                intPosSigBinderArray(lngTemp5) = dblTemp
                                intBBSigBinderArray(lngTemp5) = dblTemp2
                                dblSigBinderArray3(lngTemp5) = dblSigArray4(z)
                                bSeenBB = True
                            End If
                        End If
                    Next lngTemp5
                Next dblTemp2
            Next dblTemp

            'BB Freq Traces in entire structure, by number of occurrences
            z = 0
            ' Here the outer index is a copy count from 0 to intNumOfBBs, not a position, and it
            ' is stored later in intPosSigBBArray.
            For dblTemp = 0 To intNumOfBBs
                For dblTemp2 = 0 To intBBSetSize - 1

                    Dim seenEntire As Boolean
                    seenEntire = False

                    Dim bSeenEntire As Boolean
                    bSeenEntire = False

                    z = z + 1

                    ' A histogram cell that was never incremented is still Nothing, and it divides
                    ' as 0.
                    dblSigBBArray(z) = arryBBsPerPosPerLib(dblTemp, dblTemp2) / intLibSize
                    ' The same proportion z-test as for positions, with "ligand carries this block
                    ' exactly k times" as the trait.
                    dblSigBinderBBArray(z) = ((intBBsPerPosPerLib2(dblTemp, dblTemp2) _
                     / lngNumBinders) - (arryBBsPerPosPerLib(dblTemp, dblTemp2) - _
                     intBBsPerPosPerLib2(dblTemp, dblTemp2)) / (intLibSize _
                     - lngNumBinders)) / ((dblSigBBArray(z) * (1 - dblSigBBArray(z))) _
                     * ((1 / lngNumBinders) + (1 / (intLibSize - lngNumBinders)))) ^ 0.5
                    dblSigBBArray2(z) = dblAverageInt
                    dblSigBBArray4(z) = (dblTrendFreq2(dblTemp, dblTemp2) / _
                     arryBBsPerPosPerLib(dblTemp, dblTemp2) - ((dblAverageInt * intLibSize) _
                     - dblTrendFreq2(dblTemp, dblTemp2)) / (intLibSize - lngNumBinders)) _
                     / (dblSigBBArray2(z) * (1 - dblSigBBArray2(z)) * ((1 / _
                     arryBBsPerPosPerLib(dblTemp, dblTemp2)) + (1 / (intLibSize _
                     - arryBBsPerPosPerLib(dblTemp, dblTemp2)))) ^ 0.5)

                    'create arrays to rank trends
                    For lngTemp5 = 1 To z
                        If seenEntire = False Then
                            If dblSigBinderBBArray(z) > dblSigBBArray3(lngTemp5) Then
                                For lngTemp6 = z To lngTemp5 Step -1
                                    dblSigBBArray3(lngTemp6) = dblSigBBArray3(lngTemp6 - 1)
                                    intPosSigBBArray(lngTemp6) = intPosSigBBArray(lngTemp6 - 1)
                                    intBBSigBBArray(lngTemp6) = intBBSigBBArray(lngTemp6 - 1)
                                Next lngTemp6
                                intPosSigBBArray(lngTemp5) = dblTemp
                                intBBSigBBArray(lngTemp5) = dblTemp2
                                dblSigBBArray3(lngTemp5) = dblSigBinderBBArray(z)
                                seenEntire = True
                            End If
                        End If
                    Next lngTemp5
                    For lngTemp5 = 1 To z
                        If bSeenEntire = False Then
                            If dblSigBBArray4(z) > dblSigBinderBBArray3(lngTemp5) Then
                                For lngTemp6 = z To lngTemp5 Step -1
                                    dblSigBinderBBArray3(lngTemp6) = _
                                     dblSigBinderBBArray3(lngTemp6 - 1)
                                    intPosSigBinderBBArray(lngTemp6) = _
                                     intPosSigBinderBBArray(lngTemp6 - 1)
                                    intBBSigBinderBBArray(lngTemp6) = _
                                     intBBSigBinderBBArray(lngTemp6 - 1)
                                Next lngTemp6
                                intPosSigBinderBBArray(lngTemp5) = dblTemp
                                intBBSigBinderBBArray(lngTemp5) = dblTemp2
                                dblSigBinderBBArray3(lngTemp5) = dblSigBBArray4(z)
                                bSeenEntire = True
                            End If
                        End If
                    Next lngTemp5
                Next dblTemp2
            Next dblTemp

            'now parse out significant values
            'that are greater than some given threshold
            Const dblSigThresh As Double = 1.95

            ' The top 50 ranked slots are reported. Unfilled slots hold 0 and fail both tests.
            For lngTemp = 1 To 50
                If dblSigArray3(lngTemp) > dblSigThresh Then
                    strTemp3 = ""
                    Dim blnSeenBB As Boolean
                    blnSeenBB = False
                    ' Builds the position pattern: "xx-" once per earlier position, then the
                    ' symbol, then "-xx" once per later position. With 3 positions, position 1 and
                    ' symbol "ab", this gives "xx-ab-xx".
                    For lngTemp2 = 0 To intNumOfBBs - 1
                        If (intPosSigArray(lngTemp) = lngTemp2 And Not _
                         blnSeenBB = True) Then
                            For lngTemp3 = 0 To lngTemp2 - 1
                                strTemp3 = strTemp3 & "xx" & "-"
                            Next lngTemp3
                            strTemp3 = strTemp3 & aryBBSymbols _
                             (intBBSigArray(lngTemp))
                            For lngTemp3 = 0 To intNumOfBBs - lngTemp2 - 2
                                strTemp3 = strTemp3 & "-" & "xx"
                            Next lngTemp3
                            blnSeenBB = True
                        End If

                    Next lngTemp2
                    ' Strings.Left turns the Double into text and keeps four characters,
                    ' truncating rather than rounding: 3.2731 becomes "3.27" and 12.58 becomes
                    ' "12.5".
                    txtBinders.Text = txtBinders.Text & vbCrLf & strTemp3 _
                     & "   Z-Score: " & Strings.Left(dblSigArray3(lngTemp), 4) & vbCrLf
                End If
                If dblSigBinderArray3(lngTemp) > 0 Then
                    strTemp4 = ""
                    Dim blnSeenBBBinder As Boolean
                    blnSeenBBBinder = False
                    For lngTemp2 = 0 To intNumOfBBs - 1
                        If (intPosSigBinderArray(lngTemp) = lngTemp2 And Not _
                         blnSeenBBBinder = True) Then
                            For lngTemp3 = 0 To lngTemp2 - 1
                                strTemp4 = strTemp4 & "xx" & "-"
                            Next lngTemp3
                            strTemp4 = strTemp4 & aryBBSymbols _
                             (intBBSigBinderArray(lngTemp))
                            For lngTemp3 = 0 To intNumOfBBs - lngTemp2 - 2
                                strTemp4 = strTemp4 & "-" & "xx"
                            Next lngTemp3
                            blnSeenBBBinder = True
                        End If
                    Next lngTemp2
                    txtQuatalia.Text = txtQuatalia.Text & vbCrLf & strTemp4 _
                     & "   Z-Score: " & Strings.Left(dblSigBinderArray3(lngTemp), 4) & vbCrLf
                End If
                'Entire Structure
                If dblSigBBArray3(lngTemp) > dblSigThresh Then
                    strTemp5 = ""
                    Dim blnSeenEntire As Boolean
                    blnSeenEntire = False
                    ' For copy-count trends the first number is the count k, so "2 ab" means
                    ' ligands that contain ab exactly twice.
                    strTemp5 = strTemp5 & intPosSigBBArray(lngTemp) & " "

                    strTemp5 = strTemp5 & aryBBSymbols(intBBSigBBArray _
                     (lngTemp))
                    txtBinderEntire.Text = txtBinderEntire.Text & vbCrLf & strTemp5 _
                     & "   Z-Score: " & Strings.Left(dblSigBBArray3(lngTemp), 4) & vbCrLf
                End If
                'Entire Structure, Weighted
                If dblSigBinderBBArray3(lngTemp) > 0 Then
                    strTemp6 = ""
                    Dim blnSeenEntireBinder As Boolean
                    blnSeenEntireBinder = False
                    strTemp6 = strTemp6 & intPosSigBinderBBArray(lngTemp) & " "

                    strTemp6 = strTemp6 & aryBBSymbols(intBBSigBinderBBArray _
                     (lngTemp))
                    txtQuataliaEntire.Text = txtQuataliaEntire.Text & vbCrLf & strTemp6 _
                     & "   Z-Score: " & Strings.Left(dblSigBinderBBArray3(lngTemp), 4) & vbCrLf
                End If

            Next lngTemp

            'now double BB
            Dim dblDoubleBBArray(100000) As Double, dblDoubleBBArray2(100000) As Double, _
             dblDoubleBBArray3(100000) As Double, dblDoubleBBArray4(100000) As Double

            Dim lngCounter As Long
            lngCounter = 0

            'arrays to rank weighted trends
            Dim dblDoubleBBArray6(100000) As Double, intPosSigDoubleBBArray3(100000) As Double, _
             intPosSigDoubleBBArray4(100000) As Double, intBBSigDoubleBBArray3(100000) As Double, _
             intBBSigDoubleBBArray4(100000) As Double

            'arrays to rank trends
            Dim dblDoubleBBArray5(100000) As Double, intPosSigDoubleBBArray1(100000) As Double, _
             intPosSigDoubleBBArray2(100000) As Double, intBBSigDoubleBBArray1(100000) As Double, _
             intBBSigDoubleBBArray2(100000) As Double

            For lngTemp = 0 To intNumOfBBs - 2
                For lngTemp2 = lngTemp + 1 To intNumOfBBs - 1
                    For lngTemp3 = 0 To intBBSetSize - 1
                        For lngTemp4 = 0 To intBBSetSize - 1
                            'adding rows each time is a compact way of saying
                            '"obtain next z-score for consideration"
                            Dim blnSeenDouble As Boolean
                            blnSeenDouble = False
                            Dim bSeenDouble As Boolean
                            bSeenDouble = False
                            ' lngCounter reaches C(intNumOfBBs,2)*intBBSetSize^2 candidates, which
                            ' is 243 for 3 positions and 9 blocks. The ranking arrays have
                            ' 100001 slots.
                            lngCounter = lngCounter + 1
                            ' The pooled share of ligands that carry the first block at the first
                            ' position and the second block at the second.
                            dblDoubleBBArray(lngCounter) = _
                             arryIntBBsPerPos_Lib_BB(lngTemp, lngTemp3, lngTemp2, _
                             lngTemp4) / intLibSize
                            ' A proportion z-test with the pair as the trait, built like the
                            ' single-position score.
                            dblDoubleBBArray2(lngCounter) = _
                             (arryIntBBsPerPos_Lib_Binder_BB(lngTemp, lngTemp3, _
                             lngTemp2, lngTemp4) / lngNumBinders - _
                             (arryIntBBsPerPos_Lib_BB(lngTemp, lngTemp3, _
                             lngTemp2, lngTemp4) - _
                             arryIntBBsPerPos_Lib_Binder_BB(lngTemp, lngTemp3, _
                             lngTemp2, lngTemp4)) / (intLibSize - lngNumBinders)) / _
                             (dblDoubleBBArray(lngCounter) * (1 - _
                             dblDoubleBBArray(lngCounter)) * ((1 / lngNumBinders) + _
                             (1 / (intLibSize - lngNumBinders)))) ^ 0.5
                            dblDoubleBBArray3(lngCounter) = dblAverageInt
                            dblDoubleBBArray4(lngCounter) = _
                             (arrydblTrendFreq(lngTemp, lngTemp3, lngTemp2, _
                             lngTemp4) / arryIntBBsPerPos_Lib_BB(lngTemp, lngTemp3, _
                             lngTemp2, lngTemp4) - ((dblAverageInt * intLibSize) - _
                             arrydblTrendFreq(lngTemp, lngTemp3, lngTemp2, _
                             lngTemp4)) / (intLibSize - lngNumBinders)) / _
                             (dblDoubleBBArray3(lngCounter) * (1 - _
                             dblDoubleBBArray3(lngCounter)) * ((1 / _
                             arryIntBBsPerPos_Lib_BB(lngTemp, lngTemp3, _
                             lngTemp2, lngTemp4)) + (1 / (intLibSize - _
                             arryIntBBsPerPos_Lib_BB(lngTemp, lngTemp3, _
                             lngTemp2, lngTemp4)))) ^ 0.5)


                            'create arrays to rank trends
                            For dblTemp3 = 1 To lngCounter
                                If Not blnSeenDouble = True Then
                                    If dblDoubleBBArray2(lngCounter) > _
                                     dblDoubleBBArray5(dblTemp3) Then
                                        For dblTemp4 = lngCounter To dblTemp3 Step -1
                                            dblDoubleBBArray5(dblTemp4) = _
                                             dblDoubleBBArray5(dblTemp4 - 1)
                                            intPosSigDoubleBBArray1(dblTemp4) = _
                                             intPosSigDoubleBBArray1(dblTemp4 - 1)
                                            intPosSigDoubleBBArray2(dblTemp4) = _
                                             intPosSigDoubleBBArray2(dblTemp4 - 1)
                                            intBBSigDoubleBBArray1(dblTemp4) = _
                                             intBBSigDoubleBBArray1(dblTemp4 - 1)
                                            intBBSigDoubleBBArray2(dblTemp4) = _
                                             intBBSigDoubleBBArray2(dblTemp4 - 1)
                                        Next dblTemp4
                                        intPosSigDoubleBBArray1(dblTemp3) = lngTemp
                                        intPosSigDoubleBBArray2(dblTemp3) = lngTemp2
                                        intBBSigDoubleBBArray1(dblTemp3) = lngTemp3
                                        intBBSigDoubleBBArray2(dblTemp3) = lngTemp4
                                        dblDoubleBBArray5(dblTemp3) = _
                                         dblDoubleBBArray2(lngCounter)
                                        blnSeenDouble = True
                                    End If
                                End If
                            Next dblTemp3
                            'Arrays containing presence as a binder, weighted
                            For lngTemp7 = 1 To lngCounter
                                If Not bSeenDouble = True Then
                                    If dblDoubleBBArray4(lngCounter) > _
                                     dblDoubleBBArray6(lngTemp7) Then
                                        For lngTemp8 = lngCounter To lngTemp7 _
                                         Step -1
                                            dblDoubleBBArray6(lngTemp8) = _
                                             dblDoubleBBArray6(lngTemp8 - 1)
                                            intPosSigDoubleBBArray3(lngTemp8) = _
                                             intPosSigDoubleBBArray3(lngTemp8 - 1)
                                            intPosSigDoubleBBArray4(lngTemp8) = _
                                             intPosSigDoubleBBArray4(lngTemp8 - 1)
                                            intBBSigDoubleBBArray3(lngTemp8) = _
                                             intBBSigDoubleBBArray3(lngTemp8 - 1)
                                            intBBSigDoubleBBArray4(lngTemp8) = _
                                             intBBSigDoubleBBArray4(lngTemp8 - 1)
                                        Next lngTemp8
                                        dblDoubleBBArray6(lngTemp7) = _
                                         dblDoubleBBArray4(lngCounter)
                                        intPosSigDoubleBBArray3(lngTemp7) = _
                                         lngTemp
                                        intPosSigDoubleBBArray4(lngTemp7) = _
                                         lngTemp2
                                        intBBSigDoubleBBArray3(lngTemp7) = _
                                         lngTemp3
                                        intBBSigDoubleBBArray4(lngTemp7) = _
                                         lngTemp4
                                        bSeenDouble = True
                                    End If
                                End If
                            Next lngTemp7
                        Next lngTemp4
                    Next lngTemp3
                Next lngTemp2
            Next lngTemp

            ' Pair pattern: with 4 positions, pair positions 0 and 2, and symbols "ab" and "cd",
            ' the result is "ab-xx-cd-xx".
            For lngTemp = 1 To 50
                'binder double bb
                If dblDoubleBBArray5(lngTemp) > dblSigThresh Then
                    strTemp7 = ""
                    Dim blnSeenBB As Boolean
                    blnSeenBB = False
                    For lngTemp5 = 0 To intNumOfBBs - 1
                        If (intPosSigDoubleBBArray1(lngTemp) = lngTemp5 And Not _
                         blnSeenBB = True) Then
                            For lngTemp6 = 0 To lngTemp5 - 1
                                strTemp7 = strTemp7 & "xx" & "-"
                            Next lngTemp6

                            strTemp7 = strTemp7 & aryBBSymbols _
                             (intBBSigDoubleBBArray1(lngTemp))

                            ' Fills the gap between the two positions; adjacent positions give
                            ' zero iterations.
                            For lngTemp6 = 1 To intPosSigDoubleBBArray2(lngTemp) _
                             - intPosSigDoubleBBArray1(lngTemp) - 1
                                strTemp7 = strTemp7 & "-" & "xx"

                            Next lngTemp6

                            strTemp7 = strTemp7 & "-" & aryBBSymbols _
                             (intBBSigDoubleBBArray2(lngTemp))

                            For lngTemp6 = 1 To intNumOfBBs - _
                             intPosSigDoubleBBArray2(lngTemp) - 1
                                strTemp7 = strTemp7 & "-" & "xx"
                            Next lngTemp6
                            blnSeenBB = True
                        End If
                    Next lngTemp5
                    txtBinders2.Text = txtBinders2.Text & vbCrLf & strTemp7 _
                     & "   Z-Score: " & Strings.Left(dblDoubleBBArray5(lngTemp), 4) & vbCrLf
                End If
            Next lngTemp

            ' Weighted pair list. Like the other weighted lists, it has no 1.95 cut, so every
            ' ranked (positive) slot is shown.
            For lngTemp = 1 To 50
                'we do not concern ourselves with trends that
                'have the value 0 for either
                'case that is a trend that is not there
                If dblDoubleBBArray6(lngTemp) > 0 Then
                    strTemp8 = ""
                    Dim blnSeenBB As Boolean
                    blnSeenBB = False
                    For lngTemp6 = 0 To intNumOfBBs - 1
                        If intPosSigDoubleBBArray3(lngTemp) = lngTemp6 And Not _
                         blnSeenBB = True Then
                            For lngTemp7 = 0 To lngTemp6 - 1
                                strTemp8 = strTemp8 & "xx" & "-"
                            Next lngTemp7

                            strTemp8 = strTemp8 & aryBBSymbols _
                             (intBBSigDoubleBBArray3(lngTemp))

                            For lngTemp7 = 1 To intPosSigDoubleBBArray4(lngTemp) _
                             - intPosSigDoubleBBArray3(lngTemp) - 1
                                strTemp8 = strTemp8 & "-" & "xx"
                            Next lngTemp7

                            strTemp8 = strTemp8 & "-" & aryBBSymbols _
                             (intBBSigDoubleBBArray4(lngTemp))

                            For lngTemp7 = 1 To intNumOfBBs - _
                             intPosSigDoubleBBArray4(lngTemp) - 1
                                strTemp8 = strTemp8 & "-" & "xx"
                            Next lngTemp7
                            blnSeenBB = True
                        End If
                    Next lngTemp6
                    txtQuatalia2.Text = txtQuatalia2.Text & vbCrLf & strTemp8 _
                     & "   Z-Score: " & Strings.Left(dblDoubleBBArray6(lngTemp), 4) & vbCrLf
                End If
            Next lngTemp
            ' The bar is returned to 0 right after reaching 100, so it ends empty.
            ProgBar.Value = 100
            ProgBar.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Resets the result boxes and the threshold to "20". The loaded lines in strFileRead and
    ''' lngLigLibSize are untouched, so Find Trends still analyses the last loaded file.
    ''' </summary>
    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        txtBinderEntire.Text = ""
        txtQuataliaEntire.Text = ""
        txtBinder.Text = "20"
        txtLigLib.Text = ""
        txtBinders.Text = ""
        txtBinders2.Text = ""
        txtBindersSep.Text = ""
        txtQuatalia.Text = ""
        txtQuatalia2.Text = ""
        txtQuataliaSep.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the frmStart default instance before this form closes.
    ''' </summary>
    Private Sub MainScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainScreenToolStripMenuItem.Click
        frmStart.Show()
        Me.Close()
    End Sub

    Private Sub GetHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetHelpToolStripMenuItem.Click
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Writes each result box under a heading. txtBinders holds the single-position proportion
    ''' trends, and txtQuatalia holds the weighted ones. The library is saved as its displayed text.
    ''' txtBindersSep and txtQuataliaSep are not written.
    ''' </summary>
    Private Sub butSaveFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, butSaveFile.Click
        'This sub writes the results to a text file
        Dim save As New SaveFileDialog()
        Dim strInputData As String

        'Configure the dialog to save data.
        save.InitialDirectory = "C:\"
        save.Filter = "Text Files|*.txt"
        save.FileName = "Trends"

        'Open the dialog.
        If save.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'Create a stream writer
            Dim writer As New IO.StreamWriter(save.FileName)

            'Get all of the input data results
            strInputData = txtLigLib.Text
            writer.Write("Selection Data " & vbCrLf & strInputData & _
                         vbCrLf & "Structure Containing:" & vbCrLf & _
                         txtBinderEntire.Text & vbCrLf & _
                         "Structures Containing (weighted):" & vbCrLf & _
                         txtQuataliaEntire.Text & vbCrLf & "Single Position" & vbCrLf & _
                         txtBinders.Text & vbCrLf & "Single Position (weighted):" & _
                         vbCrLf & txtQuatalia.Text & vbCrLf & "Two Positions:" & vbCrLf & _
                         txtBinders2.Text & vbCrLf & "Two Positions (weighted):" & vbCrLf & _
                         txtQuatalia2.Text)
            writer.Close()
        End If
    End Sub

    Private Sub ViewHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewHelpToolStripMenuItem.Click
        frmHelp.Show()
    End Sub

    Private Sub MainScreenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainScreenToolStripMenuItem1.Click
        frmStart.Show()
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        End
    End Sub

    Private Sub ViewSourceCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewSourceCodeToolStripMenuItem.Click
        ' Opens, with the shell's association for .txt, the file that the Load handler writes into
        ' the startup folder.
        Process.Start(Application.StartupPath & "\" & "PCSPSourceCode.txt")
    End Sub

    ''' <summary>
    ''' Copies the embedded text resource to the startup folder each time the form loads,
    ''' overwriting the earlier copy (append is False). If the resource is absent, nothing is
    ''' written.
    ''' </summary>
    Private Sub frmLigandLibrary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim thisAssembly As System.Reflection.Assembly
        Dim AssemName As System.Reflection.AssemblyName
        Dim strmReaderS As System.IO.Stream
        Dim strReader As System.IO.StreamReader
        Dim strContent As String
        Dim newDir As String

        thisAssembly = System.Reflection.Assembly.GetExecutingAssembly()
        AssemName = thisAssembly.GetName()
        ' The resource name is built from the assembly name, so renaming the assembly changes
        ' which resource is looked up.
        strmReaderS = thisAssembly.GetManifestResourceStream(AssemName.Name & ".PCSPSourceCode.txt")

        If Not (strmReaderS Is Nothing) Then
            strReader = New System.IO.StreamReader(strmReaderS)
            strContent = strReader.ReadToEnd()
            strReader.Close()
            newDir = Application.StartupPath & "\" & "PCSPSourceCode.txt"
            My.Computer.FileSystem.WriteAllText(newDir, strContent, False)
        End If
    End Sub

End Class
