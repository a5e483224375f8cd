' Builds twenty integer division problems with exact quotients, each operand shown with an
' explicit sign in brackets, and keeps the answers in a parallel list. Shuffle then applies the
' same swaps to both lists.
Option Strict On
Option Explicit On
Option Infer On
Public Class GetQuesDiv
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
        Dim No As Integer = 0
        Do
            Dim num1 As Integer = 0
            Dim n As Integer = cRnd.Next(0, 10)
            While num1 = 0
                ' The divisor is ±2 to ±9; its sign comes from n, which is drawn once before the
                ' loop.
                num1 = CType(Math.Pow(-1, n) * cRnd.Next(2, 10), Integer)
            End While
            Dim Bnum1 As String = SignAdd(num1.ToString)

            Dim num2 As Integer = 1
            n = cRnd.Next(0, 10)
            ' Retries until the dividend is not 1, is a multiple of num1 and gives abs(quotient) <
            ' 10. The sign stays fixed by n, and only the 1..81 magnitude is redrawn. For example,
            ' num1=-4 and num2=28 give "(+28)÷(-4)=" with the answer "-7".
            While (Not (num2 = 1) And num2 Mod num1 = 0 And Math.Abs(num2 \ num1) < 10) = False
                num2 = CType(Math.Pow(-1, n) * cRnd.Next(1, 82), Integer)
            End While

            Dim Bnum2 As String = SignAdd(num2.ToString)
            Dim q As String = "(" & Bnum2 & ")" & "÷" & "(" & Bnum1 & ")="
            Question.Add(q)
            ' Integer division is exact here because the loop guaranteed that num2 Mod num1 = 0.
            Answer.Add((num2 \ num1).ToString)

            No = No + 1
        Loop While No <= QC - 1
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
    ''' <summary>
    ''' Adds "+" in front of non-negative text, so "7" becomes "+7"; the caller adds the brackets.
    ''' </summary>
    Private Function SignAdd(N As String) As String
        If Not N.StartsWith("-") Then
            N = "+" & N
        End If
        Return N

    End Function

End Class
