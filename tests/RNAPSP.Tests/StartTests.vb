''' <summary>
''' Starts the program through its real entry point. It checks that the start screen shows both
''' images, writes a fresh copy of the source text, and opens each of the other two screens from its
''' buttons.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheProgramOpensAtTheStartScreenWhichOpensBothScreens()
        Dim sourceCopy = Application.StartupPath & "\PCSPSourceCode.txt"
        RunOnUiThread(
            Sub()
                ' A copy from an earlier start is replaced, not added to.
                IO.File.WriteAllText(sourceCopy, "earlier copy")
                Dim failure As Exception = Nothing
                ' Main runs the message loop and returns only once the start screen closes, so the
                ' checks run from a timer tick inside that loop.
                Dim timer As New Timer With {.Interval = 200}
                AddHandler timer.Tick,
                    Sub()
                        ' The timer is stopped first so the checks run only once.
                        timer.Stop()
                        Dim start = Application.OpenForms.OfType(Of Global.RNAPSP.frmStart).Single()
                        ' Failures are caught so the start screen still closes and Main returns,
                        ' and the failure is rethrown after Main ends.
                        Try
                            Assert.NotNull(start.PictureBox1.Image)
                            Assert.NotNull(start.PictureBox2.Image)
                            Assert.Equal(IO.File.ReadAllText(LigandLibrarySource), IO.File.ReadAllText(sourceCopy))
                            start.butRNASelection.PerformClick()
                            Assert.True(Global.RNAPSP.My.Forms.frmMain.Visible)
                            Assert.False(start.Visible)
                            start.Show()
                            start.butLigandLibrary.PerformClick()
                            Assert.True(Global.RNAPSP.My.Forms.frmLigandLibrary.Visible)
                        Catch ex As Exception
                            failure = ex
                        End Try
                        start.Close()
                    End Sub
                timer.Start()
                Global.RNAPSP.My.MyApplication.Main(New String() {})
                If failure IsNot Nothing Then Throw failure
            End Sub)
    End Sub

End Class
