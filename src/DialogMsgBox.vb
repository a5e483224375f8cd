Public Class DialogMsgBox
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogMsgBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tag "Exclamation" puts the exclamation icon beside the message; any other Tag shows none.
        ' It speaks for this showing only, since the default instance serves the next caller too.
        PictureBox1.Visible = (CStr(Me.Tag) = "Exclamation")
        Me.Tag = Nothing
        If PictureBox1.Visible Then PictureBox1.Image = SystemIcons.Exclamation.ToBitmap
        LblMessage.Left = If(PictureBox1.Visible, PictureBox1.Right + 10, PictureBox1.Left)
        ' The dialog fits the message; the buttons are anchored to the bottom right.
        Me.ClientSize = New Size(Math.Max(LblMessage.Right, TableLayoutPanel1.Width) + 20,
                                 LblMessage.Bottom + TableLayoutPanel1.Height + 24)
    End Sub
End Class
