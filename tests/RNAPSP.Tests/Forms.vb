''' <summary>
''' Runs each test on a thread of its own, as the program runs on its own: the program's default
''' form instances (My.Forms) belong to one thread, so each test starts with new ones. Dialogs are
''' forms of the same thread, answered from a timer while they are open.
''' </summary>
Module Forms

    ''' <summary>The ligand-library screen's source, from the folder the runner starts the tests in.</summary>
    Public Const LigandLibrarySource As String = "../../../../../src/frmLigandLibrary.vb"

    Public Sub RunOnUiThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                        form.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>Shows the start screen as the program does and opens a screen from it.</summary>
    Public Function OpenFromStart(Of TForm As Form)(ByVal button As Func(Of Global.RNAPSP.frmStart, Button)) As TForm
        Global.RNAPSP.My.Forms.frmStart.Show()
        button(Global.RNAPSP.My.Forms.frmStart).PerformClick()
        Return Application.OpenForms.OfType(Of TForm)().Single()
    End Function

    Public Function TempFile(ByVal text As String) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        If text IsNot Nothing Then IO.File.WriteAllText(path, text)
        Return path
    End Function

    Public Sub AssertInOrder(ByVal text As String, ByVal sections() As String)
        Dim at = -1
        For Each section In sections
            Dim found = text.IndexOf(section, at + 1, StringComparison.Ordinal)
            Assert.True(found > at, section)
            at = found
        Next
    End Sub

    ''' <summary>Clicks the button, answering each dialog that opens with the next answer: a file
    ''' path for a file dialog (Nothing cancels it), or Nothing to close a message box. Returns the
    ''' message boxes' texts.
    ''' </summary>
    Public Function ClickAnswering(ByVal button As Action, ByVal ParamArray answers() As String) As List(Of String)
        Dim messages As New List(Of String)
        Dim pending As New Queue(Of String)(If(answers, {Nothing}))
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If pending.Count > 0 AndAlso dialog.Modal AndAlso dialog.Visible Then Answer(dialog, pending.Dequeue(), messages)
                Next
            End Sub
        timer.Start()
        button()
        timer.Stop()
        timer.Dispose()
        Return messages
    End Function

    Private Sub Answer(ByVal dialog As Form, ByVal path As String, ByVal messages As List(Of String))
        Dim controls = AllControls(dialog)
        If dialog.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm" Then
            Dim fileName = controls.OfType(Of ComboBox).Single(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown)
            fileName.Text = path
            controls.OfType(Of Button).First(Function(b) If(path Is Nothing, b.Text = "Cancel", b.Text = "Open" OrElse b.Text = "Save")).PerformClick()
        Else
            messages.Add(CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)))
            controls.OfType(Of Button).First().PerformClick()
        End If
    End Sub

    Private Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(AllControls(child))
        Next
        Return found
    End Function

End Module
