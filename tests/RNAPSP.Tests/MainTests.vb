''' <summary>
''' Exercises the RNA selection screen end to end. Sequences go in by manual entry or from a clone
''' file, come back through the display button, are scored by Find Trends and are written out by
''' Save. Enter, Display and LoadFile press the buttons through ClickAnswering, and tests compare
''' its returned list with the messages they expect. ZScore and ZScoreExact recompute expected
''' scores with a pooled two-proportion formula instead of fixed numbers. OpenLoopLibrary builds the
''' small library of 2 x 3 loops that the trend, sum and save tests share.
''' </summary>
Public Class MainTests

    Private Shared Function OpenMain() As Global.RNAPSP.frmMain
        Return OpenFromStart(Of Global.RNAPSP.frmMain)(Function(start) start.butRNASelection)
    End Function

    Private Shared Function Enter(ByVal main As Global.RNAPSP.frmMain, ByVal sequences As String, ByVal count As Integer) As List(Of String)
        main.txtManual.Text = sequences
        ' The count says how many equal pieces the text is cut into. For example, 12 letters with
        ' a count of 2 give two six-base sequences.
        main.txtmannumber.Text = CStr(count)
        Return ClickAnswering(AddressOf main.butManual.PerformClick, Nothing)
    End Function

    Private Shared Function Display(ByVal main As Global.RNAPSP.frmMain) As String
        Return ClickAnswering(AddressOf main.butDisplay.PerformClick, Nothing).Single()
    End Function

    Private Shared Function LoadFile(ByVal main As Global.RNAPSP.frmMain, ByVal text As String) As List(Of String)
        Return ClickAnswering(AddressOf main.butOpenFile.PerformClick, TempFile(text), Nothing)
    End Function

    ''' <summary>The two-population Z-Score of a trend shown x times in n chances, against a
    ''' library of libraryChances chances where it shows with the chance p.</summary>
    Private Shared Function ZScore(ByVal x As Double, ByVal n As Double, ByVal p As Double, ByVal libraryChances As Double) As String
        ' Keeping the first four characters truncates rather than rounds, and a minus sign uses up
        ' one of the four. About 6.7736 becomes 6.77, but -2.3035 becomes -2.3.
        Return Strings.Left(CStr(ZScoreExact(x, n, p, libraryChances)), 4)
    End Function

    <Fact>
    Public Sub ManualEntryStoresWellFormedSequencesOnly()
        RunOnUiThread(
            Sub()
                Dim main = OpenMain()
                Assert.Equal({"Sequences are not formatted properly"}, Enter(main, "AUCGGTUUUCCC", 2))
                Assert.Equal(" / ", Display(main))

                Assert.Empty(Enter(main, "AUCGGAUUUCCC", 2))
                Assert.Equal("2 Sequences were loaded.", main.txtFileName.Text)
                Assert.Equal(" / AUCGGA / UUUCCC / ", Display(main))
            End Sub)
    End Sub

    <Fact>
    Public Sub FileLoadPullsOutEachCloneAndWarnsAboutTheDoubtfulOnes()
        ' 5' stem GGGTTTAAT, loop bases, hairpin TACGAAAGTA, loop bases, 3' stem ATTGGATCC.
        Dim clones = "ccatgcagtcGGGTTTAATACGTACGAAAGTAGCAATTGGATCCgcatgc" & vbLf &
                     "gcaGGGTTTAATCCATACGAAACTAUUAATTGG" & vbCrLf & "ATCCtgca" & vbLf &
                     "tgcaGGGTTTAATGGATACGAAAGTACCUATTGGATCCacgt" & vbLf
        RunOnUiThread(
            Sub()
                Dim main = OpenMain()
                ' The second clone's 3' stem is split by a CR LF, and its hairpin reads TACGAAACTA
                ' rather than TACGAAAGTA. Even so, all three loops are extracted, T is shown as U,
                ' and the letters outside the stems are dropped.
                Assert.Equal({"Please check these sequences, which yielded warnings: 2"}, LoadFile(main, clones))
                Assert.Equal("3 Sequences were loaded.", main.txtFileName.Text)
                ' Each loop is the bases between the 5' stem and the hairpin, followed by those
                ' between the hairpin and the 3' stem. In the first clone, ACG plus GCA gives
                ' ACGGCA.
                Assert.Equal(" / ACGGCA / CCAUUA / GGACCU / ", Display(main))

                Enter(main, "AUCGGA", 1)
                Enter(main, "UUUCCC", 1)
                Assert.Equal("5 Sequences were loaded.", main.txtFileName.Text)
                Assert.Equal(" / ACGGCA / CCAUUA / GGACCU / AUCGGA / UUUCCC / ", Display(main))
            End Sub)
    End Sub

    <Fact>
    Public Sub FileWithoutTheStemStartsAnEmptyLibrary()
        RunOnUiThread(
            Sub()
                Dim main = OpenMain()
                Enter(main, "AUCGGA", 1)
                ' A file where no stem is found replaces the earlier manual entry with an empty
                ' library, and it shows no message.
                Assert.Empty(LoadFile(main, "ACGTACGTACGTACGT"))
                Assert.Equal("0 Sequences were loaded.", main.txtFileName.Text)
                Assert.Equal(" / ", Display(main))
            End Sub)
    End Sub

    <Fact>
    Public Sub HairpinFileTakesTheHairpinSize()
        RunOnUiThread(
            Sub()
                Dim main = OpenMain()
                main.optHairpin.Checked = True
                main.txthairpinsize.Text = "4"
                ' In hairpin mode the longer stems GGGTTTAATTA and TAATTGGATCC surround the
                ' hairpin itself. The size of 4 picks out GCAU and CCCC, whether or not flanking
                ' letters are present.
                Assert.Empty(LoadFile(main, "aaGGGTTTAATTAGCAUTAATTGGATCCcc" & vbLf & "GGGTTTAATTACCCCTAATTGGATCC"))
                Assert.Equal(" / GCAU / CCCC / ", Display(main))
            End Sub)
    End Sub

    <Fact>
    Public Sub LoopAndHairpinOptionsSetTheirSizesAndConservedSequences()
        RunOnUiThread(
            Sub()
                Dim main = OpenMain()
                main.optHairpin.Checked = True
                Assert.True(main.txthairpinsize.Enabled)
                Assert.False(main.txtLoop5endsize.Enabled Or main.txtloop3endsize.Enabled Or main.txtHairpin.Enabled)
                ' Hairpin mode fills in the longer stems and a random hairpin, and loop mode
                ' restores the fixed hairpin and shorter stems. In both modes the 3' stem is shown
                ' written backwards.
                Assert.Equal({"Random", "GGGUUUAAUUA", "CCUAGGUUAAU"}, {main.txtHairpin.Text, main.txtStem5end.Text, main.txtStem3end.Text})

                main.optLoop.Checked = True
                Assert.False(main.txthairpinsize.Enabled)
                Assert.True(main.txtLoop5endsize.Enabled And main.txtloop3endsize.Enabled And main.txtHairpin.Enabled)
                Assert.Equal({"UACGAAAGUA", "GGGUUUAAU", "CCUAGGUUA"}, {main.txtHairpin.Text, main.txtStem5end.Text, main.txtStem3end.Text})
            End Sub)
    End Sub

    ''' <summary>Enters copies of four sequences of a 2 x 3 loop, which all have A first, GC second
    ''' and third, and U last (paired with A).</summary>
    Private Shared Function OpenLoopLibrary(ByVal copies As Integer) As Global.RNAPSP.frmMain
        Dim main = OpenMain()
        main.txtLoop5endsize.Text = "2"
        main.txtloop3endsize.Text = "3"
        ' The 20 repeated letters are four five-base sequences, AGCAU, AGCGU, AGCUU and AGCCU, so
        ' a count of 4 * copies cuts them back apart.
        Enter(main, String.Concat(Enumerable.Repeat("AGCAUAGCGUAGCUUAGCCU", copies)), 4 * copies)
        Return main
    End Function

    <Fact>
    Public Sub FindTrendsListsTheOverRepresentedTrendsWithTheirZScores()
        RunOnUiThread(
            Sub()
                Dim main = OpenLoopLibrary(4)
                main.butFind.PerformClick()

                ' 16 sequences of 5 bases, from a library of 4 ^ 5 = 1024.
                Assert.Contains(vbCrLf & "ANNNN   Z-Score: " & ZScore(16, 16, 1 / 4, 1024) & vbCrLf, main.txtTrends1.Text)
                Assert.Contains(vbCrLf & "NGCNN   Z-Score: " & ZScore(16, 16, 1 / 16, 1024) & vbCrLf, main.TxtTrends2.Text)
                ' By separation, every sequence offers four chances, so n and the library size are
                ' both scaled by 4 while the hits stay at 16.
                Assert.Contains(vbCrLf & "GC   Z-Score: " & ZScore(16, 16 * 4, 1 / 16, 4 * 1024) & vbCrLf, main.txtTrendsSep.Text)
                Assert.Contains(vbCrLf & "RNNNY   Z-Score: " & ZScore(16, 16, 4 / 16, 1024) & vbCrLf, main.txtTrendsRY.Text)
                Assert.Contains(vbCrLf & "ANNNU or UNNNA   Z-Score: " & ZScore(16, 16, 2 / 16, 1024) & vbCrLf, main.txtTrendsRev.Text)
                ' Pairing gives two chances per sequence and accepts either AU or UA, which are 2
                ' of the 16 ordered base pairs.
                Assert.Contains(vbCrLf & "AU or UA Pairs   Z-Score: " & ZScore(16, 16 * 2, 2 / 16, 2 * 1024) & vbCrLf, main.txtTrendsPair.Text)
                Assert.DoesNotContain("NNNA", main.txtTrends1.Text)
                ' Position 4 holds A, G, U and C across the four sequences, which is two purines
                ' out of four and so 50%.
                Assert.Contains("Position 4: 50% Purine", main.txtTrendsPurine.Text)

                ' Low mode lists under-represented trends. No sequence starts with U, so that
                ' trend scores 0 hits out of 16 and gets a negative value.
                main.optLow.Checked = True
                main.butFind.PerformClick()
                Assert.Contains(vbCrLf & "UNNNN   Z-Score: " & ZScore(0, 16, 1 / 4, 1024) & vbCrLf, main.txtTrends1.Text)
                Assert.DoesNotContain("ANNNN", main.txtTrends1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SumZScoreCountsTheCheckedKindsOnly()
        RunOnUiThread(
            Sub()
                Dim main = OpenLoopLibrary(1)
                ' The cast needs every control in grpSumZ to be a CheckBox. The loop leaves only
                ' chkOneBase checked.
                For Each kind As CheckBox In main.grpSumZ.Controls
                    kind.Checked = kind Is main.chkOneBase
                Next
                main.butFind.PerformClick()

                ' Each sequence shows the four one-base trends listed: A, G and C first, U last.
                Dim sum = Math.Round(4 * ZScoreExact(4, 4, 1 / 4, 1024), 2)
                ' The expected sum is rounded to two places, unlike ZScore, which truncates. All 4
                ' sequences hit each of their four one-base trends.
                Assert.Equal(4, SumLines(main).Count(Function(line) line.EndsWith("   Sum Z-Score: " & sum)))

                main.chkOneBase.Checked = False
                main.butFind.PerformClick()
                Assert.Equal(4, SumLines(main).Count(Function(line) line.EndsWith("   Sum Z-Score: 0")))
            End Sub)
    End Sub

    Private Shared Function SumLines(ByVal main As Global.RNAPSP.frmMain) As String()
        Return main.txtSumZScore.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Shared Function ZScoreExact(ByVal x As Double, ByVal n As Double, ByVal p As Double, ByVal libraryChances As Double) As Double
        ' Pools the observed hits with the library's expected hits, which are p times its chances.
        ' For x = n = 16, p = 1/4 and 1024 chances, the pool is 272 / 1040, about 0.2615, and the
        ' score comes to about 6.77.
        Dim pooled = (x + p * libraryChances) / (n + libraryChances)
        Return (x / n - p) / Math.Sqrt(pooled * (1 - pooled) * (1 / n + 1 / libraryChances))
    End Function

    <Fact>
    Public Sub SaveWritesTheSequencesEachSectionInOrderAndEveryZScore()
        RunOnUiThread(
            Sub()
                Dim main = OpenLoopLibrary(1)
                main.butFind.PerformClick()
                Dim saved = TempFile(Nothing)
                ClickAnswering(AddressOf main.butSaveFile.PerformClick, saved)

                Dim text = IO.File.ReadAllText(saved)
                ' The file opens with each sequence followed by two spaces. The one-base section
                ' and its box text come next, followed directly by the two-base heading.
                Assert.StartsWith("Sequences:   AGCAU  AGCGU  AGCUU  AGCCU  " & vbCrLf & "One Base Trends" & vbCrLf & main.txtTrends1.Text & vbCrLf & "Two Base Trends", text)
                ' After the sum section, a second one-base listing follows, and it includes trends
                ' scoring 0 such as NNNAN.
                Dim sections = {"Three Base Trends", "Four Base Trends", "By Separation" & vbCrLf & main.txtTrendsSep.Text,
                                "By Separation with R/Y Consideration", "By Separation, Forward or Reverse" & vbCrLf & main.txtTrendsRev.Text,
                                "Pairing Trends" & vbCrLf & main.txtTrendsPair.Text, "Pairing Trends, With R/Y Consideration",
                                main.txtSumZScore.Text, "One Base Trends" & vbCrLf & "ANNNN   Z-Score: ", "NNNAN   Z-Score: 0" & vbCrLf}
                AssertInOrder(text, sections)

                ' A cancelled save writes nothing, not even the default "Trends".
                IO.File.Delete("Trends")
                ClickAnswering(AddressOf main.butSaveFile.PerformClick, Nothing)
                Assert.False(IO.File.Exists("Trends"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClearPutsTheScreenBackAndEmptiesTheLibrary()
        RunOnUiThread(
            Sub()
                Dim main = OpenMain()
                Enter(main, "AUCGGAUUUCCC", 2)
                main.butFind.PerformClick()
                Assert.NotEqual("", main.txtSumZScore.Text)

                main.ClearToolStripMenuItem.PerformClick()
                Assert.Equal("0 sequences are loaded", main.txtFileName.Text.ToLower())
                Assert.Equal({"SEPARATE BY NO SPACE", "0"}, {main.txtManual.Text, main.txtmannumber.Text})
                Dim boxes = {main.txtTrends1, main.TxtTrends2, main.txtTrends3, main.txtTrends4, main.txtTrendsSep, main.txtTrendsRY,
                             main.txtTrendsRev, main.txtTrendsRevRY, main.txtTrendsPair, main.txtTrendsPairRY, main.txtTrendsPurine, main.txtSumZScore}
                Assert.All(boxes, Sub(box) Assert.Equal("", box.Text))
                Assert.Equal(" / ", Display(main))

                ' With no sequences, Find Trends finds nothing.
                main.butFind.PerformClick()
                Assert.All(boxes, Sub(box) Assert.Equal("", box.Text))
            End Sub)
    End Sub

End Class
