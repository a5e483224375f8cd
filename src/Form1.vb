''' <summary>
''' Clears both text boxes, then lists the questions of a new GetQuesMult in TextBox1 and its
''' answers in TextBox2, one per line.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TextBox1.Text = ""
        TextBox2.Text = ""
        Dim gQ As New GetQuesMult
        Dim ansQ() As String = gQ.ResultQuestion()

        For Each qT As String In ansQ
            ' Setting SelectedText inserts at the caret and moves the caret past the new text, so
            ' the lines append in order.
            TextBox1.SelectedText = qT & vbCrLf
        Next
        Dim ansA() As String = gQ.ResultAnswer
        For Each aT As String In ansA
            TextBox2.SelectedText = aT & vbCrLf

        Next
    End Sub
End Class
