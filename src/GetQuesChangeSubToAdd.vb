' Builds twelve subtraction problems whose answers rewrite the subtraction as addition of the
' opposite, given as an expression rather than a number. Minuends are 0 to 11 and subtrahends come
' from a shuffled 1 to 13, each with a random sign. Shuffle then reorders both lists with the same
' swaps, so the answers stay aligned with their questions.
Option Strict On
Option Explicit On
Option Infer On
Public Class GetQuesChangeSubToAdd
    Private Question As New List(Of String)
    Private Answer As New List(Of String)

    Private QC As Integer = 12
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
        Dim AR(QC - 1) As Integer
        For K As Integer = 0 To QC - 1
            AR(K) = K

        Next
        ' Makes a random permutation of 1..13 by sorting on fresh GUIDs; only the first QC entries
        ' are used, so a subtrahend is never zero.
        Dim Order() As Integer = Enumerable.Range(1, QC + 1).OrderBy(Function(a) Guid.NewGuid()).ToArray

        For I As Integer = 0 To QC - 1
            Dim n As Integer = cRnd.Next(0, 10)

            ' An odd exponent negates the value. AR(0) stays 0, so one problem always has the
            ' minuend 0.
            AR(I) = CType(Math.Pow(-1, n) * AR(I), Integer)

            n = cRnd.Next(0, 10)
            Order(I) = CType(Math.Pow(-1, n) * Order(I), Integer)
            Dim strAR As String
            If AR(I) < 0 Then
                strAR = "(" & AR(I) & ")"
            ElseIf AR(I) = 0 Then
                strAR = AR(I).ToString
            Else
                strAR = "(+" & AR(I) & ")"
            End If
            Dim strOrder As String
            If Order(I) < 0 Then
                strOrder = "(" & Order(I) & ")"
            Else
                strOrder = "(+" & Order(I) & ")"
            End If
            Question.Add(strAR & "-" & strOrder & "=")
            ' strAR Orderをコピーして反転してつなげる
            If strOrder.Contains("-") Then
                strOrder = strOrder.Replace("-", "+")
            Else
                strOrder = strOrder.Replace("+", "-")
            End If
            Answer.Add(strAR & "+" & strOrder)

        Next
        Shuffle()
    End Sub

    Private Sub Shuffle()
        Dim TQ As String
        Dim TA As String
        Dim N As Integer
        Dim cRnd As New Random
        For I As Integer = 0 To Question.Count - 1
            N = cRnd.Next(0, Question.Count - I)
            TQ = Question.Item(N)
            Question.Item(N) = Question.Item(Question.Count - 1 - I)
            Question.Item(Question.Count - 1 - I) = TQ
            TA = Answer.Item(N)
            Answer.Item(N) = Answer.Item(Question.Count - 1 - I)
            Answer.Item(Question.Count - 1 - I) = TA
        Next
    End Sub
End Class
