Imports System.IO
Imports VB_editer_myDialog
Imports Program = VB_editer_myDialog.My.MyProject
Imports Xunit

' The editor and its dialog are reached through their default instances, as the program joins them.
Public Class SaveDialogTests

    ''' <summary>
    ''' The up button shows the parent folder with a trailing separator, so expected parent paths
    ''' append this character.
    ''' </summary>
    Private Shared ReadOnly sep As Char = Path.DirectorySeparatorChar
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random temp root and
    ''' cannot see another test's files.
    ''' </summary>
    Private ReadOnly root As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(root, "wd")).FullName

    ''' <summary>
    ''' The root holds r.txt, and the working folder holds a.txt and b.log; b.log checks that only
    ''' .txt files are listed.
    ''' </summary>
    Public Sub New()
        File.WriteAllText(Path.Combine(root, "r.txt"), "")
        File.WriteAllText(Path.Combine(folder, "a.txt"), "old")
        File.WriteAllText(Path.Combine(folder, "b.log"), "")
        ' The dialog is expected to open on the current directory, so this points it at the test
        ' folder.
        Environment.CurrentDirectory = folder
    End Sub

    ' Clicks the editor's 保存 button and runs the given steps once the modal dialog is up.
    ' A closed modal dialog is only hidden, so its default instance is reset first: Shown comes once a form.
    Private Shared Sub OpenFromEditor(whenShown As Action(Of mySaveFileDialog1))
        ' The My.Forms getter builds a new form when its field is Nothing, so the next read yields
        ' a dialog that has never been shown.
        Program.Forms.mySaveFileDialog1 = Nothing
        Dim dialog = Program.Forms.mySaveFileDialog1
        ' Shown fires inside the modal loop that ShowDialog starts; closing the dialog there ends
        ' ShowDialog and lets PerformClick return.
        AddHandler dialog.Shown, Sub()
                                     whenShown(dialog)
                                     dialog.Close()
                                 End Sub
        ' PerformClick does nothing unless the button can be selected, so the editor must be
        ' visible first.
        Program.Forms.Form1.Show()
        Program.Forms.Form1.btn_save.PerformClick()
    End Sub

    ' The folder shown and the files listed on opening, then after each of the given buttons is clicked in turn.
    Private Shared Function ListingAfter(ParamArray buttons As Func(Of mySaveFileDialog1, System.Windows.Forms.Button)()) As String()
        Dim seen As New List(Of String)
        OpenFromEditor(Sub(d)
                           ' Each entry reads like "C:\x\wd: a.txt", giving the shown folder and
                           ' then the listed names separated by spaces.
                           Dim record = Sub() seen.Add(d.TextBox_Dir.Text & ": " & String.Join(" ", d.ListBox1.Items.Cast(Of String)()))
                           record()
                           For Each b In buttons
                               b(d).PerformClick()
                               record()
                           Next
                       End Sub)
        Return seen.ToArray()
    End Function

    <Fact>
    Public Sub EditorButtonOpensDialogOnCurrentFolderListingTxtOnly()
        Assert.Equal({folder & ": a.txt"}, ListingAfter())
    End Sub

    <Fact>
    Public Sub UpMovesToParentThenCurrentComesBack()
        ' From wd, up shows root with a trailing separator and r.txt; the current-folder button
        ' returns to wd and a.txt.
        Assert.Equal({folder & ": a.txt", root & sep & ": r.txt", folder & ": a.txt"}, ListingAfter(Function(d) d.btn_ue, Function(d) d.btn_crntDir))
    End Sub

    <Fact>
    Public Sub TypedPathIsListedUnlessMissingAndUpStaysAtRoot()
        ' Returns the drive root, which has no parent for the up button to move to.
        Dim top = Path.GetPathRoot(root)
        Dim seen = ListingAfter(Function(d)
                                    d.TextBox_Dir.Text = root
                                    Return d.btn_Dir_manual
                                End Function,
                                Function(d)
                                    d.TextBox_Dir.Text = top
                                    Return d.btn_Dir_manual
                                End Function,
                                Function(d) d.btn_ue,
                                Function(d)
                                    d.TextBox_Dir.Text = Path.Combine(root, "missing")
                                    Return d.btn_Dir_manual
                                End Function)
        ' A typed path is shown exactly as typed, without the trailing separator that the up
        ' button adds.
        Assert.Equal(root & ": r.txt", seen(1))
        ' Entries 2 to 4 are the typed top, up at the top, and a missing path, so neither up nor
        ' the missing path may change the listing.
        Assert.Equal(seen(2), seen(3))
        Assert.Equal(seen(3), seen(4))
        Assert.StartsWith(top & ":", seen(3))
    End Sub

    <Fact>
    Public Sub MyDocumentsAndDesktop()
        Dim seen = ListingAfter(Function(d) d.btn_myDoc, Function(d) d.btn_deskTop)
        Assert.StartsWith(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & ":", seen(1))
        Assert.StartsWith(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & ":", seen(2))
    End Sub

    <Fact>
    Public Sub SaveWritesEditorTextAddingTxtOrOverwritingAndCloses()
        Program.Forms.Form1.TextBox1.Text = "こんにちは" & vbCrLf & "世界"
        Dim picked As String = Nothing, closed As Boolean
        OpenFromEditor(Sub(d)
                           ' A name without an extension is expected to be saved as memo.txt.
                           d.TextBox1_file_name.Text = "memo"
                           d.btn_save.PerformClick()
                           ' After a save the modal form is hidden rather than disposed, so not
                           ' Visible means it closed.
                           closed = Not d.Visible
                       End Sub)
        Assert.True(closed)
        OpenFromEditor(Sub(d)
                           ' Selecting a listed file copies its name into the file-name box, and
                           ' that name already ends in .txt.
                           d.ListBox1.SelectedItem = "a.txt"
                           picked = d.TextBox1_file_name.Text
                           d.btn_save.PerformClick()
                       End Sub)
        Assert.Equal("a.txt", picked)
        Assert.Equal("こんにちは" & vbCrLf & "世界", File.ReadAllText(Path.Combine(folder, "memo.txt")))
        ' The old content of a.txt is replaced by the editor text, and the CRLF and Japanese
        ' characters must come back unchanged.
        Assert.Equal("こんにちは" & vbCrLf & "世界", File.ReadAllText(Path.Combine(folder, "a.txt")))
        Assert.False(File.Exists(Path.Combine(folder, "a.txt.txt")))
    End Sub

    <Fact>
    Public Sub CancelClosesDialogAndKeepsEditorText()
        Program.Forms.Form1.TextBox1.Text = "unsaved"
        Dim closed As Boolean
        OpenFromEditor(Sub(d)
                           d.btn_cancel.PerformClick()
                           closed = Not d.Visible
                       End Sub)
        Assert.True(closed)
        ' Cancelling closes the dialog without clearing or changing the editor text.
        Assert.Equal("unsaved", Program.Forms.Form1.TextBox1.Text)
    End Sub

End Class
