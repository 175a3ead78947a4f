''' <summary>
''' Drives the ligand library screen through its buttons and File menu, as a user would, and checks
''' its text boxes and saved file. OpenLigandLibrary reaches the screen from the start screen's
''' button. ScreenedLibrary loads a fixed 27-member library and runs Find Trends on it, so later
''' tests begin from filled results. ResultBoxes names the eight result boxes that tests check
''' together. Each test body runs inside RunOnUiThread.
''' </summary>
Public Class LigandLibraryTests

    Private Shared Function OpenLigandLibrary() As Global.RNAPSP.frmLigandLibrary
        Return OpenFromStart(Of Global.RNAPSP.frmLigandLibrary)(Function(start) start.butLigandLibrary)
    End Function

    ''' <summary>All 27 members of three blocks at three positions; those with Bz in the middle bind.</summary>
    Private Shared Function ScreenedLibrary() As Global.RNAPSP.frmLigandLibrary
        ' The nested loops vary the first block slowest: SS-SS-SS, SS-SS-Bz, SS-SS-PP, SS-Bz-SS
        ' and so on. The 9 members with Bz in the middle get intensity 1000 and the other 18 get
        ' 10.
        Dim blocks = {"SS", "Bz", "PP"}
        Dim lines As New List(Of String)
        For Each first In blocks
            For Each middle In blocks
                For Each third In blocks
                    lines.Add(first & "-" & middle & "-" & third & " " & If(middle = "Bz", "1000", "10"))
                Next
            Next
        Next
        Dim screen = OpenLigandLibrary()
        ' The joined text goes to a temp file whose path answers the load button through
        ' ClickAnswering. Lines are separated by bare line feeds.
        ClickAnswering(AddressOf screen.butLoad.PerformClick, TempFile(String.Join(vbLf, lines)))
        screen.txtLigLibSize.Text = "27"
        screen.txtLigBuildBlocks.Text = "3"
        screen.txtNumPerLig.Text = "3"
        screen.txtNomenclature.Text = "SS Bz PP"
        screen.butFindTrends.PerformClick()
        Return screen
    End Function

    ''' <summary>
    ''' Tests compare these eight boxes as a group, so a new result box has to be added here to be
    ''' covered.
    ''' </summary>
    Private Shared Function ResultBoxes(ByVal screen As Global.RNAPSP.frmLigandLibrary) As TextBox()
        Return {screen.txtBinders, screen.txtBinders2, screen.txtBindersSep, screen.txtQuatalia, screen.txtQuatalia2,
                screen.txtQuataliaSep, screen.txtBinderEntire, screen.txtQuataliaEntire}
    End Function

    <Fact>
    Public Sub OpeningCopiesTheSourceAndLoadListsTheResultLines()
        Dim sourceCopy = Application.StartupPath & "\PCSPSourceCode.txt"
        RunOnUiThread(
            Sub()
                Global.RNAPSP.My.Forms.frmStart.Show()
                ' Deleting the copy first means the equality below can pass only if opening the
                ' screen wrote the copy again.
                IO.File.Delete(sourceCopy)
                Dim screen = OpenLigandLibrary()
                Assert.Equal(IO.File.ReadAllText(LigandLibrarySource), IO.File.ReadAllText(sourceCopy))

                ClickAnswering(AddressOf screen.butLoad.PerformClick, TempFile("SS-Bz-PP 5000.00" & vbLf & "Bz-PP-SS 200.15" & vbLf))
                ' Load keeps each line's text as written, decimals included, but ends every line
                ' with CR LF in place of the file's LF.
                Assert.Equal("SS-Bz-PP 5000.00" & vbCrLf & "Bz-PP-SS 200.15" & vbCrLf, screen.txtLigLib.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FindTrendsListsTheEnrichedBlocksAndNeedsNumericInputs()
        RunOnUiThread(
            Sub()
                Dim screen = ScreenedLibrary()
                Dim singles = screen.txtBinders.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                ' Bz in the middle is the one single-position trend that splits the 1000 members
                ' from the 10 ones, and it is expected at the top of the list.
                Assert.Equal("xx-Bz-xx   Z-Score: 5.19", singles.First())
                Assert.Contains("SS-Bz-xx   Z-Score: ", screen.txtBinders2.Text)
                Assert.Contains("xx-Bz-PP   Z-Score: ", screen.txtBinders2.Text)
                Assert.DoesNotContain("SS-xx-PP", screen.txtBinders2.Text)
                Assert.NotEqual("", screen.txtBinderEntire.Text)
                Assert.StartsWith(vbCrLf & "2 Bz   Z-Score: 3.69" & vbCrLf, screen.txtQuataliaEntire.Text)

                ' A blank line is a member of intensity 0, and a size past the lines loaded takes those lines alone.
                ClickAnswering(AddressOf screen.butLoad.PerformClick, TempFile("SS-Bz-PP 5000" & vbLf & vbLf & "Bz-PP-SS 200"))
                screen.txtLigLibSize.Text = "3"
                screen.butFindTrends.PerformClick()
                ' Results are captured at size 3 so the run at size 30 can be compared with them
                ' box for box.
                Dim results = ResultBoxes(screen).Select(Function(box) box.Text).ToList()
                Assert.NotEqual("", screen.txtQuatalia.Text)
                screen.txtLigLibSize.Text = "30"
                screen.butFindTrends.PerformClick()
                Assert.Equal(results, ResultBoxes(screen).Select(Function(box) box.Text))

                ' A non-numeric size leaves all eight boxes empty, even though they held results
                ' from the run before.
                screen.txtLigLibSize.Text = "many"
                screen.butFindTrends.PerformClick()
                Assert.All(ResultBoxes(screen), Sub(box) Assert.Equal("", box.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheSectionsInOrder()
        RunOnUiThread(
            Sub()
                Dim screen = ScreenedLibrary()
                Dim saved = TempFile(Nothing)
                ClickAnswering(AddressOf screen.butSaveFile.PerformClick, saved)

                Dim text = IO.File.ReadAllText(saved)
                ' Sections are listed in the order they must appear. The weighted whole-structure
                ' heading is matched alone, without any box text.
                Dim sections = {"Selection Data " & vbCrLf & screen.txtLigLib.Text, "Structure Containing:" & vbCrLf & screen.txtBinderEntire.Text,
                                "Structures Containing (weighted):", "Single Position" & vbCrLf & screen.txtBinders.Text,
                                "Single Position (weighted):" & vbCrLf & screen.txtQuatalia.Text, "Two Positions:" & vbCrLf & screen.txtBinders2.Text,
                                "Two Positions (weighted):" & vbCrLf & screen.txtQuatalia2.Text}
                AssertInOrder(text, sections)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClearFromTheFileMenuEmptiesTheResults()
        RunOnUiThread(
            Sub()
                Dim screen = ScreenedLibrary()
                screen.txtBinder.Text = "50"
                ' Single throws if no item, or more than one, has this text, so renaming File or
                ' Clear breaks this lookup.
                Dim fileMenu = screen.MnuLigandLibrary.Items.OfType(Of ToolStripMenuItem).Single(Function(item) item.Text = "File")
                fileMenu.DropDownItems.OfType(Of ToolStripMenuItem).Single(Function(item) item.Text = "Clear").PerformClick()

                Assert.Equal("20", screen.txtBinder.Text)
                Assert.Equal("", screen.txtLigLib.Text)
                Assert.All(ResultBoxes(screen), Sub(box) Assert.Equal("", box.Text))
            End Sub)
    End Sub

End Class
