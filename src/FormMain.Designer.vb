<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.Btn1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.閉じるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.今回の成績RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mi標準 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mi黒板風 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miホワイトボード風 = New System.Windows.Forms.ToolStripMenuItem()
        Me.サウンドToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoundOn = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoundOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.学習スタイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miStepUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFreePass = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.操作説明AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn7 = New System.Windows.Forms.Button()
        Me.Btn9 = New System.Windows.Forms.Button()
        Me.Btn8 = New System.Windows.Forms.Button()
        Me.Btn6 = New System.Windows.Forms.Button()
        Me.Btn5 = New System.Windows.Forms.Button()
        Me.Btn4 = New System.Windows.Forms.Button()
        Me.Btn3 = New System.Windows.Forms.Button()
        Me.Btn2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn1.ForeColor = System.Drawing.SystemColors.Window
        Me.Btn1.Location = New System.Drawing.Point(12, 75)
        Me.Btn1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(120, 80)
        Me.Btn1.TabIndex = 1
        Me.Btn1.Text = "知　識"
        Me.Btn1.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(37, 47)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Chartreuse
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Right
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.閉じるToolStripMenuItem, Me.ToolStripMenuItem2, Me.設定SToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(391, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(71, 361)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '閉じるToolStripMenuItem
        '
        Me.閉じるToolStripMenuItem.BackColor = System.Drawing.Color.OrangeRed
        Me.閉じるToolStripMenuItem.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.閉じるToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.閉じるToolStripMenuItem.Name = "閉じるToolStripMenuItem"
        Me.閉じるToolStripMenuItem.Size = New System.Drawing.Size(58, 28)
        Me.閉じるToolStripMenuItem.Text = "×"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.今回の成績RToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(58, 19)
        Me.ToolStripMenuItem2.Text = "成績(&R)"
        '
        '今回の成績RToolStripMenuItem
        '
        Me.今回の成績RToolStripMenuItem.Name = "今回の成績RToolStripMenuItem"
        Me.今回の成績RToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.今回の成績RToolStripMenuItem.Text = "今回の成績(&R)"
        '
        '設定SToolStripMenuItem
        '
        Me.設定SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.サウンドToolStripMenuItem, Me.学習スタイルToolStripMenuItem})
        Me.設定SToolStripMenuItem.Name = "設定SToolStripMenuItem"
        Me.設定SToolStripMenuItem.Size = New System.Drawing.Size(58, 19)
        Me.設定SToolStripMenuItem.Text = "設定(&S)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mi標準, Me.mi黒板風, Me.miホワイトボード風})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripMenuItem1.Text = "フォーム"
        '
        'mi標準
        '
        Me.mi標準.Name = "mi標準"
        Me.mi標準.Size = New System.Drawing.Size(148, 22)
        Me.mi標準.Text = "標準"
        '
        'mi黒板風
        '
        Me.mi黒板風.Name = "mi黒板風"
        Me.mi黒板風.Size = New System.Drawing.Size(148, 22)
        Me.mi黒板風.Text = "黒板風"
        '
        'miホワイトボード風
        '
        Me.miホワイトボード風.Name = "miホワイトボード風"
        Me.miホワイトボード風.Size = New System.Drawing.Size(148, 22)
        Me.miホワイトボード風.Text = "ホワイトボード風"
        '
        'サウンドToolStripMenuItem
        '
        Me.サウンドToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SoundOn, Me.SoundOff})
        Me.サウンドToolStripMenuItem.Name = "サウンドToolStripMenuItem"
        Me.サウンドToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.サウンドToolStripMenuItem.Text = "サウンド"
        '
        'SoundOn
        '
        Me.SoundOn.Name = "SoundOn"
        Me.SoundOn.Size = New System.Drawing.Size(92, 22)
        Me.SoundOn.Text = "オン"
        '
        'SoundOff
        '
        Me.SoundOff.Name = "SoundOff"
        Me.SoundOff.Size = New System.Drawing.Size(92, 22)
        Me.SoundOff.Text = "オフ"
        '
        '学習スタイルToolStripMenuItem
        '
        Me.学習スタイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miStepUp, Me.miFreePass})
        Me.学習スタイルToolStripMenuItem.Name = "学習スタイルToolStripMenuItem"
        Me.学習スタイルToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.学習スタイルToolStripMenuItem.Text = "学習スタイル"
        '
        'miStepUp
        '
        Me.miStepUp.Name = "miStepUp"
        Me.miStepUp.Size = New System.Drawing.Size(138, 22)
        Me.miStepUp.Text = "ステップ アップ"
        '
        'miFreePass
        '
        Me.miFreePass.Name = "miFreePass"
        Me.miFreePass.Size = New System.Drawing.Size(138, 22)
        Me.miFreePass.Text = "フリー パス"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.操作説明AToolStripMenuItem, Me.バージョン情報AToolStripMenuItem})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(58, 19)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        '操作説明AToolStripMenuItem
        '
        Me.操作説明AToolStripMenuItem.Name = "操作説明AToolStripMenuItem"
        Me.操作説明AToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.操作説明AToolStripMenuItem.Text = "操作説明(&M)"
        '
        'バージョン情報AToolStripMenuItem
        '
        Me.バージョン情報AToolStripMenuItem.Name = "バージョン情報AToolStripMenuItem"
        Me.バージョン情報AToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.バージョン情報AToolStripMenuItem.Text = "バージョン情報(&A)"
        '
        'Btn7
        '
        Me.Btn7.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn7.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn7.ForeColor = System.Drawing.SystemColors.Window
        Me.Btn7.Location = New System.Drawing.Point(12, 267)
        Me.Btn7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(120, 80)
        Me.Btn7.TabIndex = 20
        Me.Btn7.Text = "累　乗"
        Me.Btn7.UseVisualStyleBackColor = False
        '
        'Btn9
        '
        Me.Btn9.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn9.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn9.ForeColor = System.Drawing.SystemColors.Window
        Me.Btn9.Location = New System.Drawing.Point(264, 267)
        Me.Btn9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn9.Name = "Btn9"
        Me.Btn9.Size = New System.Drawing.Size(120, 80)
        Me.Btn9.TabIndex = 19
        Me.Btn9.Text = "四則混合算"
        Me.Btn9.UseVisualStyleBackColor = False
        '
        'Btn8
        '
        Me.Btn8.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn8.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn8.ForeColor = System.Drawing.SystemColors.Window
        Me.Btn8.Location = New System.Drawing.Point(138, 267)
        Me.Btn8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn8.Name = "Btn8"
        Me.Btn8.Size = New System.Drawing.Size(120, 80)
        Me.Btn8.TabIndex = 18
        Me.Btn8.Text = "除　法"
        Me.Btn8.UseVisualStyleBackColor = False
        '
        'Btn6
        '
        Me.Btn6.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn6.ForeColor = System.Drawing.SystemColors.Window
        Me.Btn6.Location = New System.Drawing.Point(264, 171)
        Me.Btn6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(120, 80)
        Me.Btn6.TabIndex = 17
        Me.Btn6.Text = "乗　法"
        Me.Btn6.UseVisualStyleBackColor = False
        '
        'Btn5
        '
        Me.Btn5.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn5.ForeColor = System.Drawing.SystemColors.Window
        Me.Btn5.Location = New System.Drawing.Point(138, 171)
        Me.Btn5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(120, 80)
        Me.Btn5.TabIndex = 16
        Me.Btn5.Text = "(　)のない式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の計算"
        Me.Btn5.UseVisualStyleBackColor = False
        '
        'Btn4
        '
        Me.Btn4.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn4.ForeColor = System.Drawing.SystemColors.Window
        Me.Btn4.Location = New System.Drawing.Point(12, 171)
        Me.Btn4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(120, 80)
        Me.Btn4.TabIndex = 15
        Me.Btn4.Text = "(　)のない式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "にする"
        Me.Btn4.UseVisualStyleBackColor = False
        '
        'Btn3
        '
        Me.Btn3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn3.ForeColor = System.Drawing.SystemColors.Window
        Me.Btn3.Location = New System.Drawing.Point(264, 75)
        Me.Btn3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(120, 80)
        Me.Btn3.TabIndex = 14
        Me.Btn3.Text = "減法を加法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "になおす"
        Me.Btn3.UseVisualStyleBackColor = False
        '
        'Btn2
        '
        Me.Btn2.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Btn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn2.ForeColor = System.Drawing.SystemColors.Window
        Me.Btn2.Location = New System.Drawing.Point(138, 75)
        Me.Btn2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(120, 80)
        Me.Btn2.TabIndex = 13
        Me.Btn2.Text = "加　法"
        Me.Btn2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(55, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 24)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "正負の数指南"
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(462, 361)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Btn7)
        Me.Controls.Add(Me.Btn9)
        Me.Controls.Add(Me.Btn8)
        Me.Controls.Add(Me.Btn6)
        Me.Controls.Add(Me.Btn5)
        Me.Controls.Add(Me.Btn4)
        Me.Controls.Add(Me.Btn3)
        Me.Controls.Add(Me.Btn2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Btn1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMain"
        Me.Text = "fMain"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 閉じるToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 設定SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mi標準 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mi黒板風 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miホワイトボード風 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents サウンドToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundOn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 学習スタイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miStepUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFreePass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 操作説明AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn7 As System.Windows.Forms.Button
    Friend WithEvents Btn9 As System.Windows.Forms.Button
    Friend WithEvents Btn8 As System.Windows.Forms.Button
    Friend WithEvents Btn6 As System.Windows.Forms.Button
    Friend WithEvents Btn5 As System.Windows.Forms.Button
    Friend WithEvents Btn4 As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 今回の成績RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
