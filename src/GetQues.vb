''' <summary>
''' Generates randomized integer arithmetic drills, each paired with its answer as text.
''' GetQuesFourRules builds, once in its constructor, a fixed sequence of eighteen
''' order-of-operations problems with mixed operators, parentheses and squares. Each problem's
''' operands are redrawn with signed random values until its range, sign and divisibility conditions
''' hold. GetQuesMult builds twenty signed multiplication problems, forces one of them to contain a
''' zero factor, and shuffles them. In both classes, index i of the question, answer and (in the
''' first class) hint lists belong together, and callers read them through the Result functions
''' after construction.
''' </summary>
Public Class GetQuesFourRules
    ''' <summary>
    ''' Question, Answer and Hint are parallel lists sharing one index, so every Add to one is
    ''' matched by an Add to the others.
    ''' </summary>
    Private Question As New List(Of String)
    Private Answer As New List(Of String)
    Private Hint As New List(Of String)
    Private QC As Integer = 18
    ''' <summary>
    ''' One generator serves Sign and every draw in GetQuestion.
    ''' </summary>
    Dim cRnd As New Random
    ''' <summary>
    ''' All problems are generated here, so a fresh set needs a new instance.
    ''' </summary>
    Sub New()
        GetQuestion()
    End Sub
    ''' <summary>
    ''' These return arrays copied from the lists; the three arrays line up by index.
    ''' </summary>
    Function ResultQuestion()
        Return Question.ToArray
    End Function
    Function ResultAnswer()
        Return Answer.ToArray
    End Function
    Function ResultHint()
        Return Hint.ToArray
    End Function
    Private Sub GetQuestion()
        ' Starting at 1 makes the first Until test fail, because that test requires a negative
        ' operand, so at least one draw always happens.
        Dim a As Integer = 1
        Dim b As Integer = 1
        Dim c As Integer = 1
        '加法に関しての問題
        Do Until (a < 0 Or b < 0 Or c < 0) And a + b * c >= -30 And a + b * c <= 30
            ' Magnitudes are 2 to 9 because Next's upper bound is exclusive; Sign then picks each
            ' operand's sign.
            a = Sign() * cRnd.Next(2, 10)
            b = Sign() * cRnd.Next(2, 10)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        Dim sA = MakeUp(a)
        Dim sB = MakeUp(b)
        Dim sC = MakeUp(c)
        Question.Add(sA & "+" & sB & "×" & sC & "=")
        ' VB precedence evaluates b * c first, matching the hint, and the Integer result becomes
        ' text as it enters the String list.
        Answer.Add(a + b * c)
        Hint.Add("乗法を先に計算します。")
        '減法に関しての問題
        a = 1
        b = 1
        c = 1
        ' Besides the range check, the three magnitudes must be pairwise distinct, so a draw such
        ' as 3-(-3)×4 is rejected.
        Do Until ((a < 0 Or b < 0 Or c < 0) And a - b * c >= -30 And a - b * c <= 30) And
            Math.Abs(a) <> Math.Abs(b) And
            Math.Abs(b) <> Math.Abs(c) And
            Math.Abs(c) <> Math.Abs(a)
            a = Sign() * cRnd.Next(2, 10)
            b = Sign() * cRnd.Next(2, 10)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        sC = MakeUp(c)
        Question.Add(sA & "-" & sB & "×" & sC & "=")
        Answer.Add(a - b * c)
        Hint.Add("乗法を先に計算します。")
        '除法に関しての問題
        a = 1
        b = 1
        c = 1
        ' b Mod c = 0 makes the integer division exact, and b can reach 24 to allow more divisible
        ' pairs. Example: a=-5, b=12, c=-4 prints (-5)+12÷(-4)= with answer -8.
        Do Until ((a < 0 Or b < 0 Or c < 0) And b Mod c = 0 And a + b \ c >= -20 And a + b \ c <= 20) And
            Math.Abs(a) <> Math.Abs(b) And
            Math.Abs(b) <> Math.Abs(c) And
            Math.Abs(c) <> Math.Abs(a)
            a = Sign() * cRnd.Next(2, 10)
            b = Sign() * cRnd.Next(2, 25)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        sC = MakeUp(c)
        Question.Add(sA & "+" & sB & "÷" & sC & "=")
        Answer.Add(a + b \ c)
        Hint.Add("除法を先に計算します。")
        a = 1
        b = 1
        c = 1
        Do Until ((a < 0 Or b < 0 Or c < 0) And b Mod c = 0 And a - b \ c >= -20 And a - b \ c <= 20) And
            Math.Abs(a) <> Math.Abs(b) And
            Math.Abs(b) <> Math.Abs(c) And
            Math.Abs(c) <> Math.Abs(a)
            a = Sign() * cRnd.Next(2, 10)
            b = Sign() * cRnd.Next(2, 25)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        sC = MakeUp(c)
        Question.Add(sA & "-" & sB & "÷" & sC & "=")
        Answer.Add(a - b \ c)
        Hint.Add("除法を先に計算します。")
        a = 1
        b = 1
        c = 1

        '乗法と加法に関する問題
        Do Until ((a < 0 Or b < 0 Or c < 0) And a * b + c <= 30 And a * b + c >= -30) And
          Math.Abs(a) <> Math.Abs(b) And
          Math.Abs(b) <> Math.Abs(c) And
          Math.Abs(c) <> Math.Abs(a)

            a = Sign() * cRnd.Next(2, 10)
            b = Sign() * cRnd.Next(2, 10)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        sC = MakeUp(c)
        Question.Add(sA & "×" & sB & "+" & sC & "=")
        Answer.Add(a * b + c)
        Hint.Add("乗法を先に計算します。")
        '乗法と減法に関する問題
        a = 1
        b = 1
        c = 1
        Do Until ((a < 0 Or b < 0 Or c < 0) And a * b - c <= 30 And a * b - c >= -30) And
          Math.Abs(a) <> Math.Abs(b) And
          Math.Abs(b) <> Math.Abs(c) And
          Math.Abs(c) <> Math.Abs(a)

            a = Sign() * cRnd.Next(2, 10)
            b = Sign() * cRnd.Next(2, 10)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        sC = MakeUp(c)
        Question.Add(sA & "×" & sB & "-" & sC & "=")
        Answer.Add(a * b - c)
        Hint.Add("乗法を先に計算します。")
        '除法と加法に関する問題
        a = 1
        b = 1
        c = 1
        ' Here a is the dividend, so a Mod b = 0 is required. Since a stays below 10 while b can
        ' reach 24, only draws with |b| smaller than |a| pass; for example a=-8, b=2, c=3 gives
        ' -8÷2+3 = -1.
        Do Until ((a < 0 Or b < 0 Or c < 0) And a Mod b = 0 And a \ b + c >= -20 And a \ b + c <= 20) And
         Math.Abs(a) <> Math.Abs(b) And
         Math.Abs(b) <> Math.Abs(c) And
         Math.Abs(c) <> Math.Abs(a)
            a = Sign() * cRnd.Next(2, 10)
            b = Sign() * cRnd.Next(2, 25)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        sC = MakeUp(c)
        Question.Add(sA & "÷" & sB & "+" & sC & "=")
        Answer.Add(a \ b + c)
        Hint.Add("除法を先に計算します。")
        '除法と減法に関する問題
        a = 1
        b = 1
        c = 1
        Do Until ((a < 0 Or b < 0 Or c < 0) And a Mod b = 0 And a \ b - c >= -20 And a \ b - c <= 20) And
            Math.Abs(a) <> Math.Abs(b) And
            Math.Abs(b) <> Math.Abs(c) And
            Math.Abs(c) <> Math.Abs(a)
            a = Sign() * cRnd.Next(2, 10)
            b = Sign() * cRnd.Next(2, 25)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        sC = MakeUp(c)
        Question.Add(sA & "÷" & sB & "-" & sC & "=")
        Answer.Add(a \ b - c)
        Hint.Add("除法を先に計算します。")
        '同符号の括弧開き
        a = 1
        b = 1
        c = 1
        ' c's magnitude is drawn from 0 to 9, but both branches need c nonzero, and the sum must
        ' be 1 to 9 in size. Either b is negative, or a positive b is outweighed by a negative c.
        Do Until ((b > 0 And c < 0 And Math.Abs(b) < Math.Abs(c)) Or (b < 0 And (c > 0 Or c < 0))) And
            Math.Abs(b + c) <= 9 And
            Math.Abs(b + c) > 0
            b = Sign() * cRnd.Next(2, 10)
            c = Sign() * cRnd.Next(0, 10)
        Loop
        ' a is drawn after b and c so it can avoid their magnitudes; its start value 1 fails a <>
        ' 1 and forces a draw.
        Do Until a <> 1 And
            Math.Abs(a) <> Math.Abs(b) And
            Math.Abs(a) <> Math.Abs(c)
            a = Sign() * cRnd.Next(2, 10)
        Loop
        sA = CStr(a)
        sB = CStr(b)
        ' The bracket prints b and c back to back, so a positive c needs an explicit plus; for
        ' example b=-3, c=5 prints (-3+5).
        If c > 0 Then
            sC = "+" & CStr(c)
        Else
            sC = CStr(c)
        End If
        Question.Add(sA & "×" & "(" & sB & sC & ")=")
        Answer.Add(a * (b + c))
        Hint.Add("(  )の中を先に計算します。")
        a = 1
        b = 1
        c = 1
        '絶対値2つの差が1でない＆同符号どちらかが1と等しい＆符号が一致

        Do Until (b + c <> 0 And Math.Abs(b + c) <> 1) And
                     Math.Abs(b) <> Math.Abs(c) And
                     ((b > 0 And c < 0 And Math.Abs(b) < Math.Abs(c)) Or (b < 0 And (c < 0 Or c > 0)))
            b = Sign() * cRnd.Next(2, 10)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        ' a (magnitude 2 to 36) must be an exact multiple of b+c, with a quotient at most 9 in
        ' size. Example: b=-2, c=-4 gives -6, and a=18 yields 18÷(-2-4) = -3.
        Do Until a <> 1 And
            a Mod (b + c) = 0 And a \ (b + c) >= -9 And a \ (b + c) <= 9 And
            Math.Abs(a) <> Math.Abs(b) And
            Math.Abs(c) <> Math.Abs(a)
            a = Sign() * cRnd.Next(2, 37)
        Loop
        sA = CStr(a)
        sB = CStr(b)
        If c > 0 Then
            sC = "+" & CStr(c)
        Else
            sC = CStr(c)
        End If
        Question.Add(sA & "÷" & "(" & sB & sC & ")=")
        Answer.Add(a \ (b + c))
        Hint.Add("(  )の中を先に計算します。")
        a = 1
        b = 1
        c = 1
        '絶対値2つの差が1でない&どちらかが1と等しい&符号が一致
        Do Until (a + b <> 0 And Math.Abs(a + b) <> 1 And Math.Abs(a + b) <= 9) And
             Math.Abs(a) <> Math.Abs(b) And
             ((a > 0 And b < 0 And Math.Abs(a) < Math.Abs(b)) Or (a < 0 And (b > 0 Or b < 0)))
            a = Sign() * cRnd.Next(2, 10)
            b = Sign() * cRnd.Next(2, 10)
        Loop
        Do Until c <> 1 And Math.Abs(c) <= 9 And Math.Abs(c) <> Math.Abs(a) And Math.Abs(c) <> Math.Abs(b)
            c = Sign() * cRnd.Next(2, 10)
        Loop
        sA = CStr(a)
        If b > 0 Then
            sB = "+" & CStr(b)
        Else
            sB = CStr(b)
        End If
        ' A negative multiplier after the bracket is parenthesized, as in (-7+3)×(-2).
        If c > 0 Then
            sC = CStr(c)
        Else
            sC = "(" & CStr(c) & ")"
        End If
        Question.Add("(" & sA & sB & ")" & "×" & sC & "=")
        Answer.Add((a + b) * c)
        Hint.Add("(  )の中を先に計算します。")
        '同符号の同じ符号に6の倍数
        a = 1
        b = 1
        c = 1
        ' The bracket sum must be a nonzero multiple of 6, so the divisor search below has the
        ' magnitudes 2, 3 and 6 that divide it.
        Do Until (a + b <> 0 And Math.Abs(a + b) <> 1 And Math.Abs(a + b) Mod 6 = 0) And
        Math.Abs(a) <> Math.Abs(b) And
        ((a > 0 And b < 0 And Math.Abs(a) < Math.Abs(b)) Or (a < 0 And (b > 0 Or b < 0)))
            a = Sign() * cRnd.Next(2, 17)
            b = Sign() * cRnd.Next(2, 15)
        Loop
        ' c must divide a+b exactly so that \ gives the true quotient. Example: a=-2, b=-10 gives
        ' -12, and c=3 yields (-2-10)÷3 = -4.
        Do Until c <> 1 And (a + b) Mod c = 0 And Math.Abs(c) <> Math.Abs(a) And Math.Abs(c) <> Math.Abs(b)
            c = Sign() * cRnd.Next(2, 10)
        Loop

        sA = CStr(a)
        If b > 0 Then
            sB = "+" & CStr(b)
        Else
            sB = CStr(b)
        End If
        If c > 0 Then
            sC = CStr(c)
        Else
            sC = "(" & CStr(c) & ")"
        End If
        Question.Add("(" & sA & sB & ")" & "÷" & sC & "=")
        Answer.Add((a + b) \ c)
        Hint.Add("(  )の中を先に計算します。")

        ' Next(1,5) picks one of four fixed magnitude pairs; case 4 draws a from 3 to 5.
        Dim Choice As Integer = cRnd.Next(1, 5)
        Select Case Choice
            Case 1
                b = 4
                a = 2
            Case 2
                b = 3
                a = 4
            Case 3
                b = 3
                a = 2
            Case 4
                b = 2
                a = cRnd.Next(3, 6)
        End Select
        ' This loop re-rolls both signs until at least one is negative, while the magnitudes stay
        ' fixed.
        Do Until a < 0 Or b < 0
            a = Sign() * a
            b = Sign() * b
        Loop
        c = 0
        ' c is searched over ±2 to ±36 to bring a×b² back within 20. Example: a=2, b=-4 gives 32,
        ' so c must lie between -52 and -12; c=-20 yields 12.
        Do Until c <> 0 And
            Math.Abs(c) <> Math.Abs(a) And
            Math.Abs(c) <> Math.Abs(b) And
            Math.Abs(a * b ^ 2 + c) <= 20
            c = Sign() * cRnd.Next(2, 37)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        If c > 0 Then
            sC = "+" & CStr(c)
        Else
            sC = CStr(c)
        End If
        Question.Add(sA & "×" & sB & "²" & sC & "=")
        ' ^ binds tighter than × and yields a Double, so the answer is a×(b²) and is converted to
        ' text from a Double.
        Answer.Add(a * b ^ 2 + c)
        Hint.Add("累乗、乗法の順に計算します。")
        ' In each of the nine pairs, a is divisible by b² (32 by 16, 27 by 9, and so on), so the \
        ' below is exact.
        Choice = cRnd.Next(1, 10)
        Select Case Choice
            Case 1
                a = 32
                b = 4
            Case 2
                a = 27
                b = 3
            Case 3
                a = 24
                b = 2
            Case 4
                a = 20
                b = 2
            Case 5
                a = 18
                b = 3
            Case 6
                a = 16
                b = 2
            Case 7
                a = 9
                b = 3
            Case 8
                a = 8
                b = 2
            Case 9
                a = 4
                b = 2
        End Select
        Do Until a < 0 Or b < 0
            a = Sign() * a
            b = Sign() * b
        Loop


        c = 1
        Do Until Math.Abs(c) >= 2 And
            Math.Abs(c) <= 9
            c = Sign() * cRnd.Next(2, 10)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        If c > 0 Then
            sC = "+" & CStr(c)
        Else
            sC = CStr(c)
        End If
        Question.Add(sA & "÷" & sB & "²" & sC & "=")
        ' ^ binds tighter than \, so this computes a\(b²); with a=-27, b=3 and c=5 the answer is
        ' -3+5 = 2.
        Answer.Add(a \ b ^ 2 + c)
        Hint.Add("累乗、除法の順に計算します。")
        b = 1
        c = 1
        ' b and c get magnitudes 2 to 4, must differ in size, and at least one must be negative; a
        ' is then fitted so the total stays within 15.
        Do Until (b < 0 Or c < 0) And
             Math.Abs(b) <> Math.Abs(c)
            b = Sign() * cRnd.Next(2, 5)
            c = Sign() * cRnd.Next(2, 5)
        Loop
        a = 1
        Do Until Math.Abs(a) >= 2 And
            Math.Abs(a + b ^ 2 * c) <= 15
            ' Example: b=-3, c=2 gives b²×c = 18, so a must lie in -33..-3; a=-10 yields 8.
            a = Sign() * cRnd.Next(2, 37)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        sC = MakeUp(c)
        Question.Add(sA & "+" & sB & "²" & "×" & sC & "=")
        Answer.Add(a + b ^ 2 * c)
        Hint.Add("累乗、乗法の順に計算します。")
        b = 1
        c = 1
        Do Until (b < 0 Or c < 0) And
             Math.Abs(b) <> Math.Abs(c)
            b = Sign() * cRnd.Next(2, 5)
            c = Sign() * cRnd.Next(2, 5)
        Loop
        a = 1
        Do Until Math.Abs(a) >= 2 And
            Math.Abs(a - b ^ 2 * c) <= 15
            a = Sign() * cRnd.Next(2, 37)
        Loop
        sA = MakeUp(a)
        sB = MakeUp(b)
        sC = MakeUp(c)
        Question.Add(sA & "-" & sB & "²" & "×" & sC & "=")
        Answer.Add(a - b ^ 2 * c)
        Hint.Add("累乗、乗法の順に計算します。")
        Choice = cRnd.Next(1, 5)
        ' b stays positive because the question prints the minus itself as (-b²); only c's sign is
        ' randomized below.
        Select Case Choice
            Case 1
                b = 1
                c = 3
            Case 2
                b = 2
                c = 3
            Case 3
                b = 2
                c = 4
            Case 4
                b = 3
                c = 2
        End Select
        c = Sign() * c
        a = 1
        ' In VB, unary minus binds looser than ^, so -b ^ 2 is -(b²), matching the printed form.
        ' Example: b=2, c=-3 gives 12, so a must be in -27..3 and avoid magnitudes 2 and 3; a=-5
        ' yields 7.
        Do Until Math.Abs(a) >= 2 And
            Math.Abs(a) <> Math.Abs(b) And
            Math.Abs(a) <> Math.Abs(c) And
            Math.Abs(a + -b ^ 2 * c) <= 15
            a = Sign() * cRnd.Next(1, 14)
        Loop
        sA = CStr(a)
        sB = CStr(b)
        If c > 0 Then
            sC = CStr(c)
        Else
            sC = "(" & CStr(c) & ")"
        End If
        Question.Add(sA & "+" & "(" & "-" & sB & "²" & ")" & "×" & sC & "=")
        Answer.Add((a + -b ^ 2 * c))
        Hint.Add("累乗、乗法の順に計算します。")
        Choice = cRnd.Next(1, 5)
        Select Case Choice
            Case 1
                b = 1
                c = 3
            Case 2
                b = 2
                c = 3
            Case 3
                b = 2
                c = 4
            Case 4
                b = 3
                c = 2
        End Select
        c = Sign() * c
        a = 1
        ' Subtracting -(b²)×c adds b²×c. Example: b=3, c=2 makes the answer a+18, so a must be in
        ' -33..-3; a=-9 yields 9.
        Do Until Math.Abs(a) >= 2 And
                     Math.Abs(a) <> Math.Abs(b) And
                     Math.Abs(a) <> Math.Abs(c) And
            Math.Abs(a - -b ^ 2 * c) <= 15
            a = Sign() * cRnd.Next(1, 14)
        Loop
        sA = CStr(a)
        sB = CStr(b)
        If c > 0 Then
            sC = CStr(c)
        Else
            sC = "(" & CStr(c) & ")"
        End If
        Question.Add(sA & "-" & "(" & "-" & sB & "²" & ")" & "×" & sC & "=")
        Answer.Add((a - -b ^ 2 * c))
        Hint.Add("累乗、乗法の順に計算します。")
    End Sub
    ''' <summary>
    ''' The operand arrives as text through implicit conversion, and a negative value is wrapped so
    ''' that -3 prints as (-3) after an operator.
    ''' </summary>
    Private Function MakeUp(sN As String)
        If sN.StartsWith("-") = True Then
            sN = "(" & sN & ")"
        End If
        Return sN
    End Function

    ''' <summary>
    ''' This is a Fisher–Yates shuffle: at step i, a slot from the first Count-i is swapped with
    ''' position Count-1-i, and the same swap is applied to Answer.
    ''' </summary>
    Private Sub Shuffle()
        Dim a As String
        Dim sA As String
        Dim Choice As Integer
        Dim NewRandom As New Random
        For i As Integer = 0 To Question.Count - 1
            Choice = NewRandom.Next(0, Question.Count - i)

            '交換処理
            a = Question.Item(Choice)
            Question.Item(Choice) = Question.Item(Question.Count - 1 - i)
            Question.Item(Question.Count - 1 - i) = a

            sA = Answer.Item(Choice)
            Answer.Item(Choice) = Answer.Item(Question.Count - 1 - i)
            Answer.Item(Question.Count - 1 - i) = sA

        Next i
    End Sub
    ''' <summary>
    ''' (-1) raised to 0..9 is +1 for the five even exponents and -1 for the five odd ones, giving
    ''' each sign equal odds.
    ''' </summary>
    Private Function Sign() As Integer
        Return CInt((-1) ^ cRnd.Next(0, 10))
    End Function


End Class
''' <summary>
''' Answers here are the product as text, and no hints are kept.
''' </summary>
Public Class GetQuesMult
    Private Question As New List(Of String)
    Private Answer As New List(Of String)
    Private QC As Integer = 20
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

    Private Sub GetQuestion()
        Dim Index As Integer
        Dim Choice As Integer
        Dim sA As String
        Dim sB As String
        ' Each factor is 1 to 11 with its sign from (-1)^Choice, so no factor is ever zero; the
        ' zero case is inserted separately below.
        For i As Integer = 0 To QC - 1
            Choice = cRnd.Next(0, 10)
            Dim a = CInt((-1) ^ Choice * cRnd.Next(1, 12))
            Choice = cRnd.Next(0, 10)
            Dim b = CInt((-1) ^ Choice * cRnd.Next(1, 12))
            sA = SignAdd(a)
            sB = SignAdd(b)
            Dim q = "(" & sA & ")×(" & sB & ")="
            Question.Add(q)
            Answer.Add(CStr(a * b))
        Next i
        ' One random question is removed together with its answer, so the count is back to 20 once
        ' the zero version is appended.
        Index = cRnd.Next(0, QC)
        Dim R = Question.Item(Index)
        Question.RemoveAt(Index)
        Answer.RemoveAt(Index)
        R = R.Replace("=", "")
        ' With = removed, the split yields two parts such as (+3) and (-5). One part becomes 0, so
        ' (+3)×(-5) turns into 0×(-5)= with answer 0.
        Dim X = R.Split(CChar("×"))
        Index = cRnd.Next(0, X.Length)
        X(Index) = "0"
        R = X(0) & "×" & X(1) & "="
        Question.Add(R)
        Answer.Add("0")
        ' Shuffling after the append keeps the zero problem from always sitting last.
        Shuffle()
    End Sub
    Private Sub Shuffle()
        Dim a As String
        Dim sA As String
        Dim Choice As Integer
        Dim NewRandom As New Random
        For i As Integer = 0 To Question.Count - 1
            ' This is the same swap-from-the-back shuffle, moving Question and Answer together.
            Choice = NewRandom.Next(0, Question.Count - i)

            '交換処理
            a = Question.Item(Choice)
            Question.Item(Choice) = Question.Item(Question.Count - 1 - i)
            Question.Item(Question.Count - 1 - i) = a

            sA = Answer.Item(Choice)
            Answer.Item(Choice) = Answer.Item(Question.Count - 1 - i)
            Answer.Item(Question.Count - 1 - i) = sA

        Next i
    End Sub
    ''' <summary>
    ''' Positive factors get an explicit plus so every factor prints with a sign; for example, 4
    ''' becomes +4.
    ''' </summary>
    Private Function SignAdd(N As String) As String
        If N.StartsWith("-") = False Then
            N = "+" & N
        End If
        Return N
    End Function

End Class
