<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LisenceKeyPurchase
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LisenceKeyPurchase))
        Me.ForSpeedReadingMaster = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ForSpeedReadingMaster
        '
        Me.ForSpeedReadingMaster.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForSpeedReadingMaster.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ForSpeedReadingMaster.Location = New System.Drawing.Point(179, 622)
        Me.ForSpeedReadingMaster.Name = "ForSpeedReadingMaster"
        Me.ForSpeedReadingMaster.Size = New System.Drawing.Size(180, 32)
        Me.ForSpeedReadingMaster.TabIndex = 0
        Me.ForSpeedReadingMaster.Text = "速読マスターへ"
        Me.ForSpeedReadingMaster.UseVisualStyleBackColor = True
        '
        'LisenceKeyPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(609, 666)
        Me.Controls.Add(Me.ForSpeedReadingMaster)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LisenceKeyPurchase"
        Me.Text = "ライセンスキー購入方法"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ForSpeedReadingMaster As System.Windows.Forms.Button
End Class
