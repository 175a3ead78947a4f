''' <summary>
''' Opens help from the start screen on a thread of its own, selects the Z-Score topic and checks
''' its title and text, then checks that Close Help closes the window.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub ChoosingATopicShowsItAndCloseHelpClosesTheWindow()
        RunOnUiThread(
            Sub()
                Global.RNAPSP.My.Forms.frmStart.Show()
                Global.RNAPSP.My.Forms.frmStart.GetHelpToolStripMenuItem.PerformClick()
                Dim help = Application.OpenForms.OfType(Of Global.RNAPSP.frmHelp).Single()
                Assert.NotNull(help.PictureBox1.Image)

                help.TreeHelp.ExpandAll()
                help.TreeHelp.SelectedNode = help.TreeHelp.Nodes.Find("ZScoreNode", True).Single()
                Assert.Equal("Z-Score", help.lblHelp.Text)
                Assert.StartsWith("     Z-Scores are determined for each trend", help.txthelp.Text)

                help.CloseHelpToolStripMenuItem.PerformClick()
                ' IsDisposed, rather than Visible, tells a closed window from one that was only
                ' hidden.
                Assert.True(help.IsDisposed)
            End Sub)
    End Sub

End Class
