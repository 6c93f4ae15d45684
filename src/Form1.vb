''' <summary>
''' Opens the save dialog modally when the editor's save button is clicked.
''' </summary>
Public Class Form1

    '保存ボタンで自作の保存ダイアログを開く
    Private Sub btn_save_Click(sender As System.Object, e As System.EventArgs) Handles btn_save.Click

        mySaveFileDialog1.ShowDialog()

    End Sub

End Class
