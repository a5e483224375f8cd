''' <summary>
''' Offers a fixed list of names in a combo box and, on OK, copies the chosen text into the shared
''' ComboBoxText. Cancel leaves ComboBoxText unchanged. The dialog opens to the right of FormMain,
''' and when moved it keeps its owner flush against its left edge.
''' </summary>
Public Class DialogPassWord
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
        ComboBoxText = ComboBox1.Text
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogPassWord_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(FormMain.Left + FormMain.Width, FormMain.Top)
        With ComboBox1.Items
            .Add("Archimedes")
            .Add("Descartes")
            .Add("Eratosthenes")
            .Add("Euclid")
            .Add("Gauss")
            .Add("Galois")
            .Add("Newton")
            .Add("Pascal")
            .Add("Pythagoras")
            .Add("Seki")
            .Add("Thales")
        End With
        ' The first name is preselected, so pressing OK without choosing returns "Archimedes".
        ComboBox1.Text = ComboBox1.GetItemText(ComboBox1.Items(0))
    End Sub

    Private Sub DialogPassWord_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Load also raises Move when it sets Location, so the Visible check keeps that initial
        ' placement from shifting the owner.
        If Me.Visible = True Then
            Me.Owner.Location = New Point(Me.Left - Me.Owner.Width, Me.Top)
        End If
    End Sub
End Class
