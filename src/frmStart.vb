' Acts as the launch menu: its buttons and menu items open the RNA or ligand library form and hide
' this one, show help, or end the program. On load it copies an embedded text resource, when
' present, into the startup folder.
Imports System.IO

Public Class frmStart

    Private Sub butRNASelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRNASelection.Click, RnaLibraryToolStripMenuItem.Click
        frmMain.Show()
        ' Hide keeps this form alive, so frmMain's main-screen menu item can show it again.
        Me.Hide()
    End Sub

    Private Sub butLigandLibrary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLigandLibrary.Click, LigandLibraryToolStripMenuItem.Click
        frmLigandLibrary.Show()
        Me.Hide()
    End Sub

    Private Sub GetHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetHelpToolStripMenuItem.Click
        frmHelp.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub frmStart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim executingAssembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim nameAssembly = executingAssembly.GetName()
        ' The manifest name is the assembly name plus the file name; any other name returns
        ' Nothing and skips the copy.
        Dim resource As Stream = executingAssembly.GetManifestResourceStream(nameAssembly.Name + ".PCSPSourceCode.txt")
        If resource IsNot Nothing Then
            Dim sr = New StreamReader(resource)
            Dim resourceContent = sr.ReadToEnd()
            sr.Close()
            Dim output As String
            output = Application.StartupPath + "\PCSPSourceCode.txt"
            ' Append is False, so each start replaces the copy in the startup folder.
            My.Computer.FileSystem.WriteAllText(output, resourceContent, False)
        End If
    End Sub
End Class
