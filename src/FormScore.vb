''' <summary>
''' Lists each stage's saved score as one line of text, pairing every stage name with its setting by
''' position.
''' </summary>
Public Class FormScore
    Private Sub FormScore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One line a stage, named as on FormMain's buttons.
        Dim names = {"知識", "加法", "減法を加法になおす", "(　)のない式にする", "(　)のない式の計算", "乗法", "累乗", "除法", "四則混合算"}
        With My.Settings
            ' This order must match names, since Zip pairs by position and drops any stage left
            ' without a score.
            Dim scores = {.KnowledgeScore, .AddScore, .ChangingSubToAddScore, .NonBracketsEqScore,
                .CalcNonBracketsScore, .MltScore, .PowerScore, .DivScore, .FourRulesScore}
            LblScore.Text = String.Join(vbCrLf, names.Zip(scores, Function(n, s) n & "　" & s & "点"))
        End With
    End Sub
End Class
