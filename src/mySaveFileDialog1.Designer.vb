<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mySaveFileDialog1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_ue = New System.Windows.Forms.Button()
        Me.btn_crntDir = New System.Windows.Forms.Button()
        Me.btn_myDoc = New System.Windows.Forms.Button()
        Me.btn_deskTop = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_Dir = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1_file_name = New System.Windows.Forms.TextBox()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_Dir_manual = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn_ue
        '
        Me.btn_ue.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ue.Location = New System.Drawing.Point(17, 23)
        Me.btn_ue.Name = "btn_ue"
        Me.btn_ue.Size = New System.Drawing.Size(130, 40)
        Me.btn_ue.TabIndex = 0
        Me.btn_ue.Text = "ひとつ上へ"
        Me.btn_ue.UseVisualStyleBackColor = True
        '
        'btn_crntDir
        '
        Me.btn_crntDir.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_crntDir.Location = New System.Drawing.Point(163, 23)
        Me.btn_crntDir.Name = "btn_crntDir"
        Me.btn_crntDir.Size = New System.Drawing.Size(130, 40)
        Me.btn_crntDir.TabIndex = 1
        Me.btn_crntDir.Text = "カレントディレクトリ"
        Me.btn_crntDir.UseVisualStyleBackColor = True
        '
        'btn_myDoc
        '
        Me.btn_myDoc.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_myDoc.Location = New System.Drawing.Point(309, 23)
        Me.btn_myDoc.Name = "btn_myDoc"
        Me.btn_myDoc.Size = New System.Drawing.Size(130, 40)
        Me.btn_myDoc.TabIndex = 2
        Me.btn_myDoc.Text = "マイドキュメント"
        Me.btn_myDoc.UseVisualStyleBackColor = True
        '
        'btn_deskTop
        '
        Me.btn_deskTop.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_deskTop.Location = New System.Drawing.Point(455, 23)
        Me.btn_deskTop.Name = "btn_deskTop"
        Me.btn_deskTop.Size = New System.Drawing.Size(130, 40)
        Me.btn_deskTop.TabIndex = 3
        Me.btn_deskTop.Text = "デスクトップ"
        Me.btn_deskTop.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "保存する場所"
        '
        'TextBox_Dir
        '
        Me.TextBox_Dir.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_Dir.Location = New System.Drawing.Point(17, 127)
        Me.TextBox_Dir.Name = "TextBox_Dir"
        Me.TextBox_Dir.Size = New System.Drawing.Size(568, 23)
        Me.TextBox_Dir.TabIndex = 5
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(17, 172)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(300, 148)
        Me.ListBox1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 342)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "ファイル名"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 384)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "ファイルの種類"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(159, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "テキストファイルのみ（*.txt）"
        '
        'TextBox1_file_name
        '
        Me.TextBox1_file_name.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1_file_name.Location = New System.Drawing.Point(159, 338)
        Me.TextBox1_file_name.Name = "TextBox1_file_name"
        Me.TextBox1_file_name.Size = New System.Drawing.Size(212, 23)
        Me.TextBox1_file_name.TabIndex = 10
        Me.TextBox1_file_name.Text = "file name"
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(402, 334)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 27)
        Me.btn_save.TabIndex = 11
        Me.btn_save.Text = "保存"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(508, 336)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(76, 25)
        Me.btn_cancel.TabIndex = 12
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_Dir_manual
        '
        Me.btn_Dir_manual.Location = New System.Drawing.Point(309, 85)
        Me.btn_Dir_manual.Name = "btn_Dir_manual"
        Me.btn_Dir_manual.Size = New System.Drawing.Size(276, 20)
        Me.btn_Dir_manual.TabIndex = 13
        Me.btn_Dir_manual.Text = "パスの手動設定 （保存する場所に入力してから押す）"
        Me.btn_Dir_manual.UseVisualStyleBackColor = True
        '
        'mySaveFileDialog1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 428)
        Me.Controls.Add(Me.btn_Dir_manual)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.TextBox1_file_name)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TextBox_Dir)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_deskTop)
        Me.Controls.Add(Me.btn_myDoc)
        Me.Controls.Add(Me.btn_crntDir)
        Me.Controls.Add(Me.btn_ue)
        Me.Name = "mySaveFileDialog1"
        Me.Text = "mySaveFileDialog1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_ue As System.Windows.Forms.Button
    Friend WithEvents btn_crntDir As System.Windows.Forms.Button
    Friend WithEvents btn_myDoc As System.Windows.Forms.Button
    Friend WithEvents btn_deskTop As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dir As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1_file_name As System.Windows.Forms.TextBox
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Dir_manual As System.Windows.Forms.Button
End Class
