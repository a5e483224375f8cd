<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCalc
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
        Me.LblCorrect = New System.Windows.Forms.Label()
        Me.LblInstruction = New System.Windows.Forms.Label()
        Me.LblHint = New System.Windows.Forms.Label()
        Me.TxtMyAns = New System.Windows.Forms.TextBox()
        Me.LblQuestion = New System.Windows.Forms.Label()
        Me.btnJudge = New System.Windows.Forms.Button()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.BtnMinus = New System.Windows.Forms.Button()
        Me.BtnPlus = New System.Windows.Forms.Button()
        Me.Btn9 = New System.Windows.Forms.Button()
        Me.Btn8 = New System.Windows.Forms.Button()
        Me.Btn7 = New System.Windows.Forms.Button()
        Me.Btn6 = New System.Windows.Forms.Button()
        Me.Btn5 = New System.Windows.Forms.Button()
        Me.Btn4 = New System.Windows.Forms.Button()
        Me.Btn3 = New System.Windows.Forms.Button()
        Me.Btn2 = New System.Windows.Forms.Button()
        Me.Btn1 = New System.Windows.Forms.Button()
        Me.Btn0 = New System.Windows.Forms.Button()
        Me.BtnLB = New System.Windows.Forms.Button()
        Me.BtnRB = New System.Windows.Forms.Button()
        Me.BtnBS = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblCorrect
        '
        Me.LblCorrect.AutoSize = True
        Me.LblCorrect.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblCorrect.Location = New System.Drawing.Point(286, 7)
        Me.LblCorrect.Name = "LblCorrect"
        Me.LblCorrect.Size = New System.Drawing.Size(48, 20)
        Me.LblCorrect.TabIndex = 28
        Me.LblCorrect.Text = "正答数"
        '
        'LblInstruction
        '
        Me.LblInstruction.AutoSize = True
        Me.LblInstruction.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblInstruction.Location = New System.Drawing.Point(12, 7)
        Me.LblInstruction.Name = "LblInstruction"
        Me.LblInstruction.Size = New System.Drawing.Size(100, 20)
        Me.LblInstruction.TabIndex = 27
        Me.LblInstruction.Text = "計算しなさい。"
        '
        'LblHint
        '
        Me.LblHint.AutoSize = True
        Me.LblHint.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblHint.Location = New System.Drawing.Point(12, 181)
        Me.LblHint.Name = "LblHint"
        Me.LblHint.Size = New System.Drawing.Size(53, 20)
        Me.LblHint.TabIndex = 26
        Me.LblHint.Text = "LblHint"
        '
        'TxtMyAns
        '
        Me.TxtMyAns.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtMyAns.Location = New System.Drawing.Point(103, 32)
        Me.TxtMyAns.Name = "TxtMyAns"
        Me.TxtMyAns.Size = New System.Drawing.Size(100, 27)
        Me.TxtMyAns.TabIndex = 22
        '
        'LblQuestion
        '
        Me.LblQuestion.AutoSize = True
        Me.LblQuestion.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblQuestion.Location = New System.Drawing.Point(12, 35)
        Me.LblQuestion.Name = "LblQuestion"
        Me.LblQuestion.Size = New System.Drawing.Size(83, 20)
        Me.LblQuestion.TabIndex = 25
        Me.LblQuestion.Text = "LblQuestion"
        '
        'btnJudge
        '
        Me.btnJudge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJudge.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnJudge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnJudge.Location = New System.Drawing.Point(128, 68)
        Me.btnJudge.Name = "btnJudge"
        Me.btnJudge.Size = New System.Drawing.Size(75, 29)
        Me.btnJudge.TabIndex = 23
        Me.btnJudge.Text = "解　　答"
        Me.btnJudge.UseVisualStyleBackColor = True
        '
        'txtResult
        '
        Me.txtResult.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtResult.Location = New System.Drawing.Point(290, 32)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtResult.Size = New System.Drawing.Size(232, 285)
        Me.txtResult.TabIndex = 24
        Me.txtResult.WordWrap = False
        '
        'BtnMinus
        '
        Me.BtnMinus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMinus.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnMinus.Location = New System.Drawing.Point(84, 134)
        Me.BtnMinus.Name = "BtnMinus"
        Me.BtnMinus.Size = New System.Drawing.Size(35, 23)
        Me.BtnMinus.TabIndex = 29
        Me.BtnMinus.Text = "－"
        Me.BtnMinus.UseVisualStyleBackColor = True
        '
        'BtnPlus
        '
        Me.BtnPlus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlus.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnPlus.Location = New System.Drawing.Point(50, 134)
        Me.BtnPlus.Name = "BtnPlus"
        Me.BtnPlus.Size = New System.Drawing.Size(35, 23)
        Me.BtnPlus.TabIndex = 40
        Me.BtnPlus.Text = "＋"
        Me.BtnPlus.UseVisualStyleBackColor = True
        '
        'Btn9
        '
        Me.Btn9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn9.Location = New System.Drawing.Point(84, 68)
        Me.Btn9.Name = "Btn9"
        Me.Btn9.Size = New System.Drawing.Size(35, 23)
        Me.Btn9.TabIndex = 39
        Me.Btn9.Text = "9"
        Me.Btn9.UseVisualStyleBackColor = True
        '
        'Btn8
        '
        Me.Btn8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn8.Location = New System.Drawing.Point(50, 68)
        Me.Btn8.Name = "Btn8"
        Me.Btn8.Size = New System.Drawing.Size(35, 23)
        Me.Btn8.TabIndex = 38
        Me.Btn8.Text = "8"
        Me.Btn8.UseVisualStyleBackColor = True
        '
        'Btn7
        '
        Me.Btn7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn7.Location = New System.Drawing.Point(16, 68)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(35, 23)
        Me.Btn7.TabIndex = 37
        Me.Btn7.Text = "7"
        Me.Btn7.UseVisualStyleBackColor = True
        '
        'Btn6
        '
        Me.Btn6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn6.Location = New System.Drawing.Point(84, 90)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(35, 23)
        Me.Btn6.TabIndex = 36
        Me.Btn6.Text = "6"
        Me.Btn6.UseVisualStyleBackColor = True
        '
        'Btn5
        '
        Me.Btn5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn5.Location = New System.Drawing.Point(50, 90)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(35, 23)
        Me.Btn5.TabIndex = 35
        Me.Btn5.Text = "5"
        Me.Btn5.UseVisualStyleBackColor = True
        '
        'Btn4
        '
        Me.Btn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn4.Location = New System.Drawing.Point(16, 90)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(35, 23)
        Me.Btn4.TabIndex = 34
        Me.Btn4.Text = "4"
        Me.Btn4.UseVisualStyleBackColor = True
        '
        'Btn3
        '
        Me.Btn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn3.Location = New System.Drawing.Point(84, 112)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(35, 23)
        Me.Btn3.TabIndex = 33
        Me.Btn3.Text = "3"
        Me.Btn3.UseVisualStyleBackColor = True
        '
        'Btn2
        '
        Me.Btn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn2.Location = New System.Drawing.Point(50, 112)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(35, 23)
        Me.Btn2.TabIndex = 32
        Me.Btn2.Text = "2"
        Me.Btn2.UseVisualStyleBackColor = True
        '
        'Btn1
        '
        Me.Btn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn1.Location = New System.Drawing.Point(16, 112)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(35, 23)
        Me.Btn1.TabIndex = 30
        Me.Btn1.Text = "1"
        Me.Btn1.UseVisualStyleBackColor = True
        '
        'Btn0
        '
        Me.Btn0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn0.Location = New System.Drawing.Point(16, 134)
        Me.Btn0.Name = "Btn0"
        Me.Btn0.Size = New System.Drawing.Size(35, 23)
        Me.Btn0.TabIndex = 31
        Me.Btn0.Text = "0"
        Me.Btn0.UseVisualStyleBackColor = True
        '
        'BtnLB
        '
        Me.BtnLB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnLB.Location = New System.Drawing.Point(16, 155)
        Me.BtnLB.Name = "BtnLB"
        Me.BtnLB.Size = New System.Drawing.Size(35, 23)
        Me.BtnLB.TabIndex = 41
        Me.BtnLB.Text = "("
        Me.BtnLB.UseVisualStyleBackColor = True
        '
        'BtnRB
        '
        Me.BtnRB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRB.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnRB.Location = New System.Drawing.Point(50, 155)
        Me.BtnRB.Name = "BtnRB"
        Me.BtnRB.Size = New System.Drawing.Size(35, 23)
        Me.BtnRB.TabIndex = 42
        Me.BtnRB.Text = ")"
        Me.BtnRB.UseVisualStyleBackColor = True
        '
        'BtnBS
        '
        Me.BtnBS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBS.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnBS.Location = New System.Drawing.Point(84, 155)
        Me.BtnBS.Name = "BtnBS"
        Me.BtnBS.Size = New System.Drawing.Size(35, 23)
        Me.BtnBS.TabIndex = 43
        Me.BtnBS.Text = "BS"
        Me.BtnBS.UseVisualStyleBackColor = True
        '
        'FormCalc
        '
        Me.AcceptButton = Me.btnJudge
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 329)
        Me.Controls.Add(Me.BtnBS)
        Me.Controls.Add(Me.BtnRB)
        Me.Controls.Add(Me.BtnLB)
        Me.Controls.Add(Me.BtnMinus)
        Me.Controls.Add(Me.BtnPlus)
        Me.Controls.Add(Me.Btn9)
        Me.Controls.Add(Me.Btn8)
        Me.Controls.Add(Me.Btn7)
        Me.Controls.Add(Me.Btn6)
        Me.Controls.Add(Me.Btn5)
        Me.Controls.Add(Me.Btn4)
        Me.Controls.Add(Me.Btn3)
        Me.Controls.Add(Me.Btn2)
        Me.Controls.Add(Me.Btn1)
        Me.Controls.Add(Me.Btn0)
        Me.Controls.Add(Me.LblCorrect)
        Me.Controls.Add(Me.LblInstruction)
        Me.Controls.Add(Me.LblHint)
        Me.Controls.Add(Me.TxtMyAns)
        Me.Controls.Add(Me.LblQuestion)
        Me.Controls.Add(Me.btnJudge)
        Me.Controls.Add(Me.txtResult)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormCalc"
        Me.Text = "FormCalc"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblCorrect As Label
    Friend WithEvents LblInstruction As Label
    Friend WithEvents LblHint As Label
    Friend WithEvents TxtMyAns As TextBox
    Friend WithEvents LblQuestion As Label
    Friend WithEvents btnJudge As Button
    Friend WithEvents txtResult As TextBox
    Friend WithEvents BtnMinus As Button
    Friend WithEvents BtnPlus As Button
    Friend WithEvents Btn9 As Button
    Friend WithEvents Btn8 As Button
    Friend WithEvents Btn7 As Button
    Friend WithEvents Btn6 As Button
    Friend WithEvents Btn5 As Button
    Friend WithEvents Btn4 As Button
    Friend WithEvents Btn3 As Button
    Friend WithEvents Btn2 As Button
    Friend WithEvents Btn1 As Button
    Friend WithEvents Btn0 As Button
    Friend WithEvents BtnLB As Button
    Friend WithEvents BtnRB As Button
    Friend WithEvents BtnBS As Button
End Class
