Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "MainLibrary"

    ''' <summary>
    ''' Resets the builder, trend boxes and stored sequences to their start state. It is wired to
    ''' the Clear menu item.
    ''' </summary>
    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        Dim lngx As Long

        strZScoreAll = ""
        blnRandomLoop = True

        'manual builder
        txtManual.Text = "SEPARATE BY NO SPACE"
        txtFileName.Text = "0 Sequences Are Loaded"
        txtmannumber.Text = "0"

        txtTrends1.Text = ""
        TxtTrends2.Text = ""
        txtTrends3.Text = ""
        txtTrends4.Text = ""
        txtTrendsRY.Text = ""
        txtTrendsPurine.Text = ""
        txtTrendsSep.Text = ""
        txtTrendsRev.Text = ""
        txtTrendsRevRY.Text = ""
        txtTrendsPair.Text = ""
        txtTrendsPairRY.Text = ""
        txtSumZScore.Text = ""

        optHigh.Checked = True
        optLoop.Checked = True
        txtloop3endsize.Enabled = True
        txtLoop5endsize.Enabled = True
        txthairpinsize.Enabled = False
        txtHairpin.Enabled = True
        txtHairpin.Text = "CUACGAAAGUAG"
        txtStem5end.Text = "GGGUUUAAUG"
        txtStem3end.Text = "CCUAGGUUAC"
        blnRandomLoop = True
        lngSelectedSequences = 0
        lngSequenceLength = 0
        lngLibrarySize = 0
        ' Clears every slot from 0 through 1000000, so both arrays must hold at least 1000001
        ' elements before this runs.
        For lngx = 0 To 1000000
            strsequences(lngx) = ""
            blnSeqStored(lngx) = False
        Next lngx
        strMasterSequences = ""

    End Sub

    Private Sub butSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveFile.Click, SaveDataToolStripMenuItem1.Click
        'Writes the sequences and trends to a file, with a choice of file location
        Dim saveDlg As New SaveFileDialog     'Dialog box that allows location selection when "Save" is clicked
        Dim lngx As Long

        saveDlg.InitialDirectory = "C:\"     'The file dialog box will stat at C:\
        saveDlg.Filter = "Text Files|*.txt"     'Only files that have the extension .txt are offered
        saveDlg.FileName = "Trends"     'The file dialog box will have the default file name of "Trends"
        If saveDlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub     'Nothing is written when the dialog is cancelled
        ' StreamWriter replaces any file already at this path.
        Dim Writer As New System.IO.StreamWriter(saveDlg.FileName)     'Stream for writing a text file 
        Dim strMessage As String

        strMessage = ""
        ' Runs through slot lngSelectedSequences inclusive, with two spaces before each sequence.
        For lngx = 0 To lngSelectedSequences
            strMessage = strMessage & "  " & strsequences(lngx)
        Next lngx

        ' The report order is: sequences, one- to four-base trends, the separation sections, then
        ' pairing. The summed z-score and the full z-score text follow.
        Writer.Write("Sequences: " & strMessage & vbCrLf & "One Base Trends" & vbCrLf & txtTrends1.Text & vbCrLf & "Two Base Trends" & vbCrLf & TxtTrends2.Text _
                     & vbCrLf & "Three Base Trends" & vbCrLf & txtTrends3.Text & vbCrLf & "Four Base Trends" & vbCrLf & txtTrends4.Text & vbCrLf & "Unique Two Base Trends:" & vbCrLf & "By Separation" & vbCrLf _
                     & txtTrendsSep.Text & vbCrLf & "By Separation with R/Y Consideration" & vbCrLf & txtTrendsRY.Text & _
                     vbCrLf & "By Separation, Forward or Reverse" & vbCrLf & txtTrendsRev.Text & vbCrLf & " By Separation, Forward or Reverse, With R/Y Consideration" & vbCrLf & txtTrendsRevRY.Text & vbCrLf & "Pairing Trends" & vbCrLf & _
                     txtTrendsPair.Text & vbCrLf & "Pairing Trends, With R/Y Consideration" & vbCrLf & txtTrendsPairRY.Text)
        Writer.Write(vbCrLf & txtSumZScore.Text & vbCrLf)
        Writer.Write(strZScoreAll)
        Writer.Close()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        End
    End Sub

    Private Sub GetHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetHelpToolStripMenuItem.Click
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Checked is not tested, so this runs when the button is unchecked as well as when it is
    ''' checked.
    ''' </summary>
    Private Sub optHairpin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optHairpin.CheckedChanged
        txtloop3endsize.Enabled = False
        txtLoop5endsize.Enabled = False
        txthairpinsize.Enabled = True
        txtHairpin.Enabled = False
        txtHairpin.Text = "Random"
        txtStem5end.Text = "GGGUUUAAUUA"
        txtStem3end.Text = "CCUAGGUUAAU"
        blnRandomLoop = False
    End Sub

    Private Sub optLoop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLoop.CheckedChanged
        txtloop3endsize.Enabled = True
        txtLoop5endsize.Enabled = True
        txthairpinsize.Enabled = False
        txtHairpin.Enabled = True
        txtHairpin.Text = "UACGAAAGUA"
        txtStem5end.Text = "GGGUUUAAU"
        txtStem3end.Text = "CCUAGGUUA"
        blnRandomLoop = True
    End Sub

    Private Sub butDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDisplay.Click
        Dim lngx As Long
        Dim strMessage As String

        ' strMessage starts as Nothing, which & treats as an empty string. Each sequence gets " /
        ' " in front of it.
        For lngx = 0 To lngSelectedSequences
            strMessage = strMessage & " / " & strsequences(lngx)
        Next lngx
        MsgBox(strMessage)
    End Sub

    Private Sub butManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butManual.Click
        If blnRandomLoop = True Then 'if have to calculate stem length mathmatically 
            If IsNumeric(txtloop3endsize.Text) And IsNumeric(txtLoop5endsize.Text) Then
                lngSequenceLength = CLng(txtloop3endsize.Text) + CLng(txtLoop5endsize.Text)
            End If
        ElseIf blnRandomLoop = False Then
            If IsNumeric(txthairpinsize.Text) Then
                lngSequenceLength = CLng(txthairpinsize.Text)
            End If
        End If
        Dim lngNumberOfSequences As Long
        Dim blnerror As Boolean

        If IsNumeric(txtmannumber.Text) = True Then
            lngNumberOfSequences = CLng(txtmannumber.Text)
            Dim m, lngFirstNewStored, lngLastNewStored, lngArraylocation, lngSeqsLength As Long
            Dim strCurrentOption As String

            ' m is a 1-based cursor shared by all sequences, so they are read back to back with no
            ' separator. With length 4, "AUCGGGAA" gives "AUCG" then "GGAA".
            strCurrentOption = txtManual.Text
            m = 1
            blnerror = False
            ' The length comes from whichever option is checked, for example a 5' size of 4 and a
            ' 3' size of 6 give 10 bases each. If the sizes are not numeric, the length stays 0
            ' and nothing is parsed.
            If optHairpin.Checked = True And IsNumeric(txthairpinsize.Text) = True Then
                lngSeqsLength = CLng(txthairpinsize.Text)
            ElseIf optLoop.Checked = True And IsNumeric(txtloop3endsize.Text) = True And IsNumeric(txtLoop5endsize.Text) Then
                lngSeqsLength = CLng(txtLoop5endsize.Text) + CLng(txtloop3endsize.Text)
            End If
            If lngSeqsLength > 0 Then
                ' An empty slot 0 means the library is empty, so new sequences start at index 0.
                If strsequences(0) = "" Then
                    lngFirstNewStored = 0
                    lngLastNewStored = lngNumberOfSequences - 1
                Else
                    lngFirstNewStored = lngSelectedSequences
                    lngLastNewStored = lngNumberOfSequences - 1
                End If

                ' With an empty library and 3 requested, this covers slots 0 to 0+2, which is
                ' three sequences.
                For lngArraylocation = lngFirstNewStored To lngSelectedSequences + lngLastNewStored
                    For i As Long = 1 To lngSeqsLength
                        ' Only uppercase A, U, C and G are accepted. Lowercase, spaces, or reading
                        ' past the end, where Mid returns "", set the error flag. m does not
                        ' advance, so every later base also fails.
                        If Mid(strCurrentOption, m, 1) = "A" Or Mid(strCurrentOption, m, 1) = "U" Or Mid(strCurrentOption, m, 1) = "C" Or Mid(strCurrentOption, m, 1) = "G" Then
                            strsequences(lngArraylocation) = strsequences(lngArraylocation) & Mid(strCurrentOption, m, 1)
                            m = m + 1
                        Else
                            blnerror = True
                        End If
                    Next i
                Next lngArraylocation

                If blnerror = True Then
                    MsgBox("Sequences are not formatted properly")
                    ' Sequences are built by appending, so the partly filled slots are emptied.
                    ' Otherwise a later attempt would add to leftover text.
                    For m = lngSelectedSequences To lngSelectedSequences + lngNumberOfSequences
                        strsequences(m) = ""
                    Next m
                Else

                    ' The count depends on whether slot 0 and slot 1 are filled. It only increases
                    ' by the requested number once both hold sequences.
                    If strsequences(0) = "" Then
                        lngSelectedSequences = 0
                    ElseIf strsequences(0) <> "" And strsequences(1) = "" Then
                        lngSelectedSequences = 1
                    Else
                        lngSelectedSequences = lngSelectedSequences + lngNumberOfSequences
                    End If
                    txtFileName.Text = lngSelectedSequences & " Sequences were loaded."
                End If
            End If
        End If
        ' The inputs are reset after every attempt, whether it worked or failed.
        txtManual.Text = "SEPARATE BY NO SPACE"
        txtmannumber.Text = "0"
    End Sub

    Private Sub butOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOpenFile.Click, LoadFilesToolStripMenuItem1.Click
        'Pulls the variable region of every clone out of the sequencing files
        Dim lngx, lngStart, lngSize5end, lngSize3end As Long
        Dim strFile, strHairpin, strStem3end, strWarnings As String

        'Initialize open file dialog filters
        dlgFiles.InitialDirectory = "C:\"
        dlgFiles.Filter = "Text Files|*.txt"
        dlgFiles.FileName = ""

        'Several files can be selected
        dlgFiles.Multiselect = True

        'Open dialog and check if files were selected.
        If dlgFiles.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'All text of the files, lines joined, as RNA
            strMasterSequences = ""
            For Each strFile In dlgFiles.FileNames
                FileReader = New IO.StreamReader(strFile)
                strMasterSequences = strMasterSequences & FileReader.ReadToEnd()
                FileReader.Close()
            Next strFile
            strMasterSequences = UCase(strMasterSequences).Replace(vbCr, "").Replace(vbLf, "").Replace("T", "U")

            'The 5' stem, the 5' variable bases, the hairpin, the 3' variable bases and the 3' stem
            '(typed 3' to 5') follow each other; a hairpin library has its variable bases alone
            If blnRandomLoop = True Then
                lngSize5end = Val(txtLoop5endsize.Text)
                lngSize3end = Val(txtloop3endsize.Text)
                strHairpin = txtHairpin.Text
            Else
                lngSize5end = Val(txthairpinsize.Text)
                lngSize3end = 0
                strHairpin = ""
            End If
            strStem3end = StrReverse(txtStem3end.Text)

            'A file starts the library afresh
            For lngx = 0 To lngSelectedSequences
                strsequences(lngx) = ""
            Next lngx
            lngSelectedSequences = 0
            lngSequenceLength = lngSize5end + lngSize3end
            strWarnings = ""

            'Each 5' stem starts one sequence
            lngStart = InStr(strMasterSequences, txtStem5end.Text)
            While lngStart > 0
                lngStart = lngStart + Len(txtStem5end.Text)
                strsequences(lngSelectedSequences) = Mid(strMasterSequences, lngStart, lngSize5end) & _
                 Mid(strMasterSequences, lngStart + lngSize5end + Len(strHairpin), lngSize3end)

                'Sequences whose conserved regions or bases are not as expected are named in a warning
                If Mid(strMasterSequences, lngStart + lngSize5end, Len(strHairpin)) <> strHairpin Or _
                 Mid(strMasterSequences, lngStart + lngSequenceLength + Len(strHairpin), Len(strStem3end)) <> strStem3end Or _
                 Not strsequences(lngSelectedSequences) Like Replace(Space(lngSequenceLength), " ", "[AUCG]") Then
                    strWarnings = strWarnings & " " & (lngSelectedSequences + 1)
                End If
                lngSelectedSequences = lngSelectedSequences + 1
                lngStart = InStr(CInt(lngStart), strMasterSequences, txtStem5end.Text)
            End While

            If strWarnings <> "" Then
                MsgBox("Please check these sequences, which yielded warnings:" & strWarnings)
            End If
            txtFileName.Text = lngSelectedSequences & " Sequences were loaded."
        End If
    End Sub

    'Find Trends keeps, for each kind of trend (one to four bases, by separation, with R/Y, forward
    'or reverse, forward or reverse with R/Y, pairing, pairing with R/Y), the listed trends with
    'their Z-Scores, strongest first, and every trend examined
    Private strListed(9) As List(Of String)
    Private dblListed(9) As List(Of Double)
    Private strExamined(9) As System.Text.StringBuilder
    Private blnInSum(9) As Boolean
    Private dblSumZScore() As Double

    Private Sub butFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFind.Click, FindTrendsToolStripMenuItem1.Click
        'Finds the trends of the selected sequences and lists those with significant Z-Scores
        Dim txtKind() As TextBox = {txtTrends1, TxtTrends2, txtTrends3, txtTrends4, txtTrendsSep, txtTrendsRY, txtTrendsRev, txtTrendsRevRY, txtTrendsPair, txtTrendsPairRY}
        Dim chkKind() As CheckBox = {chkOneBase, chkTwoBase, chkThreeBase, chkFourBase, chkSep, chksepRY, chkseprev, chksepRYRev, chkpair, chkpairRY}
        Dim strHeading() As String = {"One Base Trends", "Two Base Trends", "Three Base Trends", "Four Base Trends", "By Separation", _
         "By Separation with R/Y Consideration", "By Separation, Forward or Reverse", " By Separation, Forward or Reverse, With R/Y Consideration", _
         "Pairing Trends", "Pairing Trends, With R/Y Consideration"}
        Dim lngx, lngSeq, lngPosition, lngSeparation, lngPurines As Long
        Dim lstAll As New List(Of Long)
        Dim strWindows(,) As String
        Dim strList As String

        'Clear output
        For lngx = 0 To 9
            txtKind(lngx).Text = ""
            strListed(lngx) = New List(Of String)
            dblListed(lngx) = New List(Of Double)
            strExamined(lngx) = New System.Text.StringBuilder
            blnInSum(lngx) = chkKind(lngx).Checked
        Next lngx
        txtTrendsPurine.Text = ""
        txtSumZScore.Text = ""
        strZScoreAll = ""
        ProgBarRNA.Value = 0

        If lngSelectedSequences > 0 Then
            lngLibrarySize = 4 ^ lngSequenceLength
            ReDim dblSumZScore(lngSelectedSequences - 1)
            For lngSeq = 0 To lngSelectedSequences - 1
                lstAll.Add(lngSeq)
            Next lngSeq

            'one to four bases at fixed positions
            AddPositionTrends(StrDup(CInt(lngSequenceLength), "N"), 1, 0, lstAll)
            ProgBarRNA.Value = 25

            'two bases by separation: each base with the base lngSeparation positions on
            For lngSeparation = 1 To lngSequenceLength - 1
                ReDim strWindows(lngSelectedSequences - 1, lngSequenceLength - lngSeparation - 1)
                For lngSeq = 0 To lngSelectedSequences - 1
                    For lngPosition = 1 To lngSequenceLength - lngSeparation
                        strWindows(lngSeq, lngPosition - 1) = Mid(strsequences(lngSeq), lngPosition, 1) & Mid(strsequences(lngSeq), lngPosition + lngSeparation, 1)
                    Next lngPosition
                Next lngSeq
                AddTwoBaseTrends(strWindows, StrDup(CInt(lngSeparation - 1), "N"), False)
            Next lngSeparation
            ProgBarRNA.Value = 50

            'pairing: each base with the base facing it across the loop
            ReDim strWindows(lngSelectedSequences - 1, lngSequenceLength \ 2 - 1)
            For lngSeq = 0 To lngSelectedSequences - 1
                For lngPosition = 1 To lngSequenceLength \ 2
                    strWindows(lngSeq, lngPosition - 1) = Mid(strsequences(lngSeq), lngPosition, 1) & Mid(strsequences(lngSeq), lngSequenceLength + 1 - lngPosition, 1)
                Next lngPosition
            Next lngSeq
            AddTwoBaseTrends(strWindows, "", True)
            ProgBarRNA.Value = 75

            'purine occurance at each position
            strList = ""
            For lngPosition = 1 To lngSequenceLength
                lngPurines = 0
                For lngSeq = 0 To lngSelectedSequences - 1
                    If Mid(strsequences(lngSeq), lngPosition, 1) Like "[AG]" Then lngPurines = lngPurines + 1
                Next lngSeq
                strList = strList & vbCrLf & "Position " & lngPosition & ": " & Math.Round(100 * lngPurines / lngSelectedSequences) & "% Purine" & vbCrLf
            Next lngPosition
            txtTrendsPurine.Text = strList

            'list the trends, and every Z-Score under its heading
            For lngx = 0 To 9
                strList = ""
                For lngPosition = 0 To strListed(lngx).Count - 1
                    strList = strList & vbCrLf & strListed(lngx)(lngPosition) & "   Z-Score: " & Strings.Left(dblListed(lngx)(lngPosition), 4) & vbCrLf
                Next lngPosition
                txtKind(lngx).Text = strList
                strZScoreAll = strZScoreAll & vbCrLf & strHeading(lngx) & vbCrLf & strExamined(lngx).ToString()
            Next lngx

            'Sum Z-Score of each sequence, highest first
            strList = ""
            For Each lngSeq In lstAll.OrderByDescending(Function(lngIndex) dblSumZScore(lngIndex))
                strList = strList & vbCrLf & strsequences(lngSeq) & "   Sum Z-Score: " & Math.Round(dblSumZScore(lngSeq), 2) & vbCrLf
            Next lngSeq
            txtSumZScore.Text = strList
        End If
        ProgBarRNA.Value = 100
        ProgBarRNA.Value = 0
    End Sub

    ''' <summary>
    ''' Adds the trends that put one more base into strTrend, which holds lngBases bases and N
    ''' elsewhere, at or after lngPosition; lstShown holds the sequences that show strTrend. Each
    ''' trend with fewer than four bases is then extended in turn.
    ''' </summary>
    Private Sub AddPositionTrends(ByVal strTrend As String, ByVal lngPosition As Long, ByVal lngBases As Long, ByVal lstShown As List(Of Long))
        Dim lngx As Long
        Dim strNewTrend As String
        Dim lstNewShown As List(Of Long)

        For lngx = lngPosition To lngSequenceLength
            For Each strBase As String In {"A", "U", "C", "G"}
                strNewTrend = Strings.Left(strTrend, lngx - 1) & strBase & Mid(strTrend, lngx + 1, lngSequenceLength)
                lstNewShown = New List(Of Long)
                For Each lngSeq As Long In lstShown
                    If Mid(strsequences(lngSeq), lngx, 1) = strBase Then lstNewShown.Add(lngSeq)
                Next lngSeq
                AddTrend(lngBases, strNewTrend, lstNewShown.Count, lstNewShown, 1, 0.25 ^ (lngBases + 1))
                If lngBases < 3 Then AddPositionTrends(strNewTrend, lngx + 1, lngBases + 1, lstNewShown)
            Next strBase
        Next lngx
    End Sub

    ''' <summary>
    ''' Adds the two base trends of strWindows, which holds for each sequence the pairs of bases
    ''' compared: by separation, strGap being the N's between the two bases, or pairing.
    ''' </summary>
    Private Sub AddTwoBaseTrends(ByVal strWindows(,) As String, ByVal strGap As String, ByVal blnPairing As Boolean)
        Dim strSymbol() As String = {"A", "U", "C", "G", "R", "Y"}
        Dim strFit() As String = {"A", "U", "C", "G", "[AG]", "[CU]"}
        Dim lngFirst, lngSecond, lngRY As Long
        Dim strTrend As String

        For lngFirst = 0 To 5
            For lngSecond = 0 To 5
                'R/Y trends have R or Y at one end at least
                lngRY = IIf(lngFirst > 3 Or lngSecond > 3, 1, 0)
                If blnPairing = False Then
                    CountTwoBaseTrend(4 + lngRY, strSymbol(lngFirst) & strGap & strSymbol(lngSecond), strWindows, _
                     strFit(lngFirst) & strFit(lngSecond), strFit(lngFirst) & strFit(lngSecond))
                End If

                'forward or reverse, each pair once
                If lngSecond >= lngFirst Then
                    strTrend = strSymbol(lngFirst) & strGap & strSymbol(lngSecond)
                    If lngSecond > lngFirst Then strTrend = strTrend & " or " & strSymbol(lngSecond) & strGap & strSymbol(lngFirst)
                    If blnPairing = True Then strTrend = strTrend & " Pairs"
                    CountTwoBaseTrend(IIf(blnPairing, 8, 6) + lngRY, strTrend, strWindows, _
                     strFit(lngFirst) & strFit(lngSecond), strFit(lngSecond) & strFit(lngFirst))
                End If
            Next lngSecond
        Next lngFirst
    End Sub

    ''' <summary>
    ''' Counts the pairs of bases in strWindows that fit strFit or strFit2 (Like patterns) and adds
    ''' the trend; its chance is the share of the 16 pairs of bases that fit.
    ''' </summary>
    Private Sub CountTwoBaseTrend(ByVal lngKind As Long, ByVal strTrend As String, ByVal strWindows(,) As String, ByVal strFit As String, ByVal strFit2 As String)
        Dim lngSeq, lngx, lngCount, lngFits As Long
        Dim lstShown As New List(Of Long)

        For lngSeq = 0 To strWindows.GetUpperBound(0)
            For lngx = 0 To strWindows.GetUpperBound(1)
                If strWindows(lngSeq, lngx) Like strFit Or strWindows(lngSeq, lngx) Like strFit2 Then
                    lngCount = lngCount + 1
                    If lstShown.Count = 0 OrElse lstShown(lstShown.Count - 1) <> lngSeq Then lstShown.Add(lngSeq)
                End If
            Next lngx
        Next lngSeq
        For Each strFirst As String In {"A", "U", "C", "G"}
            For Each strSecond As String In {"A", "U", "C", "G"}
                If strFirst & strSecond Like strFit Or strFirst & strSecond Like strFit2 Then lngFits = lngFits + 1
            Next strSecond
        Next strFirst
        AddTrend(lngKind, strTrend, lngCount, lstShown, strWindows.GetUpperBound(1) + 1, lngFits / 16)
    End Sub

    ''' <summary>
    ''' Compares one trend, shown lngCount times in lngChances chances per selected sequence, with
    ''' the whole random library, where it shows with the chance dblChance. A significant trend is
    ''' listed and its Z-Score added to the Sum Z-Score of the sequences in lstShown.
    ''' </summary>
    Private Sub AddTrend(ByVal lngKind As Long, ByVal strTrend As String, ByVal lngCount As Long, ByVal lstShown As List(Of Long), ByVal lngChances As Long, ByVal dblChance As Double)
        Dim dblSelected, dblLibrary, dblPooled, dblZScore As Double
        Dim lngRank As Integer

        dblSelected = lngSelectedSequences * lngChances
        dblLibrary = lngLibrarySize * lngChances
        dblPooled = (lngCount + dblChance * dblLibrary) / (dblSelected + dblLibrary)
        dblZScore = (lngCount / dblSelected - dblChance) / Math.Sqrt(dblPooled * (1 - dblPooled) * (1 / dblSelected + 1 / dblLibrary))
        strExamined(lngKind).Append(strTrend & "   Z-Score: " & dblZScore & vbCrLf)

        If (optHigh.Checked And dblZScore > 1.95) Or (optLow.Checked And dblZScore < -1.95) Then
            lngRank = 0
            While lngRank < dblListed(lngKind).Count AndAlso Math.Abs(dblListed(lngKind)(lngRank)) >= Math.Abs(dblZScore)
                lngRank = lngRank + 1
            End While
            strListed(lngKind).Insert(lngRank, strTrend)
            dblListed(lngKind).Insert(lngRank, dblZScore)
            If blnInSum(lngKind) = True Then
                For Each lngSeq As Long In lstShown
                    dblSumZScore(lngSeq) = dblSumZScore(lngSeq) + dblZScore
                Next lngSeq
            End If
        End If
    End Sub

#End Region

#Region "MainMenuBar"
    Private Sub MainScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainScreenToolStripMenuItem.Click
        frmStart.Show()
        Me.Close()
    End Sub

#End Region

End Class
