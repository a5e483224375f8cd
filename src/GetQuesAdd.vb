' Builds twenty signed-integer addition problems on construction, with question and answer strings
' held in two parallel lists. GetQuestion adds three fixed forms (x+0, 0+y, a number plus its
' opposite) and seventeen random pairs. Shuffle then applies the same swaps to both lists, so each
' answer stays at its question's index. ResultQuestion and ResultAnswer return arrays of the
' lists, typed as Object.
Option Strict On
Option Explicit On
Option Infer On
Public Class GetQuesAdd
    Private Question As New List(Of String)
    Private Answer As New List(Of String)

    Private QC As Integer = 20
    Private cRnd As New Random
    Public Sub New()
        GetQuestion()
    End Sub
    Public Function ResultQuestion() As Object
        Return Question.ToArray()
    End Function
    Public Function ResultAnswer() As Object
        Return Answer.ToArray

    End Function

    Private Sub GetQuestion()
        Dim num1 As Integer = Sign() * cRnd.Next(1, 10)

        Dim BNum1 As String = WithBracket(num1)
        Question.Add(BNum1 & "+0=")
        Answer.Add((num1 + 0).ToString)

        Dim num2 As Integer = Sign() * cRnd.Next(1, 10)
        Dim BNum2 As String = WithBracket(num2)
        Question.Add("0+" & BNum2 & "=")
        Answer.Add((0 + num2).ToString)

        num1 = Sign() * cRnd.Next(1, 10)
        num2 = -1 * num1
        BNum1 = WithBracket(num1)
        BNum2 = WithBracket(num2)
        Question.Add(BNum1 & "+" & BNum2 & "=")
        Answer.Add((num1 + num2).ToString)

        ' Runs QC-3 times, here 17, so the total reaches QC.
        For i As Integer = 4 To QC

            num1 = Sign() * cRnd.Next(1, 13)
            ' cnt holds the previous num2. The loop keeps drawing num2 until it differs from cnt,
            ' is not equal to num1 (its opposite is allowed), and gives abs(num1+num2) < 15. For
            ' example, with num1=7 and a previous num2 of -3, the draws 7, -3 and 9 are rejected
            ' and -7 is accepted.
            Dim cnt As Integer = num2
            While Not ((Not (num2 = cnt)) And ((System.Math.Abs(num2) = System.Math.Abs(num1) And num2 = 0 - num1) Or
                (Not (System.Math.Abs(num2) = System.Math.Abs(num1)))) And (System.Math.Abs(num1 + num2)) < 15)
                num2 = Sign() * cRnd.Next(1, 13)

            End While

            BNum1 = WithBracket(num1)
            BNum2 = WithBracket(num2)
            Question.Add(BNum1 & "+" & BNum2 & "=")
            Answer.Add((num1 + num2).ToString)
        Next
        Shuffle()
    End Sub
    Private Sub Shuffle()
        Dim TQ As String
        Dim TA As String
        Dim N As Integer
        Dim cRnd As New Random
        For I As Integer = 0 To Question.Count - 1
            ' This is a Fisher–Yates shuffle: N is drawn from the unfixed prefix 0..Count-1-I and
            ' swapped into slot Count-1-I, and the same N is used for Answer.
            N = cRnd.Next(0, Question.Count - I)
            TQ = Question.Item(N)
            Question.Item(N) = Question.Item(Question.Count - 1 - I)
            Question.Item(Question.Count - 1 - I) = TQ
            TA = Answer.Item(N)
            Answer.Item(N) = Answer.Item(Question.Count - 1 - I)
            Answer.Item(Question.Count - 1 - I) = TA
        Next
    End Sub
    Private Function Sign() As Integer
        ' Computes (-1)^n for n in 0..9; five exponents are even and five odd, so +1 and -1 are
        ' equally likely.
        Return CType(Math.Pow(-1, cRnd.Next(0, 10)), Integer)
    End Function
    ''' <summary>
    ''' Nonzero values get an explicit sign in brackets, so 5 becomes "(+5)" and -5 becomes "(-5)";
    ''' zero stays a bare "0".
    ''' </summary>
    Private Function WithBracket(N As Integer) As String
        Dim BNum1 As String

        If N > 0 Then
            BNum1 = "(+" & N & ")"
        ElseIf N < 0 Then
            BNum1 = "(" & N & ")"
        Else BNum1 = CStr(N)
        End If

        Return BNum1
    End Function
End Class
