Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a pupil would: every test body runs on one UI thread (so My.Forms,
''' My.Application and the settings' Shutdown hook are the program's own), modal dialogs are
''' answered from timers, and answers are worked out from the question text alone.
''' </summary>
Friend Module Drive

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread

    ''' <summary>What an answer from a timer threw; OnUi rethrows it.</summary>
    Private Failure As Exception

    ''' <summary>Runs body on the UI thread and rethrows what it, or an answer to a dialog, throws.</summary>
    Friend Sub OnUi(body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each job In Work.GetConsumingEnumerable()
                                          job()
                                      Next
                                  End Sub) With {.IsBackground = True}
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Failure = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             If Failure Is Nothing Then Failure = ex
                         End Try
                         done.Set()
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the UI did not come back")
        End Using
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' Once a visible form of type T (that passes test) is open, hands it to answer; should answer
    ''' throw, the form is closed so that the modal loops unwind, and OnUi reports it.
    ''' </summary>
    Friend Function WhenOpen(Of T As Form)(answer As Action(Of T), Optional test As Func(Of T, Boolean) = Nothing) As Windows.Forms.Timer
        Dim timer As New Windows.Forms.Timer With {.Interval = 20}
        Dim seen As T = Nothing
        AddHandler timer.Tick,
            Sub()
                Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso (test Is Nothing OrElse test(x)))
                ' Mono can tick while the form is still loading: a form is answered on the second tick that finds it.
                If f Is Nothing OrElse f IsNot seen Then
                    seen = f
                    Return
                End If
                timer.Dispose()
                Try
                    answer(f)
                Catch ex As Exception
                    If Failure Is Nothing Then Failure = ex
                    f.Close()
                End Try
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>The main menu as the program opens it (FormMain's default instance), with these settings.</summary>
    Friend Function OpenMain(Optional stepUp As Boolean = False, Optional stageClear As Integer = 0) As FormMain
        App.Settings.StepUp = stepUp
        App.Settings.StageClear = stageClear
        App.Settings.Sound = False
        App.MyProject.Forms.FormMain = Nothing
        Dim main = App.MyProject.Forms.FormMain
        main.Show()
        Return main
    End Function

    Friend Function StageButton(main As FormMain, stage As Integer) As Button
        Return DirectCast(main.Controls("Btn" & stage), Button)
    End Function

    ''' <summary>Answers the open drill to its end with right answers; returns the end dialog's message, OK pressed (or × with closeBox).</summary>
    Friend Function Finish(calc As FormCalc, stage As Integer, Optional hints As List(Of String) = Nothing, Optional closeBox As Boolean = False) As String
        Dim message As String = Nothing
        WhenOpen(Of DialogMsgBox)(Sub(d)
                                      message = d.LblMessage.Text
                                      If closeBox Then d.Close() Else d.OK_Button.PerformClick()
                                  End Sub)
        For i = 1 To 30
            If message IsNot Nothing Then Exit For
            hints?.Add(calc.LblHint.Text)
            calc.TxtMyAns.Text = Solve(stage, calc.LblQuestion.Text).Replace("-", "－")
            calc.btnJudge.PerformClick()
        Next
        Return message
    End Function

    ''' <summary>
    ''' Runs the stage from its button in free pass and answers every question right; returns the
    ''' lecture's text (stages 4 and 5), the end dialog's message and the drill's log.
    ''' </summary>
    Friend Function RunStage(main As FormMain, stage As Integer, Optional hints As List(Of String) = Nothing) As String
        Dim message As String = Nothing, lecture = ""
        If stage = 4 OrElse stage = 5 Then WhenOpen(Of DialogLecture)(Sub(d)
                                                                          lecture = d.LblMessage.Text
                                                                          d.OK_Button.PerformClick()
                                                                      End Sub)
        WhenOpen(Of FormCalc)(Sub(calc)
                                  message = Finish(calc, stage, hints) & vbCrLf & calc.txtResult.Text
                                  calc.Close()
                              End Sub)
        StageButton(main, stage).PerformClick()
        Return lecture & message
    End Function

    ''' <summary>In step-up, picks the password for the stage's button and answers the stage to its end; returns the end message.</summary>
    Friend Function RunWithPassword(main As FormMain, stage As Integer, password As String) As String
        Dim ended As String = Nothing
        WhenOpen(Of DialogPassWord)(Sub(d)
                                        d.ComboBox1.Text = password
                                        d.OK_Button.PerformClick()
                                    End Sub)
        WhenOpen(Of FormCalc)(Sub(calc)
                                  ended = Finish(calc, stage)
                                  calc.Close()
                              End Sub)
        StageButton(main, stage).PerformClick()
        Return ended
    End Function

    ''' <summary>Raises a protected event method such as OnMouseDown or OnKeyPress, as the user's input would.</summary>
    Friend Sub Raise(target As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' The answer a drill expects, from its question alone: stage 3 rewrites a-(b) as a+(-b), stage 4
    ''' writes the signed terms without brackets, the others give the value.
    ''' </summary>
    Friend Function Solve(stage As Integer, question As String) As String
        Dim q = question.Replace("－", "-").TrimEnd("="c)
        Select Case stage
            Case 3
                Dim i = q.LastIndexOf("-(")
                Dim b = q.Substring(i + 1)
                Return q.Substring(0, i) & "+(" & If(b(1) = "+"c, "-", "+") & b.Substring(2)
            Case 4
                Return String.Concat(New Expr(q).Addends().Select(Function(v) If(v < 0, "", "+") & v)).TrimStart("+"c)
            Case Else
                Dim v = New Expr(q).Addends().Sum()
                Return If(v = Math.Floor(v), CLng(v).ToString(), v.ToString())
        End Select
    End Function

    ''' <summary>Reads + - × ÷, brackets, unary signs and the powers ² ³ ⁴ (which bind tighter than a sign).</summary>
    Private Class Expr
        Private ReadOnly s As String
        Private p As Integer

        Sub New(text As String)
            s = text
        End Sub

        Function Addends() As List(Of Double)
            Dim list As New List(Of Double) From {Term()}
            While p < s.Length AndAlso (s(p) = "+"c OrElse s(p) = "-"c)
                Dim sign = If(s(p) = "-"c, -1, 1)
                p += 1
                list.Add(sign * Term())
            End While
            Return list
        End Function

        Private Function Term() As Double
            Dim v = Factor()
            While p < s.Length AndAlso (s(p) = "×"c OrElse s(p) = "÷"c)
                Dim op = s(p)
                p += 1
                Dim r = Factor()
                v = If(op = "×"c, v * r, v / r)
            End While
            Return v
        End Function

        Private Function Factor() As Double
            If s(p) = "-"c Then p += 1 : Return -Factor()
            If s(p) = "+"c Then p += 1 : Return Factor()
            Dim v As Double
            If s(p) = "("c Then
                p += 1
                v = Addends().Sum()
                p += 1
            Else
                Dim start = p
                While p < s.Length AndAlso Char.IsDigit(s(p))
                    p += 1
                End While
                v = Double.Parse(s.Substring(start, p - start))
            End If
            Dim powers = "²³⁴"
            If p < s.Length AndAlso powers.Contains(s(p)) Then
                v = v ^ (powers.IndexOf(s(p)) + 2)
                p += 1
            End If
            Return v
        End Function
    End Class
End Module
