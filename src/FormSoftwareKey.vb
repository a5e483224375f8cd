''' <summary>
''' Acts as a key picker: clicking any of the eleven key buttons, or BtnClose, stores that button in
''' the public TenKey field and closes the form.
''' </summary>
Public Class FormSoftwareKey
    Public TenKey As Button
    Private Sub FormSoftwareKey_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim BtnA() As Button = {Btn0, Btn1, Btn2, Btn3, Btn4, Btn5, Btn6, Btn7, Btn8, Btn9, BtnBackSlash}
        For Each BA As Button In BtnA
            AddHandler BA.Click, AddressOf KeyClick
        Next
    End Sub
    Private Sub KeyClick(sender As Button, e As EventArgs)
        TenKey = sender
        Me.Close()
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' BtnClose also sets TenKey, to itself, so closing can be told apart from pressing a digit
        ' or backslash key.
        TenKey = BtnClose
        Me.Close()
    End Sub
End Class
