<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKnowledge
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
        Me.GBAns = New System.Windows.Forms.GroupBox()
        Me.rbB = New System.Windows.Forms.RadioButton()
        Me.rbA = New System.Windows.Forms.RadioButton()
        Me.txtQuest = New System.Windows.Forms.TextBox()
        Me.LbInstruction = New System.Windows.Forms.Label()
        Me.LblCorrect = New System.Windows.Forms.Label()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.GBAns.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBAns
        '
        Me.GBAns.Controls.Add(Me.rbB)
        Me.GBAns.Controls.Add(Me.rbA)
        Me.GBAns.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GBAns.Location = New System.Drawing.Point(12, 190)
        Me.GBAns.Name = "GBAns"
        Me.GBAns.Size = New System.Drawing.Size(209, 94)
        Me.GBAns.TabIndex = 13
        Me.GBAns.TabStop = False
        Me.GBAns.Text = "選択肢"
        '
        'rbB
        '
        Me.rbB.AutoSize = True
        Me.rbB.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbB.Location = New System.Drawing.Point(13, 61)
        Me.rbB.Name = "rbB"
        Me.rbB.Size = New System.Drawing.Size(14, 13)
        Me.rbB.TabIndex = 7
        Me.rbB.TabStop = True
        Me.rbB.UseVisualStyleBackColor = True
        '
        'rbA
        '
        Me.rbA.AutoSize = True
        Me.rbA.BackColor = System.Drawing.SystemColors.Control
        Me.rbA.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbA.Location = New System.Drawing.Point(13, 29)
        Me.rbA.Name = "rbA"
        Me.rbA.Size = New System.Drawing.Size(14, 13)
        Me.rbA.TabIndex = 6
        Me.rbA.TabStop = True
        Me.rbA.UseVisualStyleBackColor = False
        '
        'txtQuest
        '
        Me.txtQuest.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtQuest.Location = New System.Drawing.Point(12, 34)
        Me.txtQuest.Multiline = True
        Me.txtQuest.Name = "txtQuest"
        Me.txtQuest.ReadOnly = True
        Me.txtQuest.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtQuest.Size = New System.Drawing.Size(300, 138)
        Me.txtQuest.TabIndex = 12
        '
        'LbInstruction
        '
        Me.LbInstruction.AutoSize = True
        Me.LbInstruction.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LbInstruction.Location = New System.Drawing.Point(12, 11)
        Me.LbInstruction.Name = "LbInstruction"
        Me.LbInstruction.Size = New System.Drawing.Size(230, 20)
        Me.LbInstruction.TabIndex = 16
        Me.LbInstruction.Text = "正しいものを選択肢から選びなさい。"
        '
        'LblCorrect
        '
        Me.LblCorrect.AutoSize = True
        Me.LblCorrect.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblCorrect.Location = New System.Drawing.Point(341, 11)
        Me.LblCorrect.Name = "LblCorrect"
        Me.LblCorrect.Size = New System.Drawing.Size(48, 20)
        Me.LblCorrect.TabIndex = 15
        Me.LblCorrect.Text = "正答数"
        '
        'txtResult
        '
        Me.txtResult.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtResult.Location = New System.Drawing.Point(327, 34)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtResult.Size = New System.Drawing.Size(300, 250)
        Me.txtResult.TabIndex = 14
        Me.txtResult.WordWrap = False
        '
        'FormKnowledge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 294)
        Me.Controls.Add(Me.GBAns)
        Me.Controls.Add(Me.txtQuest)
        Me.Controls.Add(Me.LbInstruction)
        Me.Controls.Add(Me.LblCorrect)
        Me.Controls.Add(Me.txtResult)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Name = "FormKnowledge"
        Me.Text = "知識"
        Me.GBAns.ResumeLayout(False)
        Me.GBAns.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GBAns As GroupBox
    Friend WithEvents rbB As RadioButton
    Friend WithEvents rbA As RadioButton
    Friend WithEvents txtQuest As TextBox
    Friend WithEvents LbInstruction As Label
    Friend WithEvents LblCorrect As Label
    Friend WithEvents txtResult As TextBox
End Class
