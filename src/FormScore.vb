Public Class FormScore
    Private Sub FormScore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One line a stage, in the order of LblStage and of FormMain's buttons.
        With My.Settings
            LblScore.Text = String.Join(vbCrLf, {.KnowledgeScore, .AddScore, .ChangingSubToAddScore,
                .NonBracketsEqScore, .CalcNonBracketsScore, .MltScore, .PowerScore, .DivScore,
                .FourRulesScore}.Select(Function(s) s & "点"))
        End With
    End Sub
End Class
