''' <summary>
''' Main menu form for nine stages. It restores the style, sound and mode choices from My.Settings
''' on load, keeps the shared variables FormColor, StringsColor, Style, Sound, StepUp, StageClear
''' and StageNumber in step with the menus, and writes each change back to My.Settings. Each stage
''' button sets StageNumber first and then opens its dialog modally. In step-up mode a stage opens
''' only when StageClear equals the stage number minus one and the shared ComboBoxText matches that
''' stage's word after the password dialog returns OK. In free-pass mode every stage opens directly.
''' A button is DodgerBlue while its stage is open or cleared and DeepSkyBlue otherwise.
''' </summary>
Public Class FormMain
    ''' <summary>
    ''' Pointer offset inside the form, recorded on a left-button press and used by MouseMove to
    ''' drag the borderless-style window.
    ''' </summary>
    Private mousePoint As Point
    ''' <summary>
    ''' Restores the saved choices first so the menu check marks match the shared variables, then
    ''' places the form and colours the cleared stage buttons.
    ''' </summary>
    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'メイン画面初期化
        '有効な学習者フォーム色設定
        FormColor = My.Settings.FormColor
        StringsColor = My.Settings.StringsColor
        Style = My.Settings.Style
        ' Styles 1 to 3 map to the three style menu items. Any other stored value leaves none of
        ' them checked.
        Select Case Style
            Case 1
                Me.mi標準.Checked = True
            Case 2
                Me.mi黒板風.Checked = True
            Case 3
                Me.miホワイトボード風.Checked = True
        End Select
        Sound = My.Settings.Sound
        ' The Boolean setting checks exactly one of the two sound items.
        Select Case Sound
            Case False
                Me.SoundOff.Checked = True
            Case True
                Me.SoundOn.Checked = True
        End Select

        StepUp = My.Settings.StepUp
        ' True means step-up mode and False means free-pass mode. Each button handler and the
        ' close handler branch on this.
        Select Case StepUp
            Case False
                Me.miFreePass.Checked = True
            Case True
                Me.miStepUp.Checked = True
        End Select

        '開始フォーム位置設定
        Me.StartPosition = FormStartPosition.Manual
        ' The fixed screen position (50, 50) takes effect because StartPosition was switched to
        ' Manual just before. Under the designer default, Windows would pick the position.
        Me.Location = New Point(50, 50)
        'メニューボタン作成
        Dim aBtns() As Button = {Me.Btn1, Me.Btn2, Me.Btn3, _
                     Me.Btn4, Me.Btn5, Me.Btn6, _
                         Me.Btn7, Me.Btn8, Me.Btn9}

        ' The array order matches the stage order, so index i holds the button for stage i + 1.
        ' Adding the buttons again keeps them in the form's Controls collection.
        Dim x As Integer
        For x = 0 To 8
            Me.Controls.Add(aBtns(x))
        Next
        'メニューボタン色設定
        StageClear = My.Settings.StageClear
        ' Each cleared stage keeps the DodgerBlue highlight. For example, StageClear = 3 colours
        ' indexes 0 to 2, which are Btn1 to Btn3, and leaves Btn4 to Btn9 in their designer
        ' colour.
        If StageClear > 0 Then
            For i As Integer = 0 To StageClear - 1
                aBtns(i).BackColor = Color.DodgerBlue
            Next
        End If
    End Sub

    ''' <summary>
    ''' Stage 1 needs no password and opens FormKnowledge only while StageClear is 0. With any
    ''' higher StageClear the click does nothing beyond setting StageNumber.
    ''' </summary>
    Private Sub Btn1_click(sender As Object, e As EventArgs) Handles Btn1.Click
        StageNumber = 1
        If StageClear = 0 Then
            Btn1.BackColor = Color.DodgerBlue
            Dim MyDlg As New FormKnowledge
            MyDlg.ShowDialog(Me)
            ' In free-pass mode the highlight is removed after the dialog closes. In step-up mode
            ' it stays, because the stage counts as entered.
            If Not StepUp Then
                Btn1.BackColor = Color.DeepSkyBlue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stages 2 to 9 share this pattern. The button turns DodgerBlue while the stage is attempted
    ''' and returns to DeepSkyBlue when entry is refused or the stage is left unfinished.
    ''' </summary>
    Private Sub Btn2_click(sender As Object, e As EventArgs) Handles Btn2.Click
        StageNumber = 2
        Dim MyDlg As New FormCalc
        If StepUp Then
            ' Only the next stage in sequence responds. For example, with StageClear = 1 only Btn2
            ' reacts, and clicks on Btn3 to Btn9 are ignored silently.
            If StageClear = 1 Then
                Btn2.BackColor = Color.DodgerBlue
                Dim DlgPassWord As New DialogPassWord
                Dim PassWordResult As DialogResult = DlgPassWord.ShowDialog(Me)
                If PassWordResult = DialogResult.OK Then
                    ' ComboBoxText is read only after the password dialog returns OK, so it must
                    ' already hold the entered word by then.
                    If ComboBoxText = "Thales" Then
                        MyDlg.ShowDialog(Me)
                        ' The colour reverts only when the dialog was cancelled and StageClear is
                        ' still 1. If StageClear changed while the stage was open, the highlight
                        ' stays.
                        If MyDlg.DialogResult = DialogResult.Cancel And StageClear = 1 Then
                            Btn2.BackColor = Color.DeepSkyBlue
                        End If
                    Else
                        MsgBox("パスワードが違います。", MsgBoxStyle.OkOnly, "無許可")
                        Btn2.BackColor = Color.DeepSkyBlue
                    End If
                Else
                    Btn2.BackColor = Color.DeepSkyBlue
                End If
            End If
        Else
            ' Free-pass mode skips the sequence and password checks. The highlight lasts only
            ' while the dialog is open.
            Btn2.BackColor = Color.DodgerBlue
            MyDlg.ShowDialog(Me)
            Btn2.BackColor = Color.DeepSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Same flow as stage 2, but it requires StageClear = 2 and its own word.
    ''' </summary>
    Private Sub Btn3_click(sender As Object, e As EventArgs) Handles Btn3.Click
        StageNumber = 3
        Dim MyDlg As New FormCalc
        If StepUp Then
            If StageClear = 2 Then
                Btn3.BackColor = Color.DodgerBlue
                Dim DlgPassWord As New DialogPassWord
                Dim PassWordResult As DialogResult = DlgPassWord.ShowDialog(Me)
                If PassWordResult = DialogResult.OK Then
                    'パスワード
                    If ComboBoxText = "Pythagoras" Then
                        MyDlg.ShowDialog(Me)
                        If MyDlg.DialogResult = DialogResult.Cancel And StageClear = 2 Then
                            Btn3.BackColor = Color.DeepSkyBlue
                        End If
                    Else
                        MsgBox("パスワードが違います。", MsgBoxStyle.OkOnly, "無許可")
                        Btn3.BackColor = Color.DeepSkyBlue
                    End If
                Else
                    Btn3.BackColor = Color.DeepSkyBlue
                End If
            End If
        Else
            Btn3.BackColor = Color.DodgerBlue
            MyDlg.ShowDialog(Me)
            Btn3.BackColor = Color.DeepSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Same flow as stage 2, but it requires StageClear = 3 and its own word, and the lecture
    ''' dialog comes between the password and the calculation.
    ''' </summary>
    Private Sub Btn4_click(sender As Object, e As EventArgs) Handles Btn4.Click
        StageNumber = 4
        Dim MyDlg As New FormCalc
        If StepUp Then
            If StageClear = 3 Then
                Btn4.BackColor = Color.DodgerBlue
                Dim DlgPassWord As New DialogPassWord
                Dim PassWordResult As DialogResult = DlgPassWord.ShowDialog(Me)
                If PassWordResult = DialogResult.OK Then
                    If ComboBoxText = "Euclid" Then
                        ' Stages 4 and 5 show the lecture first. The calculation dialog opens only
                        ' when the lecture returns OK; otherwise the colour reverts.
                        If DialogLecture.ShowDialog(Me) = DialogResult.OK Then
                            MyDlg.ShowDialog(Me)
                            If MyDlg.DialogResult = DialogResult.Cancel And StageClear = 3 Then
                                Btn4.BackColor = Color.DeepSkyBlue
                            End If
                        Else
                            Btn4.BackColor = Color.DeepSkyBlue
                        End If
                    Else
                        MsgBox("パスワードが違います。", MsgBoxStyle.OkOnly, "無許可")
                        Btn4.BackColor = Color.DeepSkyBlue
                    End If
                Else
                    Btn4.BackColor = Color.DeepSkyBlue
                End If
            End If
        Else
            Btn4.BackColor = Color.DodgerBlue
            ' The stage opens only when the lecture returns OK; the colour is reset either way.
            If DialogLecture.ShowDialog(Me) = DialogResult.OK Then
                MyDlg.ShowDialog(Me)
            End If
            Btn4.BackColor = Color.DeepSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Same flow as stage 4: it requires StageClear = 4 and its own word, and the lecture comes
    ''' before the calculation.
    ''' </summary>
    Private Sub Btn5_click(sender As Object, e As EventArgs) Handles Btn5.Click
        StageNumber = 5
        Dim MyDlg As New FormCalc
        If StepUp Then
            If StageClear = 4 Then
                Btn5.BackColor = Color.DodgerBlue
                Dim DlgPassWord As New DialogPassWord
                Dim PassWordResult As DialogResult = DlgPassWord.ShowDialog(Me)
                'パスワード
                If PassWordResult = DialogResult.OK Then
                    If ComboBoxText = "Archimedes" Then
                        If DialogLecture.ShowDialog(Me) = DialogResult.OK Then
                            MyDlg.ShowDialog(Me)
                            If MyDlg.DialogResult = DialogResult.Cancel And StageClear = 4 Then
                                Btn5.BackColor = Color.DeepSkyBlue
                            End If
                        Else
                            Btn5.BackColor = Color.DeepSkyBlue
                        End If
                    Else
                        MsgBox("パスワードが違います。", MsgBoxStyle.OkOnly, "無許可")
                        Btn5.BackColor = Color.DeepSkyBlue
                    End If
                Else
                    Btn5.BackColor = Color.DeepSkyBlue
                End If
            End If
        Else
            Btn5.BackColor = Color.DodgerBlue
            If DialogLecture.ShowDialog(Me) = DialogResult.OK Then
                MyDlg.ShowDialog(Me)
            End If
            Btn5.BackColor = Color.DeepSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Same flow as stage 2, but it requires StageClear = 5 and its own word.
    ''' </summary>
    Private Sub Btn6_click(sender As Object, e As EventArgs) Handles Btn6.Click
        StageNumber = 6
        Dim MyDlg As New FormCalc
        If StepUp Then
            If StageClear = 5 Then
                Btn6.BackColor = Color.DodgerBlue
                Dim DlgPassWord As New DialogPassWord
                Dim PassWordResult As DialogResult = DlgPassWord.ShowDialog(Me)
                'パスワード
                If PassWordResult = DialogResult.OK Then
                    If ComboBoxText = "Eratosthenes" Then
                        MyDlg.ShowDialog(Me)
                        If MyDlg.DialogResult = DialogResult.Cancel And StageClear = 5 Then
                            Btn6.BackColor = Color.DeepSkyBlue
                        End If
                    Else
                        MsgBox("パスワードが違います。", MsgBoxStyle.OkOnly, "無許可")
                        Btn6.BackColor = Color.DeepSkyBlue
                    End If
                Else
                    Btn6.BackColor = Color.DeepSkyBlue
                End If
            End If
        Else
            Btn6.BackColor = Color.DodgerBlue
            MyDlg.ShowDialog(Me)
            Btn6.BackColor = Color.DeepSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Same flow as stage 2, but it requires StageClear = 6 and its own word.
    ''' </summary>
    Private Sub Btn7_click(sender As Object, e As EventArgs) Handles Btn7.Click
        StageNumber = 7
        Dim MyDlg As New FormCalc
        If StepUp Then
            If StageClear = 6 Then
                Btn7.BackColor = Color.DodgerBlue
                Dim DlgPassWord As New DialogPassWord
                Dim PassWordResult As DialogResult = DlgPassWord.ShowDialog(Me)
                'パスワード
                If PassWordResult = DialogResult.OK Then
                    If ComboBoxText = "Seki" Then
                        MyDlg.ShowDialog(Me)
                        If MyDlg.DialogResult = DialogResult.Cancel And StageClear = 6 Then
                            Btn7.BackColor = Color.DeepSkyBlue
                        End If
                    Else
                        MsgBox("パスワードが違います。", MsgBoxStyle.OkOnly, "無許可")
                        Btn7.BackColor = Color.DeepSkyBlue
                    End If
                Else
                    Btn7.BackColor = Color.DeepSkyBlue
                End If
            End If
        Else
            Btn7.BackColor = Color.DodgerBlue
            MyDlg.ShowDialog(Me)
            Btn7.BackColor = Color.DeepSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Same flow as stage 2, but it requires StageClear = 7 and its own word.
    ''' </summary>
    Private Sub Btn8_click(sender As Object, e As EventArgs) Handles Btn8.Click
        StageNumber = 8
        Dim MyDlg As New FormCalc
        If StepUp Then
            If StageClear = 7 Then
                Btn8.BackColor = Color.DodgerBlue
                Dim DlgPassWord As New DialogPassWord
                Dim PassWordResult As DialogResult = DlgPassWord.ShowDialog(Me)
                'パスワード
                If PassWordResult = DialogResult.OK Then
                    If ComboBoxText = "Descartes" Then
                        MyDlg.ShowDialog(Me)
                        If MyDlg.DialogResult = DialogResult.Cancel And StageClear = 7 Then
                            Btn8.BackColor = Color.DeepSkyBlue
                        End If
                    Else
                        MsgBox("パスワードが違います。", MsgBoxStyle.OkOnly, "無許可")
                        Btn8.BackColor = Color.DeepSkyBlue
                    End If
                Else
                    Btn8.BackColor = Color.DeepSkyBlue
                End If
            End If
        Else
            Btn8.BackColor = Color.DodgerBlue
            MyDlg.ShowDialog(Me)
            Btn8.BackColor = Color.DeepSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Same flow as stage 2 for the final stage, requiring StageClear = 8. A StageClear of 9
    ''' therefore leaves every stage button unresponsive in step-up mode.
    ''' </summary>
    Private Sub Btn9_click(sender As Object, e As EventArgs) Handles Btn9.Click
        StageNumber = 9
        Dim MyDlg As New FormCalc
        If StepUp Then
            If StageClear = 8 Then
                Btn9.BackColor = Color.DodgerBlue
                Dim DlgPassWord As New DialogPassWord
                Dim PassWordResult As DialogResult = DlgPassWord.ShowDialog(Me)
                'パスワード
                If PassWordResult = DialogResult.OK Then
                    If ComboBoxText = "Gauss" Then
                        MyDlg.ShowDialog(Me)
                        If MyDlg.DialogResult = DialogResult.Cancel And StageClear = 8 Then
                            Btn9.BackColor = Color.DeepSkyBlue
                        End If
                    Else
                        MsgBox("パスワードが違います。", MsgBoxStyle.OkOnly, "無許可")
                        Btn9.BackColor = Color.DeepSkyBlue
                    End If
                Else
                    Btn9.BackColor = Color.DeepSkyBlue
                End If
            End If
        Else
            Btn9.BackColor = Color.DodgerBlue
            MyDlg.ShowDialog(Me)
            Btn9.BackColor = Color.DeepSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Testing the left-button bit with And also accepts presses where another button is held at
    ''' the same time.
    ''' </summary>
    Private Sub FormMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        '左ボタンが押されている時
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            'クリック位置を記憶する
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' Moves the form by the pointer's displacement from the stored offset. For example, a press at
    ''' (10, 10) followed by a move to (15, 12) shifts the form 5 pixels right and 2 down, which
    ''' puts the pointer back at offset (10, 10).
    ''' </summary>
    Private Sub FormMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        '左ボタンが押されている時
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            'フォーム移動
            Me.Left = Me.Left + (e.X - mousePoint.X)
            Me.Top = Me.Top + (e.Y - mousePoint.Y)
        End If
    End Sub

    ''' <summary>
    ''' Reads the mode from My.Settings rather than the shared StepUp variable. The two are kept
    ''' equal by the mode menu handlers.
    ''' </summary>
    Private Sub 閉じるToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 閉じるToolStripMenuItem.Click
        'フォームを閉じる
        If My.Settings.StepUp = False Then
            'フリーパスのとき成績クリア
            ScoreClear()
        End If
        ' In free-pass mode the scores were cleared before closing, so results from that mode are
        ' not kept.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each style handler sets the shared colours and Style, checks only its own menu item, and
    ''' stores all three values in My.Settings so the next load restores them.
    ''' </summary>
    Private Sub mi黒板風_Click(sender As Object, e As EventArgs) Handles mi黒板風.Click
        '黒板風
        FormColor = Color.DarkGreen
        StringsColor = Color.White
        Style = 2
        Me.mi標準.Checked = False
        Me.mi黒板風.Checked = True
        Me.miホワイトボード風.Checked = False
        My.Settings.FormColor = FormColor
        My.Settings.StringsColor = StringsColor
        My.Settings.Style = Style
    End Sub

    ''' <summary>
    ''' Whiteboard style uses a white background with the system text colour. Style 3 matches the
    ''' Load mapping.
    ''' </summary>
    Private Sub miホワイトボード風_Click(sender As Object, e As EventArgs) Handles miホワイトボード風.Click
        FormColor = Color.White
        StringsColor = SystemColors.ControlText
        Style = 3
        Me.mi標準.Checked = False
        Me.mi黒板風.Checked = False
        Me.miホワイトボード風.Checked = True
        My.Settings.FormColor = FormColor
        My.Settings.StringsColor = StringsColor
        My.Settings.Style = Style
    End Sub

    ''' <summary>
    ''' Standard style uses the system control colours. Style 1 matches the Load mapping.
    ''' </summary>
    Private Sub mi標準_Click(sender As Object, e As EventArgs) Handles mi標準.Click
        FormColor = SystemColors.Control
        StringsColor = SystemColors.ControlText
        Style = 1
        Me.mi標準.Checked = True
        Me.mi黒板風.Checked = False
        Me.miホワイトボード風.Checked = False
        My.Settings.FormColor = FormColor
        My.Settings.StringsColor = StringsColor
        My.Settings.Style = Style
    End Sub

    ''' <summary>
    ''' Updates both the stored setting and the shared Sound flag so the change applies without
    ''' restarting.
    ''' </summary>
    Private Sub SoundOn_Click(sender As Object, e As EventArgs) Handles SoundOn.Click
        'サウンドon
        Me.SoundOn.Checked = True
        Me.SoundOff.Checked = False
        My.Settings.Sound = True
        Sound = True
    End Sub

    ''' <summary>
    ''' Mirror of SoundOn. Exactly one of the two items stays checked.
    ''' </summary>
    Private Sub SoundOff_Click(sender As Object, e As EventArgs) Handles SoundOff.Click
        'サウンド off
        Me.SoundOff.Checked = True
        Me.SoundOn.Checked = False
        My.Settings.Sound = False
        Sound = False
    End Sub

    ''' <summary>
    ''' Acts only when switching from free-pass mode. Clicking it while already in step-up mode
    ''' changes nothing.
    ''' </summary>
    Private Sub miStepUp_Click(sender As Object, e As EventArgs) Handles miStepUp.Click
        ' ステップ アップ
        If Not StepUp Then
            'ノーパスからステップアップ
            With My.Forms.DialogMsgBox
                .Text = "確認"
                .LblMessage.Text = "「今回の成績」は消去されます。" + vbCrLf + "いいですか？"
                .Tag = "Exclamation"
            End With
            ' The My.Forms default instance of DialogMsgBox is reused, so its caption, message and
            ' Tag are set each time before it is shown. Any result other than OK leaves the mode
            ' and scores unchanged.
            Dim md As DialogResult = My.Forms.DialogMsgBox.ShowDialog(Me)
            If md = DialogResult.OK Then
                Me.miStepUp.Checked = True
                StepUp = True
                My.Settings.StepUp = True
                Me.miFreePass.Checked = False
                ' StageClear is not reset here, so the stage sequence resumes from the stored
                ' StageClear.
                ScoreClear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching to free-pass mode asks the same confirmation, then unlocks every stage and resets
    ''' progress as well as scores.
    ''' </summary>
    Private Sub miFreePass_Click(sender As Object, e As EventArgs) Handles miFreePass.Click
        'ノーパス
        If StepUp Then
            'パスからノーパスへ
            With My.Forms.DialogMsgBox
                .Text = "確認"
                .LblMessage.Text = "「今回の成績」は消去されます。" + vbCrLf + "いいですか？"
                .Tag = "Exclamation"
            End With
            Dim md As DialogResult = My.Forms.DialogMsgBox.ShowDialog(Me)
            If md = DialogResult.OK Then
                Me.miFreePass.Checked = True
                StepUp = False
                My.Settings.StepUp = False
                Me.miStepUp.Checked = False
                Dim aBtns() As Button = {Me.Btn1, Me.Btn2, Me.Btn3, _
                             Me.Btn4, Me.Btn5, Me.Btn6, _
                                 Me.Btn7, Me.Btn8, Me.Btn9}

                For i As Integer = 0 To 8
                    Me.Controls.Add(aBtns(i))
                Next

                ' All nine buttons lose their cleared highlight, because the stage progress is
                ' reset just below.
                For i As Integer = 0 To 8
                    aBtns(i).BackColor = Color.DeepSkyBlue
                Next
                '全メニュー解放
                StageClear = 0
                ' Both the shared variable and the stored setting are zeroed, so a later switch
                ' back to step-up mode starts again at stage 1.
                My.Settings.StageClear = 0
                ScoreClear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Zeroes the nine stored score settings. It is called on closing in free-pass mode and on each
    ''' confirmed mode switch.
    ''' </summary>
    Private Sub ScoreClear()
        My.Settings.KnowledgeScore = 0
        My.Settings.AddScore = 0
        My.Settings.ChangingSubToAddScore = 0
        My.Settings.NonBracketsEqScore = 0
        My.Settings.CalcNonBracketsScore = 0
        My.Settings.MltScore = 0
        My.Settings.PowerScore = 0
        My.Settings.DivScore = 0
        My.Settings.FourRulesScore = 0
    End Sub

    ''' <summary>
    ''' Opens the operating manual PDF from the Parts folder beside the executable in the Browser
    ''' form's WebBrowser control. Show is modeless, so the menu stays usable.
    ''' </summary>
    Private Sub 操作説明AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 操作説明AToolStripMenuItem.Click
        With My.Forms.Browser
            .WebBrowser1.Url = New _
               System.Uri(Application.StartupPath & "\Parts\正負の数指南操作説明書.pdf")
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' The About box is shown modally and then disposed. My.Forms creates a fresh default instance
    ''' the next time it is accessed.
    ''' </summary>
    Private Sub バージョン情報AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョン情報AToolStripMenuItem.Click
        With My.Forms.AboutBox1
            .ShowDialog(Me)
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' A new FormScore is created for each request and disposed after its modal display, so every
    ''' view reflects the current settings.
    ''' </summary>
    Private Sub 今回の成績RToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 今回の成績RToolStripMenuItem.Click
        Dim MyDlg As New FormScore
        MyDlg.ShowDialog(Me)
        MyDlg.Dispose()
    End Sub


End Class
