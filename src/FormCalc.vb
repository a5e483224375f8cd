''' <summary>
''' Runs one stage of a signed-number drill. On load it picks a question generator by StageNumber,
''' fills the parallel Question and Answer arrays (plus Hint for stages 7 and 9), labels the form
''' and shows question 0. Each judge click compares the typed text with Answer(QuesNmbr) as an exact
''' string, logs a ○ or × line in txtResult and advances QuesNmbr. After the last question it
''' computes a percentage score, saves it to My.Settings and shows an end dialog that may give the
''' next stage's password or reset progress. QuesNmbr is the shared index into all three arrays, and
''' IsOver blocks further input once the stage ends.
''' </summary>
Public Class FormCalc
    Dim QuesNmbr As Integer
    Dim Question() As String
    Dim Answer() As String
    Dim Hint() As String
    Dim CorrectN As Integer
    Dim WithHint As Boolean = False
    Dim PSentence As String
    Dim IsOver As Boolean
    Private Sub FormCalc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IsOver = False
        ' Places the form against the owner's right edge at the same top, so Owner must be set
        ' before the form loads; FormCalc_Move then keeps the two windows together.
        Me.Location = New Point(Owner.Left + Owner.Width, Owner.Top)
        BackColor = FormColor
        ForeColor = StringsColor
        '
        txtResult.BackColor = FormColor
        txtResult.ForeColor = StringsColor
        '
        TxtMyAns.BackColor = FormColor
        TxtMyAns.ForeColor = StringsColor
        '
        btnJudge.BackColor = FormColor
        btnJudge.ForeColor = StringsColor
        '
        Me.AcceptButton = btnJudge
        '
        For Each btn In {Btn0, Btn1, Btn2, Btn3, Btn4, Btn5, Btn6, Btn7, Btn8, Btn9, BtnLB, BtnRB, BtnPlus, BtnMinus, BtnBS}
            ' Every keypad button, digits through BS, gets the form colours and shares the
            ' TenKeyClick handler, which acts on the button's caption.
            btn.BackColor = FormColor
            btn.ForeColor = StringsColor
            '
            AddHandler btn.Click, AddressOf TenKeyClick
        Next
        '

        DataSetToArray()
        ' DataSetToArray has to run before FaceMake, because FaceMake puts Question.Count into the
        ' instruction text. QuesNmbr is reset to 0 before SetQuestion reads it.
        FaceMake()
        PasswordSet()
        QuesNmbr = 0
        SetQuestion()
    End Sub
    Private Sub PasswordSet()
        ' For stages 2 to 8 the sentence names the next stage and gives its password; stage 9 gets
        ' a closing message instead. For any other stage PSentence stays Nothing, and it is only
        ' shown by the StepUp end dialogs.
        Select Case StageNumber
            Case 2
                PSentence = "「減法を加法になおす」へのパスワードは「Pythagoras」です。"
            Case 3
                PSentence = "「（　）のない式にする」へのパスワードは「Euclid」です。"
            Case 4
                PSentence = "「（　）のない式の計算」へのパスワードは「Archimedes」です。"
            Case 5
                PSentence = "「乗法」へのパスワードは「Eratosthenes」です。"
            Case 6
                PSentence = "「累乗」へのパスワードは「Seki」です。"
            Case 7
                PSentence = "「除法」へのパスワードは「Descartes」です。"
            Case 8
                PSentence = "「四則混合算」へのパスワードは「Gauss」です。"
            Case 9
                PSentence = "お疲れ様でした。全ステージすべてクリアです。"
        End Select
    End Sub
    Private Sub FaceMake()
        ' Stages 7 and 9 set no static hint here, because SetQuestion writes a per-question hint
        ' into LblHint for them.
        Select Case StageNumber
            Case 2 '加法
                Me.Text = "加法"
                LblInstruction.Text = "計算しなさい。[ " & Question.Count.ToString & "問 ]"
                LblHint.Text = "同符号の加法" & vbCrLf & Space(2) + "…絶対値の和に共通の符号" & vbCrLf & "異符号の加法" & vbCrLf & Space(2) & "…絶対値の差に絶対値の大きい方の符号"
            Case 3 '減法を加法になおす
                Me.Text = "減法を加法になおす"
                LblInstruction.Text = "減法を加法になおしなさい。[ " & Question.Count.ToString & "問 ]"
                LblHint.Text = "減法を加法になおすには引く数の" & vbCrLf & "符号を換えます" & vbCrLf & Space(2) & "(-2)-(+3)=(-2)+(-3)" & vbCrLf & Space(2) & "(+3)-(-1)=(+3)+(+1)"
            Case 4 '(　)のない式にする
                Me.Text = "(  )のない式にする"
                LblInstruction.Text = "(  )のない式にしなさい。[ " & Question.Count.ToString & "問 ]"
                LblHint.Text = "減法は加法になおし、すべて加法になったら" & vbCrLf & "「(  )+(  )+(  )」を消します。" & vbCrLf & Space(3) + "(-2)+(+3)-(-4)" & vbCrLf & Space(2) & "=(-2)+(+3)+(+4)" & vbCrLf & Space(2) & "=-2+3+4" & vbCrLf & "式の最初が「+」なら、「+」は省略します。"
            Case 5 '(　)のない式の計算
                Me.Text = "(  )のない式の計算"
                LblInstruction.Text = "計算しなさい。[ " & Question.Count.ToString & "問 ]"
                LblHint.Text = "(  )のない式はすべて加法" & vbCrLf & Space(2) & "-5+4 → -5 | +4"
            Case 6 '乗法
                Me.Text = "乗法"
                LblInstruction.Text = "計算しなさい。[ " & Question.Count.ToString & "問 ]"
                LblHint.Text = "同符号の乗法は絶対値の積に「+」の符号" & vbCrLf & "異符号の乗法は絶対値の積に「-」の符号" & vbCrLf & "答の「+」は省略します。"
            Case 7 '累乗
                Me.Text = "累乗"
                LblInstruction.Text = "計算しなさい。[ " & Question.Count.ToString & "問 ]"
            Case 8 '除法
                Me.Text = "除法"
                LblInstruction.Text = "計算しなさい。[ " & Question.Count.ToString & "問 ]"
                LblHint.Text = "同符号の除法は絶対値の商に「+」の符号" & vbCrLf & "異符号の除法は絶対値の商に「-」の符号" & vbCrLf & "答の「+」は省略します。" & vbCrLf & "「0」をどんな数でわっても「0」です。"
            Case 9 '四則混合算
                Me.Text = "四則混合算"
                LblInstruction.Text = "計算しなさい。[ " & Question.Count.ToString & "問 ]"
        End Select
        LblCorrect.Text = "問題数 0    正答数 0"
    End Sub

    Private Sub DataSetToArray()
        ' Each branch takes ready-made arrays from a generator class. Only the stage 7 and 9
        ' generators also supply hints, and setting WithHint switches SetQuestion to those
        ' per-question hints.
        Select Case StageNumber
            Case 2 '加法
                Dim QA As New GetQuesAdd
                Question = QA.ResultQuestion
                Answer = QA.ResultAnswer
            Case 3 '減法を加法になおす
                Dim QSA As New GetQuesChangeSubToAdd
                Question = QSA.ResultQuestion
                Answer = QSA.ResultAnswer
            Case 4 '(　)のない式にする
                Dim QNB As New GetQuesRemoveBrackets
                Question = QNB.ResultQuestion
                Answer = QNB.ResultAnswer
            Case 5 '(　)のない式の計算
                Dim QACB As New GetQuesNonBracketsCalc
                Question = QACB.ResultQuestion
                Answer = QACB.ResultAnswer
            Case 6 '乗法
                Dim QM As New GetQuesMult
                Question = QM.ResultQuestion
                Answer = QM.ResultAnswer
            Case 7 '累乗
                Dim QP As New GetQuesPower
                Question = QP.ResultQuestion
                Answer = QP.ResultAnswer
                Hint = QP.ResultHint
                WithHint = True
            Case 8 '除法
                Dim QD As New GetQuesDiv
                Question = QD.ResultQuestion
                Answer = QD.ResultAnswer
            Case 9 '四則混合算
                Dim QF As New GetQuesFourRules
                Question = QF.ResultQuestion
                Answer = QF.ResultAnswer
                Hint = QF.ResultHint
                WithHint = True
        End Select
        '
        'マイナス記号を全角の記号に変更
        '
        For i = 0 To Question.Length - 1
            ' Answers get the same full-width minus that KeyPress and the keypad produce, so the
            ' exact string comparison when judging can match. The loop expects Answer to hold at
            ' least as many entries as Question.
            Question(i) = Question(i).Replace("-", "－")
            Answer(i) = Answer(i).Replace("-", "－")
        Next
    End Sub
    Private Sub SetQuestion()
        If WithHint = True Then LblHint.Text = Hint(QuesNmbr)
        LblQuestion.Text = Question(QuesNmbr)
        '問題の長さに応じて入力枠の位置を変更する
        TxtMyAns.Location = New Point(LblQuestion.Width + 10, LblQuestion.Location.Y - 3)
        TxtMyAns.Text = ""
        TxtMyAns.Select()
    End Sub

    Private Sub btnJudge_Click(sender As Object, e As EventArgs) Handles btnJudge.Click
        If IsOver = True Then
            LblInstruction.Select()
            Exit Sub
        End If
        '
        Dim myAns As String = TxtMyAns.Text
        ' An empty answer returns before anything is counted, so it uses up no question.
        If myAns = "" Then Exit Sub
        Dim sndFile As String
        Dim myPlayer1 As System.Media.SoundPlayer
        ' Both sound files are read from the Parts folder under the startup path. A player is only
        ' played when the Sound setting is on.
        sndFile = Application.StartupPath & "\Parts\good.wav"
        myPlayer1 = New System.Media.SoundPlayer(sndFile)
        Dim sndFile2 As String
        Dim myPlayer2 As System.Media.SoundPlayer
        sndFile2 = Application.StartupPath & "\Parts\bad.wav"
        myPlayer2 = New System.Media.SoundPlayer(sndFile2)
        '
        If Answer(QuesNmbr) = myAns Then
            If Sound = True Then myPlayer1.Play()
            ' Assigning SelectedText inserts the line at txtResult's caret, so the log grows one
            ' line per judged question.
            Me.txtResult.SelectedText = "○　" & Question(QuesNmbr) & Answer(QuesNmbr) & vbCrLf
            CorrectN += 1
        Else
            If Sound = True Then myPlayer2.Play()
            Me.txtResult.SelectedText = "×　" & Question(QuesNmbr) & myAns & "　⇒　" & Answer(QuesNmbr) & vbCrLf
        End If
        ' One is added because QuesNmbr is zero-based; after the first question this shows 1.
        LblCorrect.Text = "問題数" & (QuesNmbr + 1) & "    正答数 " & CorrectN
        '
        If QuesNmbr = Question.Count - 1 Then
            'テストおしまいでセーブ
            ' The stage is over whichever way the end dialog is closed, so the last answer is judged once.
            IsOver = True
            ' Integer division truncates; for example 7 correct out of 9 gives 700 \ 9 = 77
            ' points.
            Dim S As Integer = CorrectN * 100 \ Question.Count
            '
            SettingsSave(S)
            If StepUp = True Then
                ' In step-up mode, stage 9 is treated as the last stage; every other stage shows
                ' the password for the next one.
                If StageNumber <> 9 Then
                    With DialogMsgBox
                        .Text = "パスワード発行"
                        .LblMessage.Text = "得点：" & S & "点" & vbCrLf & PSentence & vbCrLf & "覚えておいてください。"
                        ' Progress is recorded only when the dialog returns OK.
                        Select Case .ShowDialog(Me)
                            Case Windows.Forms.DialogResult.OK
                                IsOver = True
                                LblInstruction.Select()
                                TxtMyAns.Enabled = False
                                ' Progress is stored both in the shared StageClear value and in
                                ' My.Settings.
                                StageClear = StageNumber
                                My.Settings.StageClear = StageNumber
                        End Select
                        .Dispose()
                    End With

                Else
                    With DialogMsgBox
                        .Text = "祝　全ステージ制覇"
                        .LblMessage.Text = "得点：" & S & "点" & vbCrLf & PSentence
                        Select Case .ShowDialog(Me)
                            Case Windows.Forms.DialogResult.OK
                                IsOver = True
                                LblInstruction.Select()
                                TxtMyAns.Enabled = False
                                ' Finishing stage 9 resets progress to 0 and turns step-up mode
                                ' off, both in memory and in settings.
                                StageClear = 0
                                My.Settings.StageClear = 0
                                My.Settings.StepUp = False
                                StepUp = False
                        End Select
                        .Dispose()
                    End With
                End If
            Else
                With DialogMsgBox
                    .Text = "終了！"
                    .LblMessage.Text = "得点：" & S & "点" & vbCrLf & "お疲れ様でした。"
                    Select Case .ShowDialog(Me)
                        Case Windows.Forms.DialogResult.OK
                            IsOver = True
                            LblInstruction.Select()
                            TxtMyAns.Enabled = False
                    End Select
                    .Dispose()
                End With
            End If
        Else
            ' Not the last question yet, so move the shared index on and show the next question,
            ' its hint and an empty input box.
            QuesNmbr += 1
            SetQuestion()
        End If
    End Sub

    Private Sub txtMyAns_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMyAns.KeyPress
        Select Case e.KeyChar
            ' Digits, "+", parentheses and backspace (ChrW(8)) pass through unchanged.
            Case "0"c To "9"c, "+"c, "("c, ")"c, ChrW(8)
                e.KeyChar = e.KeyChar
            Case "-"c
                ' A typed hyphen becomes the full-width minus used in the converted answers.
                e.KeyChar = "－"c
            Case Else
                ' Any other key is swallowed, so letters and spaces never reach the box.
                e.Handled = True
        End Select
    End Sub

    Private Sub FormCalc_Move(sender As Object, e As EventArgs) Handles Me.Move
        If Me.Visible = True Then
            ' Mirrors the placement in FormCalc_Load: the owner is moved so its right edge touches
            ' this form's left edge. This only happens while the form is visible.
            Owner.Location = New Point(Me.Left - Owner.Width, Me.Top)
        End If
    End Sub

    Private Sub txtResult_TextChanged(sender As Object, e As EventArgs) Handles txtResult.TextChanged
        Dim t As TextBox = DirectCast(sender, TextBox)
        Dim r As String = t.Text
        'マイナス記号を全角の記号に変更
        r = r.Replace("-", "－")
    End Sub
    Private Sub SettingsSave(Score As Integer)
        ' Each stage writes its own settings key, replacing that stage's previous score, and the
        ' settings are then saved straight away.
        Select Case StageNumber
            Case 1
                My.Settings.KnowledgeScore = Score
            Case 2
                My.Settings.AddScore = Score
            Case 3
                My.Settings.ChangingSubToAddScore = Score
            Case 4
                My.Settings.NonBracketsEqScore = Score
            Case 5
                My.Settings.CalcNonBracketsScore = Score
            Case 6
                My.Settings.MltScore = Score
            Case 7
                My.Settings.PowerScore = Score
            Case 8
                My.Settings.DivScore = Score
            Case 9
                My.Settings.FourRulesScore = Score
        End Select
        My.Settings.Save()
    End Sub

    Private Sub LblHint_TextChanged(sender As Object, e As EventArgs) Handles LblHint.TextChanged
        ' Hint text from FaceMake or from the generators gets the same full-width minus as the
        ' questions, whichever way it was set.
        Dim t As String = LblHint.Text
        'マイナス記号を全角の記号に変更
        t = t.Replace("-", "－")
        LblHint.Text = t
    End Sub

    Private Sub TenKeyClick(sender As Object, e As EventArgs)
        ' After the stage ends, keypad clicks do nothing and focus moves away from the input box.
        If IsOver = True Then
            LblInstruction.Select()
            Exit Sub
        End If
        '
        Dim b As Button = DirectCast(sender, Button)
        Dim c As String = b.Text
        Select Case c
            ' The "－" caption is already full-width, so it is inserted as it is.
            Case "0" To "9", "－", "(", ")"
                ' Because SelectedText is read back before it is assigned, any selected text stays
                ' and c is inserted right after it.
                TxtMyAns.SelectedText += c
            Case "＋"
                ' The full-width "＋" caption is entered as a half-width "+", the same plus that
                ' KeyPress lets through.
                TxtMyAns.SelectedText += "+"
            Case "BS"
                Dim val As String
                Dim pos As Integer
                pos = TxtMyAns.SelectionStart
                If pos <> 0 Then
                    val = TxtMyAns.Text
                    ' Removes the character before the caret. For example, "12－4" with the caret
                    ' at 3 becomes "12" & "4" = "124", and the caret moves back to 2; at position
                    ' 0 nothing happens.
                    val = val.Substring(0, pos - 1) & val.Substring(pos)
                    TxtMyAns.Text = val
                    TxtMyAns.SelectionStart = pos - 1
                End If
        End Select
        ' Focus returns to the input box so the keyboard and Enter, the AcceptButton, keep working
        ' after a keypad click.
        TxtMyAns.Select()
    End Sub

    Private Sub FormCalc_Closed(sender As Object, e As EventArgs) Handles Me.Closed

    End Sub
End Class
