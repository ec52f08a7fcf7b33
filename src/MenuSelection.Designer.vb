<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuSelection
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
        Me.VerticalBookButton = New System.Windows.Forms.Button()
        Me.HorizontalBookButton = New System.Windows.Forms.Button()
        Me.VerticalCharButton = New System.Windows.Forms.Button()
        Me.HorizontalCharButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'VerticalBookButton
        '
        Me.VerticalBookButton.Location = New System.Drawing.Point(20, 20)
        Me.VerticalBookButton.Name = "VerticalBookButton"
        Me.VerticalBookButton.Size = New System.Drawing.Size(260, 35)
        Me.VerticalBookButton.TabIndex = 0
        Me.VerticalBookButton.Tag = "5"
        Me.VerticalBookButton.Text = "縦書きページトレーニング"
        Me.VerticalBookButton.UseVisualStyleBackColor = True
        '
        'HorizontalBookButton
        '
        Me.HorizontalBookButton.Location = New System.Drawing.Point(20, 65)
        Me.HorizontalBookButton.Name = "HorizontalBookButton"
        Me.HorizontalBookButton.Size = New System.Drawing.Size(260, 35)
        Me.HorizontalBookButton.TabIndex = 1
        Me.HorizontalBookButton.Tag = "6"
        Me.HorizontalBookButton.Text = "横書きページトレーニング"
        Me.HorizontalBookButton.UseVisualStyleBackColor = True
        '
        'VerticalCharButton
        '
        Me.VerticalCharButton.Location = New System.Drawing.Point(20, 110)
        Me.VerticalCharButton.Name = "VerticalCharButton"
        Me.VerticalCharButton.Size = New System.Drawing.Size(260, 35)
        Me.VerticalCharButton.TabIndex = 2
        Me.VerticalCharButton.Tag = "1"
        Me.VerticalCharButton.Text = "縦書き認識文字数トレーニング"
        Me.VerticalCharButton.UseVisualStyleBackColor = True
        '
        'HorizontalCharButton
        '
        Me.HorizontalCharButton.Location = New System.Drawing.Point(20, 155)
        Me.HorizontalCharButton.Name = "HorizontalCharButton"
        Me.HorizontalCharButton.Size = New System.Drawing.Size(260, 35)
        Me.HorizontalCharButton.TabIndex = 3
        Me.HorizontalCharButton.Tag = "2"
        Me.HorizontalCharButton.Text = "横書き認識文字数トレーニング"
        Me.HorizontalCharButton.UseVisualStyleBackColor = True
        '
        'MenuSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(300, 205)
        Me.Controls.Add(Me.HorizontalCharButton)
        Me.Controls.Add(Me.VerticalCharButton)
        Me.Controls.Add(Me.HorizontalBookButton)
        Me.Controls.Add(Me.VerticalBookButton)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.Name = "MenuSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "メニュー"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VerticalBookButton As System.Windows.Forms.Button
    Friend WithEvents HorizontalBookButton As System.Windows.Forms.Button
    Friend WithEvents VerticalCharButton As System.Windows.Forms.Button
    Friend WithEvents HorizontalCharButton As System.Windows.Forms.Button
End Class
