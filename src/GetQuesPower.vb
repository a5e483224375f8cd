''' <summary>
''' Builds a fixed sequence of twelve questions on powers and signs, each with a numeric answer and
''' a Japanese hint, when an instance is created. GetQuestion appends to Question, Answer and Hint
''' in the same order, so index n of all three lists describes the same question, and the order is
''' not shuffled. Random ranges are narrowed per question to keep answers small. StrConv with
''' VbStrConv.Wide renders digits in hints full-width to match the surrounding text.
''' </summary>
Public Class GetQuesPower

    Dim Question As New List(Of String)
    Dim Answer As New List(Of String)
    Dim Hint As New List(Of String)
    Dim QC As Integer = 12
    Dim cRnd As New Random

    Sub New()
        GetQuestion()
    End Sub

    Function ResultQuestion()
        Return Question.ToArray
    End Function

    Function ResultAnswer()
        Return Answer.ToArray
    End Function

    Function ResultHint()
        Return Hint.ToArray
    End Function

#Region "1問作成"


    Private Sub GetQuestion()

        '1問目
        Dim t As Integer = cRnd.Next(2, 10)
        Dim N As String = CStr(t)

        Question.Add("(" & "-" & N & ")" & "²" & "=")
        '答えの処理（上と同じ数値を２乗）
        Answer.Add(Math.Pow(-t, 2))
        Hint.Add("(  )の中を２回かけます。")

        '2問目
        t = cRnd.Next(2, 10)
        N = CStr(t)
        Question.Add("-" & N & "²" & "=")
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(-Math.Pow(t, 2))
        Hint.Add(StrConv(t.ToString, VbStrConv.Wide, 0) & "を２乗して「－」をつけます。")

        '3問目
        t = cRnd.Next(2, 6)
        Dim S As Integer = cRnd.Next(2, 6)

        N = CStr(t)
        Dim M As String = CStr(S)
        Question.Add(N & "×" & M & "²" & "=")
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(t * Math.Pow(S, 2))
        Hint.Add("２乗が先です。")

        '4問目
        t = cRnd.Next(2, 6)
        ' S depends on t so that t×S never exceeds 10 and the answer is at most 100: t of 5 or 4
        ' allows S up to 2, t = 3 up to 3, and t = 2 up to 5.
        Select Case t
            Case 5
                S = cRnd.Next(1, 3)
            Case 4
                S = cRnd.Next(1, 3)
            Case 3
                S = cRnd.Next(1, 4)
            Case 2
                S = cRnd.Next(1, 6)
        End Select
        N = CStr(t)
        M = CStr(S)
        Question.Add("(" & N & "×" & M & ")" & "²" & "=")
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(Math.Pow((t * S), 2))
        Hint.Add("(　)の中が先です。")

        '5問目
        t = cRnd.Next(1, 4)
        N = CStr(t)
        Dim B As Integer = cRnd.Next(3, 5)
        Select Case B
            Case 3
                Question.Add("(" & "-" & N & ")" & "³" & "=")
            Case 4
                Question.Add("(" & "-" & N & ")" & "⁴" & "=")
        End Select
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(Math.Pow(-t, B))
        Hint.Add("(　)の中を" & StrConv(B.ToString, VbStrConv.Wide, 0) & "乗です")

        '6問目
        t = cRnd.Next(1, 5)
        ' t = 4 is limited to a cube, giving -64 instead of -256.
        If t >= 1 And t <= 3 Then
            B = cRnd.Next(3, 5)
        ElseIf t = 4 Then
            B = 3
        End If
        N = CStr(t)

        Select Case B
            Case 3
                Question.Add("-" & N & "³" & "=")
            Case 4
                Question.Add("-" & N & "⁴" & "=")
        End Select
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(-Math.Pow(t, B))
        Hint.Add(StrConv(t.ToString, VbStrConv.Wide, 0) & "を" & StrConv(B.ToString, VbStrConv.Wide, 0) & "乗して「－」をつけます。")

        '7問目
        S = cRnd.Next(1, 7)
        ' t shrinks as S grows so the answer's size stays at most 81: 9×3² = 81, 3×4² = 48, 2×6² =
        ' 72.
        Select Case S
            Case 1, 2, 3
                t = cRnd.Next(1, 10)
            Case 4
                t = cRnd.Next(1, 4)
            Case 5, 6
                t = 2
        End Select
        N = CStr(t)
        M = CStr(S)

        Question.Add("(" & "-" & N & ")×" & M & "²=")
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(-t * Math.Pow(S, 2))
        Hint.Add(StrConv(S.ToString, VbStrConv.Wide, 0) & "の２乗が先です。")

        '8問目
        t = cRnd.Next(1, 4)
        ' The pairs make t×S equal to 2, 3 or 4, capping the cube at 64.
        Select Case t
            Case 1
                S = cRnd.Next(2, 5)
            Case 2
                S = 2
            Case 3
                S = 1
        End Select
        N = CStr(t)
        M = CStr(S)
        Question.Add("(" & N & "×" & M & ")³=")
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(Math.Pow((t * S), 3))
        Hint.Add("(　)の中が先です。")

        '9問目
        t = cRnd.Next(1, 5)
        S = cRnd.Next(1, 5)
        N = CStr(t)
        M = CStr(S)
        Question.Add(N & "×(" & "-" & M & "²" & ")=")
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(t * (-Math.Pow(S, 2)))
        Hint.Add("－" & StrConv(S.ToString, VbStrConv.Wide, 0) & "を２乗してはいけません。")

        '10問目
        t = cRnd.Next(1, 10)
        S = cRnd.Next(1, 3)
        N = CStr(t)
        M = CStr(S)
        Question.Add("(" & "-" & N & ")" & "×" & "(" & "-" & M & ")³=")
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(-t * Math.Pow(-S, 3))
        Hint.Add("３乗が先です。")

        '11問目
        t = cRnd.Next(2, 4)
        S = cRnd.Next(1, 4)
        N = CStr(t)
        M = CStr(S)
        Question.Add("(" & "-" & N & ")" & "²×" & M & "²=")
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(Math.Pow(-t, 2) * Math.Pow(S, 2))
        Hint.Add("「×」の前は、－" & StrConv(t.ToString, VbStrConv.Wide, 0) & "を２乗・・・。")

        '12問目
        t = cRnd.Next(2, 4)
        S = cRnd.Next(2, 4)
        N = CStr(t)
        M = CStr(S)

        Question.Add("(" & "-" & N & "²)×(" & "-" & M & "²)=")
        '答えの処理（上と同じ数値を２乗。）
        Answer.Add(-Math.Pow(t, 2) * -Math.Pow(S, 2))
        Hint.Add(StrConv(t.ToString, VbStrConv.Wide, 0) & "の２乗に「－」をつけたものに、" & vbCrLf &
                 StrConv(S.ToString, VbStrConv.Wide, 0) & "の２乗に「－」をつけたものをかけます。")

    End Sub

#End Region

End Class
