' Shows a lecture text for the current stage, sizes itself around that text, and sits flush
' against the right edge of its owner. When the form or its label is dragged, the dialog moves and
' carries the owner with it, so the two stay side by side. MousePoint holds the press position
' that MouseMove uses as its drag offset.
Imports System.IO

Public Class DialogLecture
    Private MousePoint As Point

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogLecture_Load(sender As Object, e As EventArgs) Handles Me.Load
        If StageNumber = 4 Then
            ' For stages 4 and 5 the label is filled with a whole text file from the Parts folder
            ' beside the executable; any other stage keeps the label's designed text.
            Dim tr = New StreamReader(Application.StartupPath & "\Parts\括弧をはずした式.txt")
            LblMessage.Text = tr.ReadToEnd
            tr.Close()
        End If

        If StageNumber = 5 Then
            Dim tr = New StreamReader(Application.StartupPath & "\Parts\括弧のない式の計算.txt")
            LblMessage.Text = tr.ReadToEnd
            tr.Close()
        End If

        Me.BackColor = FormColor
        Me.ForeColor = StringsColor
        ' Me.Owner must be set before showing this dialog, or this line throws.
        Me.Location = New Point(Me.Owner.Left + Me.Owner.Width, Me.Owner.Top)


        ' Sizing runs after the text is loaded, so it uses the label's current bounds: a label at
        ' Y=10 with height 200 gives a form height of 260 and an OK button top of 220.
        Me.Height = LblMessage.Location.Y + LblMessage.Height + 50
        Me.Width = LblMessage.Width + 50
        Me.OK_Button.Location = New Point(Me.Width - Me.OK_Button.Width - 10, LblMessage.Location.Y + LblMessage.Height + 10)
    End Sub

    Private Sub DialogLecture_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown, LblMessage.MouseDown
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            MousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub DialogLecture_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove, LblMessage.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' Coordinates are relative to the pressed control, so pressing at X=30 and moving to
            ' X=45 shifts the form 15 pixels right.
            Me.Left += (e.X - MousePoint.X)
            Me.Top += (e.Y - MousePoint.Y)
            '親フォームを移動
            Me.Owner.Location = New Point(Me.Left - Owner.Width, Me.Top)
        End If
    End Sub
End Class
