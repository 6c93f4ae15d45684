Imports System.IO
Imports VB_editer_myDialog
Imports Xunit

' The editor and its dialog are reached through their default instances, as the program joins them.
Public Class SaveDialogTests

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        File.WriteAllText(Path.Combine(folder, "a.txt"), "old")
        File.WriteAllText(Path.Combine(folder, "b.log"), "")
        Environment.CurrentDirectory = folder
    End Sub

    ' Clicks the editor's 保存 button and runs the given steps once the modal dialog is up.
    Private Shared Function OpenFromEditor(whenShown As Action(Of mySaveFileDialog1)) As mySaveFileDialog1
        Dim dialog = VB_editer_myDialog.My.MyProject.Forms.mySaveFileDialog1
        AddHandler dialog.Shown, Sub()
                                     whenShown(dialog)
                                     If Not dialog.IsDisposed Then dialog.Close()
                                 End Sub
        VB_editer_myDialog.My.MyProject.Forms.Form1.Show()
        VB_editer_myDialog.My.MyProject.Forms.Form1.btn_save.PerformClick()
        Return dialog
    End Function

    <Fact>
    Public Sub EditorButtonOpensDialogOnCurrentFolder()
        Dim dir As String = Nothing, listed As Object() = Nothing
        OpenFromEditor(Sub(d)
                           dir = d.TextBox_Dir.Text
                           listed = d.ListBox1.Items.Cast(Of Object)().ToArray()
                       End Sub)
        Assert.Equal(folder, dir)
        Assert.Equal(New Object() {"a.txt"}, listed)
    End Sub

    <Fact>
    Public Sub CancelEndsProgram()
        ' End exits the whole process, so Main below presses キャンセル in a child process.
        Dim child = Process.Start(New ProcessStartInfo("mono", """" & New Uri(GetType(SaveDialogTests).Assembly.CodeBase).LocalPath & """") With {.UseShellExecute = False})
        Assert.True(child.WaitForExit(60000))
        Assert.Equal(0, child.ExitCode)
    End Sub

    Public Shared Sub Main()
        OpenFromEditor(Sub(d) d.btn_cancel.PerformClick())
        Environment.Exit(1)
    End Sub

End Class
