''' <summary>
''' Builds twelve questions of three bracketed signed integers joined by + or -, when an instance is
''' created. Each is paired with the same expression rewritten without brackets. GetQuestion fills
''' the parallel Question and Answer lists, then Shuffle reorders both together. The stored answer
''' is the simplified expression text, not its numeric value.
''' </summary>
Public Class GetQuesRemoveBrackets

    Dim Question As New List(Of String)
    Dim Answer As New List(Of String)
    Dim QC As Integer = 12    '問題数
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

        '数値をいくつ使うか
        Dim Term1(QC - 1) As Integer
        Dim n As Integer
        ' The first term's size is its row number, 1 to 12.
        For n = 0 To QC - 1
            Term1(n) = n + 1
        Next

        '1からQC+1までの数字を作成し、ランダムに並び替える
        Dim Term2 As Integer() = Enumerable.Range(1, QC + 1).OrderBy(Function(u) System.Guid.NewGuid).ToArray()
        Dim Term3 As Integer() = Enumerable.Range(1, QC + 1).OrderBy(Function(u) System.Guid.NewGuid).ToArray()

        '正、負を決めるため
        Dim PN As Integer
        For i = 0 To QC - 1

            '得られた数値リストを正か負にする
            '50パーでプラスマイナス決定
            PN = cRnd.Next(0, 2)
            ' Raising -1 to 0 or 1 flips each sign with even odds.
            Term1(i) = Math.Pow(-1, PN) * Term1(i)
            PN = cRnd.Next(0, 2)
            Term2(i) = Math.Pow(-1, PN) * Term2(i)
            PN = cRnd.Next(0, 2)
            Term3(i) = Math.Pow(-1, PN) * Term3(i)

            Dim Cha1, Cha2, Cha3 As String
            '負の項は()を付ける'
            '正の項は+記号を付ける
            If Term1(i) < 0 Then
                Cha1 = "(" & CStr(Term1(i)) & ")"
            ElseIf Term1(i) = 0 Then
                Cha1 = CStr(Term1(i))
            Else
                Cha1 = "(" & "+" & CStr(Term1(i)) & ")"
            End If

            If Term2(i) < 0 Then
                Cha2 = "(" & CStr(Term2(i)) & ")"
            Else
                Cha2 = "(" & "+" & CStr(Term2(i)) & ")"
            End If

            If Term3(i) < 0 Then
                Cha3 = "(" & CStr(Term3(i)) & ")"
            Else
                Cha3 = "(" & "+" & CStr(Term3(i)) & ")"
            End If

            '記号の種類を決定
            Dim k As Integer
            Dim SIGN1, SIGN2 As String

            '50パーの確率で記号を選択
            k = cRnd.Next(0, 2)
            If k = 0 Then
                SIGN1 = "+"
            Else
                SIGN1 = "-"
            End If

            k = cRnd.Next(0, 2)
            If k = 0 Then
                SIGN2 = "+"
            Else
                SIGN2 = "-"
            End If

            Dim Ques As String = Cha1 & SIGN1 & Cha2 & SIGN2 & Cha3 & "="

            Question.Add(Ques)

            '()を取り除く
            Ques = Ques.Replace("(", "")
            Ques = Ques.Replace(")", "")

            Ques = Ques.Replace("++", "+")
            Ques = Ques.Replace("--", "+")
            Ques = Ques.Replace("+-", "-")
            Ques = Ques.Replace("-+", "-")
            Ques = Ques.Replace("=", "")

            '先頭が+か調べる。
            If Ques.StartsWith("+") Then
                Ques = Ques.Substring(1)
            End If

            '答えを登録
            Answer.Add(Ques)

        Next

        Shuffle()

    End Sub
#End Region

#Region "シャッフル"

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

#End Region


End Class
