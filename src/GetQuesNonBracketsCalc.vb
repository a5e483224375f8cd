''' <summary>
''' Builds twelve sum questions of two to four signed integers written without brackets, each paired
''' with its answer, when an instance is created. The constructor runs GetQuestion, which fills the
''' parallel Question and Answer lists. It then swaps one randomly picked question for a copy with
''' one term set to zero, and calls Shuffle to reorder both lists together. ResultQuestion and
''' ResultAnswer return arrays whose items at the same index belong together.
''' </summary>
Public Class GetQuesNonBracketsCalc

    Dim Question As New List(Of String)
    Dim Answer As New List(Of String)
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

#Region "1問作成"

    Private Sub GetQuestion()
        Dim Q As Integer              '何番目の問題か
        Dim Mark As Integer
        Dim A As Integer
        Dim B As Integer
        Dim C As Integer
        Dim D As Integer
        Dim Num1 As String
        Dim Num2 As String
        Dim Num3 As String
        Dim Num4 As String
        Dim M As String
        Dim SignNum As Integer

        For Q = 0 To QC - 1

            ' Math.Pow(-1, n) with n from 0 to 9 gives +1 or -1 with equal odds, so each term's
            ' sign is a fair coin.
            SignNum = Math.Pow(-1, cRnd.Next(0, 10))
            A = SignNum * cRnd.Next(1, 12)
            SignNum = Math.Pow(-1, cRnd.Next(0, 10))
            ' Once a term is 10 or 11, every later term is drawn from 1 to 9, so at most one term
            ' exceeds 9; negative terms of 10 or 11 do not trigger this.
            If A > 9 Then
                B = SignNum * cRnd.Next(1, 10)     'プラスマイナス
            Else
                B = SignNum * cRnd.Next(1, 12)
            End If
            SignNum = Math.Pow(-1, cRnd.Next(0, 10))
            If A > 9 Or B > 9 Then
                C = SignNum * cRnd.Next(1, 10)
            Else
                C = SignNum * cRnd.Next(1, 12)
            End If
            SignNum = Math.Pow(-1, cRnd.Next(0, 10))
            If A > 9 Or B > 9 Or C > 9 Then D = SignNum * cRnd.Next(1, 10) _
            Else D = SignNum * cRnd.Next(1, 12)

            ' The first term has no plus sign, while SignAdd gives each later term an explicit
            ' sign so the parts can be concatenated directly.
            Num1 = A
            Num2 = SignAdd(B)
            Num3 = SignAdd(C)
            Num4 = SignAdd(D)

            ' 0–1 gives two terms (20%), 2–4 three terms (30%), 5–9 four terms (50%).
            Select Case cRnd.Next(0, 10)
                Case 0, 1
                    If A > 0 And B > 0 Then A = -A : Num1 = A     '+で始まらなくする。
                    Question.Add(Num1 & Num2 & "=")
                    Answer.Add(A + B)
                Case 2, 3, 4
                    ' B is negative after this, so Num2 needs no SignAdd.
                    If A > 0 And B > 0 And C > 0 Then B = -B : Num2 = B
                    Question.Add(Num1 & Num2 & Num3 & "=")
                    Answer.Add(A + B + C)
                Case 5, 6, 7, 8, 9
                    ' A four-term total beyond ±20 is reduced by negating the largest term (or,
                    ' below -20, the smallest); IndexOf picks the first on ties. Example:
                    ' 11+9+8+5=33 becomes -11+9+8+5=11.
                    If A + B + C + D > 20 Then '合計値が20より大きいとき
                        Dim Terms() As Integer = {A, B, C, D}
                        Dim Extreme As Integer = Terms.Max
                        Mark = Array.IndexOf(Terms, Extreme)
                    ElseIf A + B + C + D < -20 Then
                        Dim Terms() As Integer = {A, B, C, D}
                        Dim Extreme As Integer = Terms.Min
                        Mark = Array.IndexOf(Terms, Extreme)
                    Else
                        GoTo AddQuestion
                    End If

                    Select Case Mark
                        Case 0
                            A = -A : Num1 = A
                        Case 1
                            B = -B : Num2 = SignAdd(B)
                        Case 2
                            C = -C : Num3 = SignAdd(C)
                        Case 3
                            D = -D : Num4 = SignAdd(D)
                    End Select

AddQuestion:
                    Question.Add(Num1 & Num2 & Num3 & Num4 & "=")
                    Answer.Add(A + B + C + D)

            End Select
        Next

        Dim MainMark As Integer
        Dim N_Q As String
        Dim MissNum As Integer
        Dim AddNum() As String
        Dim AddQ As String
        Dim AddA As Integer

        ' One finished question is removed with its answer and rebuilt with one term set to zero,
        ' so the list still holds QC items.
        MainMark = cRnd.Next(0, QC)
        N_Q = Question(MainMark)
        Question.RemoveAt(MainMark)
        Answer.RemoveAt(MainMark)
        ' Marking each sign with @ and dropping a leading @ lets Split yield one signed term per
        ' element: "-7+3-5=" becomes {"-7","+3","-5"}.
        N_Q = N_Q.Replace("-", "@-")
        N_Q = N_Q.Replace("+", "@+")
        N_Q = N_Q.Replace("=", "")
        If N_Q.StartsWith("@") Then N_Q = N_Q.Substring(1)
        AddNum = N_Q.Split("@")
        MissNum = cRnd.Next(0, AddNum.Length)
        ' The first term becomes a bare 0, while later terms keep their sign character, so "+3"
        ' becomes "+0".
        If MissNum = 0 Then : AddNum(MissNum) = "0"
        Else : AddNum(MissNum) = AddNum(MissNum).Substring(0, 1) & "0"
        End If

        For Each M In AddNum
            AddQ = AddQ & M
        Next
        AddQ = AddQ & "="
        Question.Add(AddQ)

        For Each M In AddNum
            ' CInt parses each signed term, including "+0", so the answer is recomputed from the
            ' changed terms: -7+0-5 gives -12.
            AddA = AddA + CInt(M)
        Next
        Answer.Add(AddA)

        ' Shuffling comes last because the zero variant was appended at the end.
        Shuffle()

    End Sub

#End Region

#Region "シャッフル"

    ''' <summary>
    ''' Fisher–Yates shuffle: each pass swaps a random item from the unshuffled front with the last
    ''' unshuffled slot, and applies the same swap to Answer so pairs stay aligned.
    ''' </summary>
    Private Sub Shuffle()
        Dim T As String
        Dim Ran As Integer
        Dim O As String
        Dim NewRandom As New Random
        Dim i As Integer

        For i = 0 To Question.Count - 1

            Ran = NewRandom.Next(0, Question.Count - i)
            T = Question(Ran)
            Question.Item(Ran) = Question(Question.Count - 1 - i)
            Question.Item(Question.Count - 1 - i) = T

            O = Answer(Ran)
            Answer.Item(Ran) = Answer(Question.Count - 1 - i)
            Answer.Item(Question.Count - 1 - i) = O

        Next

    End Sub

    Private Function SignAdd(N As String) As String
        If N.StartsWith("-") = False Then N = "+" & N
        Return N
    End Function

#End Region

End Class
