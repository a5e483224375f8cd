Imports System.Media

Public Class FormKnowledge

    ''' <summary>
    ''' Parallel arrays filled from the CSV: index n of Question, RightAnswer and WrongAnswer all
    ''' come from row n.
    ''' </summary>
    Dim Question() As String
    Dim RightAnswer() As String
    Dim WrongAnswer() As String
    ''' <summary>
    ''' SetNmbr is the zero-based index of the question on screen; LastNmbr is the total number of
    ''' rows.
    ''' </summary>
    Dim SetNmbr As Integer
    Dim LastNmbr As Integer
    Dim CorrectC As Integer
    ''' <summary>
    ''' Once set, rb_Click returns at once, so no further answers are scored.
    ''' </summary>
    Dim IsOver As Boolean

    Private Sub Knowledge_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        txtResult.Text = ""
    End Sub

    Private Sub Knowledge_Shown(sender As Object, e As EventArgs) Handles Me.Load, Me.Shown
        ' Handles both Load and Shown and puts this form against the owner's right edge, so an
        ' owner form must be set before showing.
        Me.Location = New System.Drawing.Point(Me.Owner.Left + Me.Owner.Width, Me.Owner.Top)
    End Sub

    Private Sub Knowledge_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        IsOver = False

        Me.BackColor = FormColor
        Me.ForeColor = StringsColor
        txtQuest.BackColor = FormColor
        txtQuest.ForeColor = StringsColor
        GBAns.ForeColor = StringsColor
        rbA.BackColor = FormColor
        rbA.ForeColor = StringsColor
        txtResult.BackColor = FormColor
        txtResult.ForeColor = StringsColor

        ' The file is decoded as Shift-JIS, one question per line.
        Dim sr As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath & "\Parts\数学.csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
        Dim line As String
        Dim words() As String

        '配列の最大値を計算する
        Dim dataMaxNum As Integer = System.IO.File.ReadAllLines(System.Windows.Forms.Application.StartupPath & "\Parts\数学.csv").Length
        '配列の要素数を設定する
        ReDim Question(0 To dataMaxNum - 1)
        ' The arrays are sized by the file's line count and the loop below stores one entry per
        ' line read, so c ends equal to that count.
        ReDim RightAnswer(0 To dataMaxNum - 1)
        ReDim WrongAnswer(0 To dataMaxNum - 1)

        Dim c As Integer = 0

        While sr.EndOfStream = False
            line = sr.ReadLine()
            ' Each line needs at least three comma-separated fields (question, right answer, wrong
            ' answer), and no field may contain a comma.
            words = line.Split(","c)
            Question(c) = words(0)
            RightAnswer(c) = words(1)
            WrongAnswer(c) = words(2)
            c = c + 1
        End While

        sr.Close()

        SetNmbr = 0

        ' Both choice buttons share one handler, which tells them apart by sender.
        AddHandler rbA.Click, AddressOf rb_Click
        AddHandler rbB.Click, AddressOf rb_Click

        CorrectC = 0
        ' For a 10-line file LastNmbr is 10, and valid indexes run from 0 to 9.
        LastNmbr = Question.Length
        LblCorrect.Text = "問題数" & SetNmbr & "    正答数 " & CorrectC
        Me.Text = "知識  [ " & LastNmbr.ToString & "問 ]"
        SetQuestion(SetNmbr)
    End Sub

    Private Sub rb_Click(sender As Object, e As EventArgs)

        Dim rb As RadioButton = CType(sender, RadioButton)
        If IsOver Then Exit Sub
        ' The sounds play only when the Sound flag is on.
        Dim CorrectSound As New SoundPlayer(System.Windows.Forms.Application.StartupPath & "\Parts\good.wav")
        Dim WrongSound As New SoundPlayer(System.Windows.Forms.Application.StartupPath & "\Parts\bad.wav")
        Dim NextNmbr As Integer

        ' The handler only scores a click that leaves the button checked.
        If rb.Checked Then
            ' Scoring compares the button's text, so a row whose two answers match counts either
            ' choice as correct.
            If rb.Text = RightAnswer(SetNmbr) Then
                CorrectC += 1
                ' SelectedText inserts at the caret, so each answer's mark and line are appended
                ' to the log in order.
                txtResult.SelectedText = "○" & "　"
                If Sound Then CorrectSound.Play()
            Else
                txtResult.SelectedText = "×" & "　"
                If Sound Then WrongSound.Play()
            End If

            ' NextNmbr is the count answered so far: after the first question SetNmbr is 0 and the
            ' label shows 1.
            NextNmbr = SetNmbr + 1
            txtResult.SelectedText = Question(SetNmbr) & " ⇒ " & RightAnswer(SetNmbr) & vbCrLf

            LblCorrect.Text = "問題数" & NextNmbr & "    正答数 " & CorrectC

            ' The UI thread is blocked for one second before the choice is cleared and the next
            ' question appears.
            System.Threading.Thread.Sleep(1000)
            ' Unchecking lets the same button be clicked for the next question and still read as
            ' checked.
            rb.Checked = False

            ' With 10 rows this is true when SetNmbr is 9.
            If SetNmbr + 1 = LastNmbr Then
                ' The quiz is over whichever way the end dialog is closed, so the last answer counts once.
                IsOver = True
                ' Integer division truncates, e.g. 7 right of 9 gives 700 \ 9 = 77.
                Dim Score As Integer = (100 * CorrectC) \ LastNmbr
                ' The score is stored in the KnowledgeScore setting before the dialog appears.
                My.Settings.KnowledgeScore = Score
                ' StepUp decides whether the end dialog also gives the password for the next
                ' stage.
                If StepUp Then
                    With DialogMsgBox
                        .Text = "パスワード発行"
                        .LblMessage.Text = "得点：" & Score & "点" & vbCrLf & "「加法」へのパスワードは「Thales」です。" & vbCrLf & "覚えておいてください。"
                        ' Progress is recorded only when the dialog returns OK.
                        If .ShowDialog(Me) = DialogResult.OK Then
                            ' StageNumber is recorded both in StageClear and in the StageClear
                            ' setting.
                            StageClear = StageNumber
                            My.Settings.StageClear = StageNumber
                            IsOver = True
                            rbA.Enabled = False
                            rbB.Enabled = False
                            LbInstruction.Select()
                        End If
                        ' The dialog is disposed after each use.
                        .Dispose()
                    End With
                Else
                    With DialogMsgBox
                        .Text = "終了！"
                        .LblMessage.Text = "得点：" & Score & "点" & vbCrLf & "お疲れ様でした。"
                        If .ShowDialog(Me) = DialogResult.OK Then
                            IsOver = True
                            rbA.Enabled = False
                            rbB.Enabled = False
                            LbInstruction.Select()
                        End If
                        .Dispose()
                    End With
                End If
            Else
                ' The field advances before SetQuestion reads the next row.
                SetNmbr += 1
                SetQuestion(SetNmbr)

            End If
        End If

    End Sub

    ''' <summary>
    ''' The parameter has the same name as the field and hides it, and the caller passes the field's
    ''' value.
    ''' </summary>
    Private Sub SetQuestion(ByVal SetNmbr As Integer)
        txtQuest.Text = Question(SetNmbr)
        Dim ran As New Random
        ' Next(0, 2) returns 0 or 1, so the right answer lands on either button with equal chance.
        Dim i As Integer = ran.Next(0, 2)
        If i = 1 Then
            rbA.Text = RightAnswer(SetNmbr)
            rbB.Text = WrongAnswer(SetNmbr)
        Else
            rbA.Text = WrongAnswer(SetNmbr)
            rbB.Text = RightAnswer(SetNmbr)
        End If
        ' Focus moves to the group box, which leaves neither choice button focused.
        GBAns.Select()
    End Sub

    ''' <summary>
    ''' Fires only while this form is visible, so moves made before it is shown do not shift the
    ''' owner.
    ''' </summary>
    Private Sub Knowledge_Move(sender As Object, e As EventArgs) Handles Me.Move
        If Me.Visible Then
            ' Keeps the owner docked to this form's left edge, matching the placement made in
            ' Shown.
            Me.Owner.Location = New System.Drawing.Point(Me.Left - Me.Owner.Width, Me.Top)
        End If
    End Sub
End Class
