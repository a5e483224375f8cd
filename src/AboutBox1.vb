Public Class AboutBox1
    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Title, version and copyright come from the assembly's attributes (part.vbproj).
        With My.Application.Info
            Me.Text = .Title & " のバージョン情報"
            LabelProductName.Text = .Title
            LabelVersion.Text = "バージョン " & .Version.ToString
            LabelCopyright.Text = .Copyright
        End With
    End Sub
End Class
