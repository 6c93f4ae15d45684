''' <summary>
''' Lets the user browse folders, pick or type a name, and write the text of Form1.TextBox1 to a
''' .txt file there. The field tempDir holds the folder being browsed. Each navigation handler sets
''' it first and then calls List_hyouji, which refills the list with the top-level .txt file names
''' in that folder. Choosing a list entry copies its name into the name box. The save handler joins
''' tempDir, that name and, if needed, a .txt extension, then writes the file and closes the form.
''' </summary>
Public Class mySaveFileDialog1
    Dim file_Name As String
    Dim file_Number As Integer
    Dim tempDir As String

    'フォームが起動したときの処理
    Private Sub mySaveFileDialog1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        '一時ディレクトリに　エディタ起動時のカレントディレクトリを代入しておく
        tempDir = My.Computer.FileSystem.CurrentDirectory

        'ファイルリストの文字列表示
        List_hyouji(tempDir)

    End Sub


    'ひとつ上のディレクトリへ
    Private Sub btn_ue_Click(sender As System.Object, e As System.EventArgs) Handles btn_ue.Click


        '1つ上
        n = InStrRev(tempDir.TrimEnd(IO.Path.DirectorySeparatorChar), IO.Path.DirectorySeparatorChar)
        ' Trims a trailing separator, then keeps the text up to the last one: "C:\a\b\" gives
        ' "C:\a\". At "C:\" no separator remains after trimming, so n is 0 and the folder stays.
        If n > 0 Then tempDir = Strings.Left(tempDir, n)

        'ファイルリストの文字列表示
        List_hyouji(tempDir)

    End Sub


    'カレントディレクトリへ
    Private Sub btn_crntDir_Click(sender As System.Object, e As System.EventArgs) Handles btn_crntDir.Click

        tempDir = My.Computer.FileSystem.CurrentDirectory

        'ファイルリストの文字列表示
        List_hyouji(tempDir)

    End Sub


    'マイドキュメントへ
    Private Sub btn_myDoc_Click(sender As System.Object, e As System.EventArgs) Handles btn_myDoc.Click

        tempDir = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        'ファイルリストの文字列表示
        List_hyouji(tempDir)

    End Sub

    'デスクトップへ
    Private Sub btn_deskTop_Click(sender As System.Object, e As System.EventArgs) Handles btn_deskTop.Click

        tempDir = My.Computer.FileSystem.SpecialDirectories.Desktop

        'ファイルリストの文字列表示
        List_hyouji(tempDir)

    End Sub

    'ファイルパスは手動設定にしてみる

    Private Sub btn_Dir_manual_Click(sender As System.Object, e As System.EventArgs) Handles btn_Dir_manual.Click

        ' A typed folder that does not exist is not taken: the folder stays and is shown again.
        If My.Computer.FileSystem.DirectoryExists(TextBox_Dir.Text) Then tempDir = TextBox_Dir.Text

        List_hyouji(tempDir)

    End Sub


    'ファイルリストの文字列表示

    Dim cs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
    ''' <summary>
    ''' The body reads the field tempDir, not its temp_dir argument.
    ''' </summary>
    Private Sub List_hyouji(temp_dir)

        TextBox_Dir.Text = tempDir

        '全項目削除
        ListBox1.Items.Clear()

        '指定されたディレクトリにあるテキストファイル一覧を取得
        cs = My.Computer.FileSystem.GetFiles( _
        tempDir, FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
        '取得したファイルをListBox1に追加
        Dim f As String
        For Each f In cs
            ' Only bare names are listed, because saving rebuilds the full path from tempDir.
            f = System.IO.Path.GetFileName(f)
            ListBox1.Items.Add(f)

        Next

    End Sub

    'クリックでファイル名表示
    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        TextBox1_file_name.Text = CStr(ListBox1.SelectedItem)


    End Sub


    'ここで保存する
    Dim f_Name As String
    Dim n As Integer

    Private Sub btn_save_Click(sender As System.Object, e As System.EventArgs) Handles btn_save.Click

        f_Name = TextBox1_file_name.Text

        ' The comparison is case-sensitive, so "a.TXT" becomes "a.TXT.txt".
        If System.IO.Path.GetExtension(f_Name) = ".txt" Then

            file_Name = tempDir & "\" & f_Name

        Else

            file_Name = tempDir & "\" & f_Name & ".txt"

        End If 'ファイル名の設定

        file_Number = FreeFile()

        ' Output mode creates the file or replaces an existing one.
        FileOpen(file_Number, file_Name, OpenMode.Output)
        'その後にForm1.TextBox1.Textからテキストボックスの内容を受け取って、Printする
        Print(file_Number, Form1.TextBox1.Text)

        ' With no arguments this closes every file opened by FileOpen, which flushes the text
        ' before the form closes.
        FileClose()

        Me.Close()


    End Sub

    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        ' Closes without writing anything.
        Me.Close()


    End Sub

End Class
