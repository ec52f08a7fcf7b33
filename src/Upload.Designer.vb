<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Upload
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FileLabel = New System.Windows.Forms.Label()
        Me.FileTB = New System.Windows.Forms.TextBox()
        Me.ReferenceButton = New System.Windows.Forms.Button()
        Me.UploadButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'FileLabel
        '
        Me.FileLabel.AutoSize = True
        Me.FileLabel.Location = New System.Drawing.Point(12, 15)
        Me.FileLabel.Name = "FileLabel"
        Me.FileLabel.Size = New System.Drawing.Size(71, 15)
        Me.FileLabel.TabIndex = 0
        Me.FileLabel.Text = "ファイル"
        '
        'FileTB
        '
        Me.FileTB.Location = New System.Drawing.Point(12, 35)
        Me.FileTB.Name = "FileTB"
        Me.FileTB.Size = New System.Drawing.Size(360, 22)
        Me.FileTB.TabIndex = 1
        '
        'ReferenceButton
        '
        Me.ReferenceButton.Location = New System.Drawing.Point(380, 34)
        Me.ReferenceButton.Name = "ReferenceButton"
        Me.ReferenceButton.Size = New System.Drawing.Size(80, 23)
        Me.ReferenceButton.TabIndex = 2
        Me.ReferenceButton.Text = "参照"
        Me.ReferenceButton.UseVisualStyleBackColor = True
        '
        'UploadButton
        '
        Me.UploadButton.Location = New System.Drawing.Point(350, 70)
        Me.UploadButton.Name = "UploadButton"
        Me.UploadButton.Size = New System.Drawing.Size(110, 23)
        Me.UploadButton.TabIndex = 3
        Me.UploadButton.Text = "アップロード"
        Me.UploadButton.UseVisualStyleBackColor = True
        '
        'Upload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(475, 105)
        Me.Controls.Add(Me.UploadButton)
        Me.Controls.Add(Me.ReferenceButton)
        Me.Controls.Add(Me.FileTB)
        Me.Controls.Add(Me.FileLabel)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Upload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "新規アップロード"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileLabel As System.Windows.Forms.Label
    Friend WithEvents FileTB As System.Windows.Forms.TextBox
    Friend WithEvents ReferenceButton As System.Windows.Forms.Button
    Friend WithEvents UploadButton As System.Windows.Forms.Button
End Class
