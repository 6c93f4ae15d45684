Namespace My

    Partial Friend Class MyApplication

        'エディタのウィンドウ Form1 (既定のインスタンス) をメインフォームにする
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.VB_editer_myDialog.Form1
        End Sub

    End Class

End Namespace
