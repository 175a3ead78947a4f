Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "MainLibrary"

    ''' <summary>
    ''' Resets the builder, trend boxes and stored sequences to their start state. It is wired to
    ''' the Clear menu item.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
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
        saveDlg.ShowDialog()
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
        Writer.Write((vbCrLf) & (txtSumZScore.Text) & vbCrLf)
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
        Dim lngsize3endtemp, lngsize5endtemp As Long

        If blnRandomLoop = False Then 'if have to calculate stem length mathmatically 
            If IsNumeric(txtloop3endsize.Text) And IsNumeric(txtLoop5endsize.Text) Then
                lngsize3endtemp = CLng(txtloop3endsize.Text)
                lngsize5endtemp = CLng(txtLoop5endsize.Text)
                lngSequenceLength = lngsize3endtemp + lngsize5endtemp
            End If
        ElseIf blnRandomLoop = True Then
            If IsNumeric(txthairpinsize.Text) Then
                lngSequenceLength = CLng(txthairpinsize.Text)
            End If
        End If
        Dim lngNumberOfSequences As Long
        Dim blnerror As Boolean

        If IsNumeric(txtmannumber.Text) = True Then
            lngNumberOfSequences = CLng(txtmannumber.Text)
            Dim m, lngFirstNewStored, lngLastNewStored, lngArraylocation, lngSeqsLength, lngLen As Long
            Dim strCurrentOption, strNewSequences As String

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
                lngLen = CLng(txtLoop5endsize.Text)
                Dim lngLen1 As Long
                lngLen1 = CLng(txtloop3endsize.Text)
                lngSeqsLength = lngLen + lngLen1
            End If
            If lngSeqsLength > 0 Then
                ' An empty slot 0 means the library is empty, so new sequences start at index 0.
                If strsequences(0) = "" Then
                    lngFirstNewStored = 0
                    lngLastNewStored = lngNumberOfSequences - 1
                Else
                    lngFirstNewStored = lngSelectedSequences
                    lngLastNewStored = lngNumberOfSequences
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
                    txtFileName.Text = (lngSelectedSequences) & " Sequences were loaded."
                End If
            End If
        End If
        ' The inputs are reset after every attempt, whether it worked or failed.
        txtManual.Text = "SEPARATE BY NO SPACE"
        txtmannumber.Text = "0"
    End Sub

#End Region

#Region "MainMenuBar"
    Private Sub MainScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainScreenToolStripMenuItem.Click
        frmStart.Show()
        Me.Close()
    End Sub

#End Region

End Class
