<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Training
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Training))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CharNumbersNUD = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StartButton = New System.Windows.Forms.Button()
        Me.SpeedNUD = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BookCategoryCB = New System.Windows.Forms.ComboBox()
        Me.BookCB = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StopButton = New System.Windows.Forms.Button()
        Me.CharSizeNUD = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BookSizeLabel = New System.Windows.Forms.Label()
        Me.BookSizeCB = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SettingMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageFlipMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageFlipTimeCB = New System.Windows.Forms.ToolStripComboBox()
        Me.BookBackColorMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.BookBackColorCB = New System.Windows.Forms.ToolStripComboBox()
        Me.CharacterTrainingMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatternMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatternCB = New System.Windows.Forms.ToolStripComboBox()
        Me.StartCharSizeMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartCharSizeCB = New System.Windows.Forms.ToolStripComboBox()
        Me.ZoomUpSpeedMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomUpSpeedCB = New System.Windows.Forms.ToolStripComboBox()
        CType(Me.CharNumbersNUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpeedNUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CharSizeNUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 15)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "図書分類"
        '
        'CharNumbersNUD
        '
        Me.CharNumbersNUD.BackColor = System.Drawing.SystemColors.Window
        Me.CharNumbersNUD.Location = New System.Drawing.Point(465, 54)
        Me.CharNumbersNUD.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.CharNumbersNUD.Name = "CharNumbersNUD"
        Me.CharNumbersNUD.ReadOnly = True
        Me.CharNumbersNUD.Size = New System.Drawing.Size(74, 22)
        Me.CharNumbersNUD.TabIndex = 4
        Me.CharNumbersNUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CharNumbersNUD.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(459, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 15)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "認識文字数"
        '
        'StartButton
        '
        Me.StartButton.Location = New System.Drawing.Point(748, 54)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(80, 23)
        Me.StartButton.TabIndex = 6
        Me.StartButton.Text = "開始"
        Me.StartButton.UseVisualStyleBackColor = True
        '
        'SpeedNUD
        '
        Me.SpeedNUD.BackColor = System.Drawing.SystemColors.Window
        Me.SpeedNUD.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.SpeedNUD.Location = New System.Drawing.Point(376, 53)
        Me.SpeedNUD.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.SpeedNUD.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpeedNUD.Name = "SpeedNUD"
        Me.SpeedNUD.ReadOnly = True
        Me.SpeedNUD.Size = New System.Drawing.Size(74, 22)
        Me.SpeedNUD.TabIndex = 3
        Me.SpeedNUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SpeedNUD.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(389, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "分速"
        '
        'BookCategoryCB
        '
        Me.BookCategoryCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BookCategoryCB.FormattingEnabled = True
        Me.BookCategoryCB.Items.AddRange(New Object() {"文学", "アップロード", "歴史", "哲学", "総記", "自然科学", "社会科学", "技術・工学", "芸術・美術", "産業", "言語"})
        Me.BookCategoryCB.Location = New System.Drawing.Point(10, 54)
        Me.BookCategoryCB.Name = "BookCategoryCB"
        Me.BookCategoryCB.Size = New System.Drawing.Size(124, 23)
        Me.BookCategoryCB.TabIndex = 1
        '
        'BookCB
        '
        Me.BookCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BookCB.FormattingEnabled = True
        Me.BookCB.Location = New System.Drawing.Point(140, 54)
        Me.BookCB.Name = "BookCB"
        Me.BookCB.Size = New System.Drawing.Size(227, 23)
        Me.BookCB.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(149, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "図書"
        '
        'StopButton
        '
        Me.StopButton.Location = New System.Drawing.Point(844, 54)
        Me.StopButton.Name = "StopButton"
        Me.StopButton.Size = New System.Drawing.Size(80, 23)
        Me.StopButton.TabIndex = 7
        Me.StopButton.Text = "停止"
        Me.StopButton.UseVisualStyleBackColor = True
        '
        'CharSizeNUD
        '
        Me.CharSizeNUD.BackColor = System.Drawing.SystemColors.Window
        Me.CharSizeNUD.Location = New System.Drawing.Point(555, 54)
        Me.CharSizeNUD.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.CharSizeNUD.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.CharSizeNUD.Name = "CharSizeNUD"
        Me.CharSizeNUD.ReadOnly = True
        Me.CharSizeNUD.Size = New System.Drawing.Size(74, 22)
        Me.CharSizeNUD.TabIndex = 5
        Me.CharSizeNUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CharSizeNUD.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(552, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 15)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "文字サイズ"
        '
        'BookSizeLabel
        '
        Me.BookSizeLabel.AutoSize = True
        Me.BookSizeLabel.Location = New System.Drawing.Point(645, 36)
        Me.BookSizeLabel.Name = "BookSizeLabel"
        Me.BookSizeLabel.Size = New System.Drawing.Size(87, 15)
        Me.BookSizeLabel.TabIndex = 18
        Me.BookSizeLabel.Text = "表示サイズ"
        '
        'BookSizeCB
        '
        Me.BookSizeCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BookSizeCB.FormattingEnabled = True
        Me.BookSizeCB.Items.AddRange(New Object() {"A5版", "B5版"})
        Me.BookSizeCB.Location = New System.Drawing.Point(648, 54)
        Me.BookSizeCB.Name = "BookSizeCB"
        Me.BookSizeCB.Size = New System.Drawing.Size(84, 23)
        Me.BookSizeCB.TabIndex = 19
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingMenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1246, 24)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SettingMenu
        '
        Me.SettingMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageFlipMenu, Me.BookBackColorMenu, Me.CharacterTrainingMenu})
        Me.SettingMenu.Name = "SettingMenu"
        Me.SettingMenu.Size = New System.Drawing.Size(49, 20)
        Me.SettingMenu.Text = "設定"
        '
        'PageFlipMenu
        '
        Me.PageFlipMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageFlipTimeCB})
        Me.PageFlipMenu.Name = "PageFlipMenu"
        Me.PageFlipMenu.Size = New System.Drawing.Size(217, 22)
        Me.PageFlipMenu.Text = "ページ捲り時間"
        '
        'PageFlipTimeCB
        '
        Me.PageFlipTimeCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PageFlipTimeCB.Items.AddRange(New Object() {"0秒", "0.1秒", "0.2秒", "0.3秒", "0.4秒", "0.5秒", "0.6秒", "0.7秒", "0.8秒", "0.9秒", "1秒", "1.5秒", "2秒", "2.5秒", "3秒"})
        Me.PageFlipTimeCB.Name = "PageFlipTimeCB"
        Me.PageFlipTimeCB.Size = New System.Drawing.Size(121, 23)
        '
        'BookBackColorMenu
        '
        Me.BookBackColorMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BookBackColorCB})
        Me.BookBackColorMenu.Name = "BookBackColorMenu"
        Me.BookBackColorMenu.Size = New System.Drawing.Size(217, 22)
        Me.BookBackColorMenu.Text = "背景文字色"
        '
        'BookBackColorCB
        '
        Me.BookBackColorCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BookBackColorCB.Items.AddRange(New Object() {"なし", "薄い", "普通", "濃い"})
        Me.BookBackColorCB.Name = "BookBackColorCB"
        Me.BookBackColorCB.Size = New System.Drawing.Size(121, 23)
        '
        'CharacterTrainingMenu
        '
        Me.CharacterTrainingMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PatternMenu, Me.StartCharSizeMenu, Me.ZoomUpSpeedMenu})
        Me.CharacterTrainingMenu.Name = "CharacterTrainingMenu"
        Me.CharacterTrainingMenu.Size = New System.Drawing.Size(217, 22)
        Me.CharacterTrainingMenu.Text = "認識文字数トレーニング"
        '
        'PatternMenu
        '
        Me.PatternMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PatternCB})
        Me.PatternMenu.Name = "PatternMenu"
        Me.PatternMenu.Size = New System.Drawing.Size(199, 22)
        Me.PatternMenu.Text = "認識文字パターン"
        '
        'PatternCB
        '
        Me.PatternCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PatternCB.Items.AddRange(New Object() {"シングルショット", "ズームアップ", "ランダムシングルショット", "ランダムズームアップ"})
        Me.PatternCB.Name = "PatternCB"
        Me.PatternCB.Size = New System.Drawing.Size(150, 23)
        '
        'StartCharSizeMenu
        '
        Me.StartCharSizeMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartCharSizeCB})
        Me.StartCharSizeMenu.Name = "StartCharSizeMenu"
        Me.StartCharSizeMenu.Size = New System.Drawing.Size(199, 22)
        Me.StartCharSizeMenu.Text = "認識文字開始サイズ"
        '
        'StartCharSizeCB
        '
        Me.StartCharSizeCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StartCharSizeCB.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.StartCharSizeCB.Name = "StartCharSizeCB"
        Me.StartCharSizeCB.Size = New System.Drawing.Size(121, 23)
        '
        'ZoomUpSpeedMenu
        '
        Me.ZoomUpSpeedMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomUpSpeedCB})
        Me.ZoomUpSpeedMenu.Name = "ZoomUpSpeedMenu"
        Me.ZoomUpSpeedMenu.Size = New System.Drawing.Size(199, 22)
        Me.ZoomUpSpeedMenu.Text = "ズームアップ速度"
        '
        'ZoomUpSpeedCB
        '
        Me.ZoomUpSpeedCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZoomUpSpeedCB.Items.AddRange(New Object() {"速い", "普通", "遅い"})
        Me.ZoomUpSpeedCB.Name = "ZoomUpSpeedCB"
        Me.ZoomUpSpeedCB.Size = New System.Drawing.Size(121, 23)
        '
        'Training
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1246, 654)
        Me.Controls.Add(Me.BookSizeCB)
        Me.Controls.Add(Me.BookSizeLabel)
        Me.Controls.Add(Me.CharSizeNUD)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.StopButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BookCB)
        Me.Controls.Add(Me.BookCategoryCB)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CharNumbersNUD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.SpeedNUD)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Training"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "トレーニング"
        CType(Me.CharNumbersNUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpeedNUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CharSizeNUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CharNumbersNUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents SpeedNUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BookCategoryCB As System.Windows.Forms.ComboBox
    Friend WithEvents BookCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents StopButton As System.Windows.Forms.Button
    Friend WithEvents CharSizeNUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BookSizeLabel As System.Windows.Forms.Label
    Friend WithEvents BookSizeCB As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SettingMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageFlipMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageFlipTimeCB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents BookBackColorMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookBackColorCB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CharacterTrainingMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatternMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatternCB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents StartCharSizeMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartCharSizeCB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ZoomUpSpeedMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomUpSpeedCB As System.Windows.Forms.ToolStripComboBox
End Class
