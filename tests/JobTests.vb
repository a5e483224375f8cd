Imports System.IO

''' <summary>One test a job of shared/JOBS.md, through the program's own forms as FormMain joins them.</summary>
Public Class JobTests

    ''' <summary>
    ''' Score setting names in stage order, so ScoreNames(stage - 1) is that stage's score, e.g.
    ''' stage 2 reads AddScore; the order must match FormScore's lines.
    ''' </summary>
    Private Shared ReadOnly ScoreNames As String() = {"KnowledgeScore", "AddScore", "ChangingSubToAddScore", "NonBracketsEqScore",
        "CalcNonBracketsScore", "MltScore", "PowerScore", "DivScore", "FourRulesScore"}

    ''' <summary>Each calculation stage with its number of questions.</summary>
    Public Shared ReadOnly Property Stages As New TheoryData(Of Integer, Integer) From {{2, 20}, {3, 12}, {4, 12}, {5, 12}, {6, 20}, {7, 12}, {8, 20}, {9, 18}}

    ''' <summary>
    ''' Resolves a file in the Parts folder beside the running executable, so tests read and check
    ''' the same data, lecture and sound files the program uses.
    ''' </summary>
    Private Shared Function Parts(name As String) As String
        Return Path.Combine(Application.StartupPath, "Parts", name)
    End Function

    <Fact>
    Public Sub Start_opens_the_menu_with_the_stored_settings()
        OnUi(Sub()
                 App.Settings.Style = 2
                 App.Settings.Sound = False
                 App.Settings.StepUp = False
                 App.Settings.StageClear = 3
                 ' Dropping the default instance makes the next access build a fresh FormMain that
                 ' reads the settings just stored above.
                 App.MyProject.Forms.FormMain = Nothing
                 Dim seen As FormMain = Nothing
                 ' The watcher is armed before Main because Main runs the message loop and only
                 ' returns once the menu closes; the timer inspects the form from inside that
                 ' loop.
                 WhenOpen(Of FormMain)(Sub(main)
                                           seen = main
                                           Assert.Same(App.MyProject.Forms.FormMain, main)
                                           Assert.Equal(New Point(50, 50), main.Location)
                                           Assert.Equal(FormBorderStyle.None, main.FormBorderStyle)
                                           Assert.True(main.mi黒板風.Checked AndAlso main.SoundOff.Checked AndAlso main.miFreePass.Checked)
                                           Assert.False(main.mi標準.Checked OrElse main.SoundOn.Checked OrElse main.miStepUp.Checked)
                                           ' With StageClear 3 the three cleared stage buttons are
                                           ' DodgerBlue and stage 4 keeps DeepSkyBlue.
                                           Assert.Equal({Color.DodgerBlue, Color.DodgerBlue, Color.DodgerBlue, Color.DeepSkyBlue},
                                                        Enumerable.Range(1, 4).Select(Function(i) StageButton(main, i).BackColor))
                                           main.閉じるToolStripMenuItem.PerformClick()
                                       End Sub)
                 ' Main returns after the close menu item ends the application, so a disposed form
                 ' shows the close went through rather than the test timing out.
                 App.MyApplication.Main(New String() {})
                 Assert.True(seen.IsDisposed)
             End Sub)
    End Sub

    <Fact>
    Public Sub Stage1_quiz_issues_Thales_in_step_up()
        OnUi(Sub()
                 ' Each row is a question and its right answer; the file is Shift-JIS encoded, and
                 ' ToDictionary would throw if two rows shared a question.
                 Dim rows = File.ReadAllLines(Parts("数学.csv"), Text.Encoding.GetEncoding("Shift-JIS")).Select(Function(l) l.Split(","c))
                 Dim right = rows.ToDictionary(Function(r) r(0), Function(r) r(1))
                 Dim main = OpenMain(stepUp:=True)
                 App.Settings.KnowledgeScore = 0
                 Dim message As String = Nothing, log As String = Nothing
                 ' Answers as a mouse click does under Mono: the button takes the focus, which checks it, then is clicked.
                 Dim choose = Sub(k As FormKnowledge)
                                  ' Picks rbA when its text is the row's answer for the shown
                                  ' question, otherwise rbB, so the right answer must be on one of
                                  ' these two buttons.
                                  Dim rb = If(k.rbA.Text = right(k.txtQuest.Text), k.rbA, k.rbB)
                                  rb.Focus()
                                  rb.PerformClick()
                              End Sub
                 WhenOpen(Of FormKnowledge)(Sub(k)
                                                ' The quiz opens flush against the menu's right edge
                                                ' while the menu stays at (50, 50).
                                                Assert.Equal((main.Right, New Point(50, 50)), (k.Left, main.Location))
                                                ' Armed before the answers so it catches the end
                                                ' dialog raised by the last one and records its
                                                ' message.
                                                WhenOpen(Of DialogMsgBox)(Sub(d)
                                                                              message = d.LblMessage.Text
                                                                              d.OK_Button.PerformClick()
                                                                          End Sub)
                                                For i = 1 To right.Count
                                                    choose(k)
                                                    ' The trailing space in the prefix keeps question 1
                                                    ' from matching a count of 10 or more.
                                                    Assert.StartsWith("問題数" & i & " ", k.LblCorrect.Text)
                                                Next
                                                log = k.txtResult.Text
                                                k.Close()
                                            End Sub)
                 main.Btn1.PerformClick()
                 ' Every question answered right leaves one ○ line per row in the log.
                 Assert.Equal(right.Count, log.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Count(Function(l) l.StartsWith("○")))
                 Assert.Contains("得点：100点", message)
                 Assert.Contains("「Thales」", message)
                 Assert.Equal(1, StageClear)
                 Assert.Equal(1, App.Settings.StageClear)
                 ' Stage 1 cleared in step-up: both the program's StageClear and the stored
                 ' setting become 1, and the full score is stored.
                 Assert.Equal(100, App.Settings.KnowledgeScore)
                 ' In free pass, from a data file whose last line has no line break: closing the end dialog with × ends
                 ' the quiz too, so a further click counts nothing.
                 Dim csv = Parts("数学.csv"), saved = File.ReadAllBytes(csv), counted As String = Nothing
                 Try
                     ' Leaves just two rows, joined by CRLF with no trailing break, to check the
                     ' last line is still read; the Finally block puts the original bytes back
                     ' whatever the test does.
                     File.WriteAllText(csv, String.Join(vbCrLf, rows.Take(2).Select(Function(r) String.Join(",", r))), Text.Encoding.GetEncoding("Shift-JIS"))
                     main = OpenMain()
                     WhenOpen(Of FormKnowledge)(Sub(k)
                                                    ' Closes the end dialog with × rather than OK.
                                                    WhenOpen(Of DialogMsgBox)(Sub(d) d.Close())
                                                    For i = 1 To 3
                                                        ' The third click comes after the quiz ended; a
                                                        ' second watcher, armed only then, closes any dialog
                                                        ' it raises and is disposed straight after so it
                                                        ' cannot answer later forms.
                                                        Dim again = If(i = 3, WhenOpen(Of DialogMsgBox)(Sub(d) d.Close()), Nothing)
                                                        choose(k)
                                                        again?.Dispose()
                                                    Next
                                                    counted = k.LblCorrect.Text
                                                    k.Close()
                                                End Sub)
                     main.Btn1.PerformClick()
                 Finally
                     File.Delete(csv)
                     File.WriteAllBytes(csv, saved)
                 End Try
                 ' Still two questions, two right, and a score of 100: the click after the end
                 ' counted nothing.
                 Assert.Equal(("問題数2    正答数 2", 100), (counted, App.Settings.KnowledgeScore))
             End Sub)
    End Sub

    <Theory>
    <MemberData(NameOf(Stages))>
    Public Sub Calculation_stage_runs_to_its_score(stage As Integer, count As Integer)
        OnUi(Sub()
                 Dim main = OpenMain()
                 ' Sets the stage's score to 0 through the settings indexer, so a stored 100
                 ' afterwards comes from this run.
                 App.Settings(ScoreNames(stage - 1)) = 0
                 Dim hints As New List(Of String)
                 Dim ended = RunStage(main, stage, hints)
                 Assert.Contains("得点：100点", ended)
                 ' RunStage puts the lecture text first, so the returned text starts with the
                 ' lecture file's contents.
                 If stage = 4 Then Assert.StartsWith(File.ReadAllText(Parts("括弧をはずした式.txt")), ended)
                 If stage = 5 Then Assert.StartsWith(File.ReadAllText(Parts("括弧のない式の計算.txt")), ended)
                 ' The returned text holds the end message and the drill's log; counting ○ lines
                 ' checks every question was asked and judged right.
                 Assert.Equal(count, ended.Split({vbCrLf}, StringSplitOptions.None).Count(Function(l) l.StartsWith("○　")))
                 Assert.Equal(100, App.Settings(ScoreNames(stage - 1)))
                 ' Stages 7 and 9 show a hint of each question's own; the others keep one fixed hint.
                 Assert.Equal(stage = 7 OrElse stage = 9, hints.Distinct().Count() > 1)
                 ' The stage 2 hint carries 異符号の加法 as a line of its own, between line breaks.
                 If stage = 2 Then Assert.Contains(vbCrLf & "異符号の加法" & vbCrLf, hints(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub Answer_entry_filters_keys_and_judges()
        OnUi(Sub()
                 Dim main = OpenMain()
                 Dim ended As String = Nothing
                 WhenOpen(Of FormCalc)(
                     Sub(calc)
                         ' The drill opens against the menu's right edge and leaves the menu where it was.
                         Assert.Equal((main.Right, main.Top, New Point(50, 50)), (calc.Left, calc.Top, main.Location))
                         ' Each case is (typed char, KeyChar after the handler, Handled): a hyphen
                         ' becomes the full-width minus, digits, plus and backspace (ChrW(8))
                         ' pass, and a and * are swallowed.
                         For Each key In {("-"c, "－"c, False), ("7"c, "7"c, False), ("+"c, "+"c, False), (ChrW(8), ChrW(8), False), ("a"c, "a"c, True), ("*"c, "*"c, True)}
                             Dim e As New KeyPressEventArgs(key.Item1)
                             Raise(calc.TxtMyAns, "OnKeyPress", e)
                             Assert.Equal((key.Item2, key.Item3), (e.KeyChar, e.Handled))
                         Next
                         ' Types 1, 2, +, －, ( and ) on the keypad, then BS, which removes the )
                         ' to leave 12+－(.
                         For Each b In {calc.Btn1, calc.Btn2, calc.BtnPlus, calc.BtnMinus, calc.BtnLB, calc.BtnRB, calc.BtnBS}
                             b.PerformClick()
                         Next
                         Assert.Equal("12+－(", calc.TxtMyAns.Text)
                         ' With the caret after the first character, BS removes the character
                         ' before it, the 1.
                         calc.TxtMyAns.SelectionStart = 1
                         calc.BtnBS.PerformClick()
                         Assert.Equal("2+－(", calc.TxtMyAns.Text)
                         ' An empty answer is ignored.
                         calc.TxtMyAns.Text = ""
                         calc.btnJudge.PerformClick()
                         Assert.Equal("", calc.txtResult.Text)
                         ' A wrong answer is logged with the right one.
                         Dim q = calc.LblQuestion.Text, right = Solve(2, q).Replace("-", "－")
                         ' Appending 0 makes the answer wrong; the log line pairs the question,
                         ' the given answer and, after ⇒, the right one, and the count shows one
                         ' asked, none right.
                         calc.TxtMyAns.Text = right & "0"
                         calc.btnJudge.PerformClick()
                         Assert.Equal("×　" & q & right & "0　⇒　" & right & vbCrLf, calc.txtResult.Text)
                         Assert.Equal("問題数1    正答数 0", calc.LblCorrect.Text)
                         ' A right answer typed on the keypad.
                         q = calc.LblQuestion.Text
                         right = Solve(2, q).Replace("-", "－")
                         For Each c In right
                             ' A digit's key is found by name in the form's Controls, e.g. 7 gives
                             ' Btn7, and the full-width minus goes through BtnMinus.
                             Dim key = If(c = "－"c, calc.BtnMinus, DirectCast(calc.Controls("Btn" & c), Button))
                             key.PerformClick()
                         Next
                         calc.btnJudge.PerformClick()
                         Assert.EndsWith("○　" & q & right & vbCrLf, calc.txtResult.Text)
                         Assert.Equal("問題数2    正答数 1", calc.LblCorrect.Text)
                         ' The end dialog closed with × ends the drill too: judging again counts nothing.
                         ended = Finish(calc, 2, closeBox:=True)
                         ' Any dialog a late judge raises is closed, and the watcher is disposed
                         ' so it cannot reach later forms.
                         Dim again = WhenOpen(Of DialogMsgBox)(Sub(d) d.Close())
                         calc.btnJudge.PerformClick()
                         again.Dispose()
                         Assert.Equal("問題数20    正答数 19", calc.LblCorrect.Text)
                         calc.Close()
                     End Sub)
                 main.Btn2.PerformClick()
                 ' 19 right of 20 scores 95, which is also stored as AddScore.
                 Assert.Contains("得点：95点", ended)
                 Assert.Equal(95, App.Settings.AddScore)
             End Sub)
    End Sub

    <Fact>
    Public Sub Step_up_opens_the_next_stage_with_its_password_only()
        OnUi(Sub()
                 ' Step-up with stage 1 cleared, so stage 3 is two ahead.
                 Dim main = OpenMain(stepUp:=True, stageClear:=1)
                 Dim seen As New List(Of String)
                 ' Watches for any form other than the menu; stage 3's button must open nothing at
                 ' all, not even a password dialog.
                 Dim watch = WhenOpen(Of Form)(Sub(f)
                                                   seen.Add(f.Name)
                                                   f.Close()
                                               End Sub, Function(f) f IsNot main)
                 main.Btn3.PerformClick()
                 watch.Dispose()
                 Assert.Empty(seen)
                 ' A wrong password is refused.
                 WhenOpen(Of DialogPassWord)(Sub(d)
                                                 d.ComboBox1.Text = "Pythagoras"
                                                 d.OK_Button.PerformClick()
                                             End Sub)
                 WhenOpen(Of Form)(Sub(f)
                                       seen.Add(f.Text)
                                       f.Close()
                                   End Sub, Function(f) f.Text = "無許可")
                 main.Btn2.PerformClick()
                 Assert.Equal({"無許可"}, seen)
                 Assert.Equal(Color.DeepSkyBlue, main.Btn2.BackColor)
                 ' The right one opens the stage, whose end issues the next password.
                 Dim ended = RunWithPassword(main, 2, "Thales")
                 Assert.Contains("「Pythagoras」", ended)
                 Assert.Equal(2, StageClear)
                 Assert.Equal(2, App.Settings.StageClear)
                 Assert.Equal(Color.DodgerBlue, main.Btn2.BackColor)
             End Sub)
    End Sub

    <Fact>
    Public Sub Learning_style_switches_after_OK_only_and_clears_scores()
        OnUi(Sub()
                 ' The first switch is cancelled: the warning shows the exclamation icon, and
                 ' step-up, stage clear 3 and the score of 50 are all kept.
                 Dim main = OpenMain(stepUp:=True, stageClear:=3)
                 App.Settings.AddScore = 50
                 Dim icon As Boolean
                 WhenOpen(Of DialogMsgBox)(Sub(d)
                                               icon = d.PictureBox1.Visible
                                               d.Cancel_Button.PerformClick()
                                           End Sub)
                 main.miFreePass.PerformClick()
                 Assert.True(icon)
                 Assert.True(StepUp AndAlso App.Settings.StepUp AndAlso main.miStepUp.Checked)
                 Assert.Equal((3, 50), (App.Settings.StageClear, App.Settings.AddScore))
                 ' Confirmed with OK, free pass takes over, stage clear and scores drop to 0 and
                 ' every stage button turns DeepSkyBlue.
                 WhenOpen(Of DialogMsgBox)(Sub(d) d.OK_Button.PerformClick())
                 main.miFreePass.PerformClick()
                 Assert.False(StepUp OrElse App.Settings.StepUp OrElse main.miStepUp.Checked)
                 Assert.True(main.miFreePass.Checked)
                 Assert.Equal((0, 0, 0), (StageClear, App.Settings.StageClear, App.Settings.AddScore))
                 Assert.All(Enumerable.Range(1, 9), Sub(i) Assert.Equal(Color.DeepSkyBlue, StageButton(main, i).BackColor))
                 ' Switching back to step-up asks again and clears the score set just before it.
                 App.Settings.AddScore = 70
                 WhenOpen(Of DialogMsgBox)(Sub(d) d.OK_Button.PerformClick())
                 main.miStepUp.PerformClick()
                 Assert.True(StepUp AndAlso App.Settings.StepUp AndAlso main.miStepUp.Checked)
                 Assert.Equal(0, App.Settings.AddScore)
             End Sub)
    End Sub

    <Theory>
    <InlineData(1, "Control", "ControlText")>
    <InlineData(2, "DarkGreen", "White")>
    <InlineData(3, "White", "ControlText")>
    Public Sub Form_style_colours_the_stage_forms_and_is_stored(style As Integer, back As String, fore As String)
        OnUi(Sub()
                 Dim main = OpenMain()
                 ' Menu items in style order, so style 1 picks 標準, 2 picks 黒板風 and 3 picks
                 ' ホワイトボード風.
                 Dim item = {main.mi標準, main.mi黒板風, main.miホワイトボード風}(style - 1)
                 item.PerformClick()
                 Dim colours As (Color, Color, Color) = Nothing
                 WhenOpen(Of FormCalc)(Sub(calc)
                                           colours = (calc.BackColor, calc.ForeColor, calc.txtResult.BackColor)
                                           calc.Close()
                                       End Sub)
                 main.Btn2.PerformClick()
                 ' A drill opened after the pick uses the style's back and fore colours, and its
                 ' log box shares the back colour.
                 Assert.Equal((Color.FromName(back), Color.FromName(fore), Color.FromName(back)), colours)
                 Assert.True(item.Checked)
                 ' Save then Reload proves the style and both colours come back from the stored
                 ' settings, not only from memory.
                 App.Settings.Save()
                 App.Settings.Reload()
                 Assert.Equal((style, Color.FromName(back), Color.FromName(fore)), (App.Settings.Style, App.Settings.FormColor, App.Settings.StringsColor))
             End Sub)
    End Sub

    <Fact>
    Public Sub Sound_switch_is_stored_and_its_sounds_ship()
        OnUi(Sub()
                 Dim main = OpenMain()
                 ' Each switch sets the program's Sound flag, the stored setting and the pair of
                 ' menu checks together.
                 main.SoundOn.PerformClick()
                 Assert.True(Sound AndAlso App.Settings.Sound AndAlso main.SoundOn.Checked AndAlso Not main.SoundOff.Checked)
                 main.SoundOff.PerformClick()
                 Assert.False(Sound OrElse App.Settings.Sound OrElse main.SoundOn.Checked)
                 ' The two sound files must ship in Parts.
                 Assert.True(File.Exists(Parts("good.wav")) AndAlso File.Exists(Parts("bad.wav")))
             End Sub)
    End Sub

    <Fact>
    Public Sub Scores_show_the_nine_stored_scores()
        OnUi(Sub()
                 Dim main = OpenMain()
                 For i = 0 To 8
                     ' Stage i + 1 gets (i + 1) × 10, e.g. 乗法 at index 5 gets 60, so each shown
                     ' line reveals which setting fed it.
                     App.Settings(ScoreNames(i)) = (i + 1) * 10
                 Next
                 Dim shown As String() = Nothing
                 WhenOpen(Of FormScore)(Sub(f)
                                            shown = f.LblScore.Text.Split({vbCrLf}, StringSplitOptions.None)
                                            f.BtnClose.PerformClick()
                                        End Sub)
                 main.今回の成績RToolStripMenuItem.PerformClick()
                 Assert.Equal({"知識　10点", "加法　20点", "減法を加法になおす　30点", "(　)のない式にする　40点", "(　)のない式の計算　50点",
                              "乗法　60点", "累乗　70点", "除法　80点", "四則混合算　90点"}, shown)
             End Sub)
    End Sub

    <Fact>
    Public Sub Manual_opens_in_the_browser_form()
        OnUi(Sub()
                 Dim main = OpenMain()
                 ' The manual item shows the Browser default instance with its WebBrowser filling
                 ' the form, and the PDF manual must ship in Parts.
                 main.操作説明AToolStripMenuItem.PerformClick()
                 Dim browser = App.MyProject.Forms.Browser
                 Assert.True(browser.Visible)
                 Assert.True(browser.WebBrowser1.Dock = DockStyle.Fill)
                 Assert.True(File.Exists(Parts("正負の数指南操作説明書.pdf")))
                 browser.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub Version_information_shows_the_assembly_info_each_time()
        OnUi(Sub()
                 Dim main = OpenMain()
                 ' Opened twice, since the version details must be filled in on each showing, not
                 ' only the first.
                 For i = 1 To 2
                     Dim shown As String = Nothing
                     WhenOpen(Of AboutBox1)(Sub(f)
                                                shown = f.LabelProductName.Text & "|" & f.LabelVersion.Text & "|" & f.LabelCopyright.Text
                                                f.OKButton.PerformClick()
                                            End Sub)
                     main.バージョン情報AToolStripMenuItem.PerformClick()
                     With App.Application.Info
                         Assert.Equal(.Title & "|バージョン " & .Version.ToString & "|" & .Copyright, shown)
                     End With
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub Closing_in_free_pass_clears_scores_and_settings_are_saved_on_exit()
        OnUi(Sub()
                 ' Free pass, style 1 and a division score of 80 are saved first, so only what
                 ' Main does can change them.
                 App.Settings.StepUp = False
                 App.Settings.Style = 1
                 App.Settings.DivScore = 80
                 App.Settings.Save()
                 App.MyProject.Forms.FormMain = Nothing
                 WhenOpen(Of FormMain)(Sub(main)
                                           main.mi黒板風.PerformClick()
                                           main.閉じるToolStripMenuItem.PerformClick()
                                       End Sub)
                 ' After picking 黒板風 and closing from the menu, the reloaded settings hold style 2
                 ' and a DivScore of 0: the exit saved the style and closing in free pass cleared
                 ' the scores.
                 App.MyApplication.Main(New String() {})
                 App.Settings.Reload()
                 Assert.Equal((2, 0), (App.Settings.Style, App.Settings.DivScore))
             End Sub)
    End Sub

    <Fact>
    Public Sub Main_form_and_lecture_move_by_dragging()
        OnUi(Sub()
                 Dim main = OpenMain()
                 main.Location = New Point(50, 50)
                 ' Pressing at (10, 20) and moving to (15, 18) shifts the menu by (5, −2), from
                 ' (50, 50) to (55, 48).
                 Raise(main, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 20, 0))
                 Raise(main, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 15, 18, 0))
                 Assert.Equal(New Point(55, 48), main.Location)
                 Dim moved As Point = Nothing
                 WhenOpen(Of DialogLecture)(Sub(d)
                                                Dim start = d.Location
                                                ' The lecture opens against the menu's right edge.
                                                Assert.Equal((main.Right, main.Top), (d.Left, d.Top))
                                                ' Dragging from (5, 5) to (25, 8) on the label moves
                                                ' the lecture by (20, 3), and the menu follows,
                                                ' keeping its right edge at the lecture's left.
                                                Raise(d.LblMessage, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                                                Raise(d.LblMessage, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 8, 0))
                                                moved = d.Location - New Size(start)
                                                Assert.Equal(d.Left - main.Width, main.Left)
                                                d.OK_Button.PerformClick()
                                            End Sub)
                 ' The drill opened after the lecture is closed at once.
                 WhenOpen(Of FormCalc)(Sub(calc) calc.Close())
                 main.Btn4.PerformClick()
                 Assert.Equal(New Point(20, 3), moved)
             End Sub)
    End Sub

    <Fact>
    Public Sub Form1_lists_multiplication_questions_with_their_answers()
        OnUi(Sub()
                 Using f As New Form1
                     f.Show()
                     f.Button1.PerformClick()
                     ' Button1 writes 20 questions and their answers line by line; each answer
                     ' must equal the multiplication stage's value for its question.
                     Dim qs = f.TextBox1.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                     Dim answers = f.TextBox2.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                     Assert.Equal(20, qs.Length)
                     Assert.Equal(qs.Select(Function(q) Solve(6, q)), answers)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Software_key_keeps_the_pressed_key()
        OnUi(Sub()
                 Dim key As New FormSoftwareKey
                 key.Show()
                 ' A key press records the pressed button in TenKey and hides the form; BtnClose,
                 ' on a fresh form, is recorded the same way.
                 key.Btn7.PerformClick()
                 Assert.Same(key.Btn7, key.TenKey)
                 Assert.False(key.Visible)
                 key = New FormSoftwareKey
                 key.Show()
                 key.BtnClose.PerformClick()
                 Assert.Same(key.BtnClose, key.TenKey)
             End Sub)
    End Sub
End Class
