''' <summary>The rules the jobs rest on: the question generators and the end of the last stage.</summary>
Public Class RuleTests

    <Theory>
    <MemberData(NameOf(JobTests.Stages), MemberType:=GetType(JobTests))>
    Public Sub Every_question_yields_its_answer(stage As Integer, count As Integer)
        For run = 1 To 25
            ' Index stage minus 2 picks the generator, so stage 2 uses GetQuesAdd and stage 9 uses
            ' GetQuesFourRules; the Object type lets the calls below bind late.
            Dim g As Object = {New GetQuesAdd, New GetQuesChangeSubToAdd, New GetQuesRemoveBrackets, New GetQuesNonBracketsCalc,
                               New GetQuesMult, New GetQuesPower, New GetQuesDiv, New GetQuesFourRules}(stage - 2)
            Dim questions As String() = g.ResultQuestion(), answers As String() = g.ResultAnswer()
            Assert.Equal(count, questions.Length)
            ' Each question is solved independently and must match its answer at the same
            ' position.
            Assert.Equal(questions.Select(Function(q) Solve(stage, q)), answers)
        Next
    End Sub

    <Fact>
    Public Sub Clearing_stage_9_in_step_up_ends_step_up()
        OnUi(Sub()
                 ' Eight stages cleared makes stage 9 the one to run.
                 Dim main = OpenMain(stepUp:=True, stageClear:=8)
                 Dim ended = RunWithPassword(main, 9, "Gauss")
                 Assert.Contains("全ステージすべてクリア", ended)
                 ' Both the in-memory clear count and the saved setting must drop back to 0.
                 Assert.Equal((0, 0), (StageClear, App.Settings.StageClear))
                 Assert.False(StepUp OrElse App.Settings.StepUp)
             End Sub)
    End Sub
End Class
