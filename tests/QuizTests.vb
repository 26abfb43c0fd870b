Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.ApplicationServices
Imports AlgorLine8.My
Imports Xunit

' Drives the quiz through the forms' own default instances (My.Forms), which belong to the test's
' thread, raising the controls' events so that the forms' Handles handlers run.
Public Class QuizTests

    ''' <summary>
    ''' Setting each default instance to Nothing makes the next read of that My.Forms property build
    ''' a new form, so a test never sees the score, answers or visibility left behind by another
    ''' test.
    ''' </summary>
    Private Shared Function FreshForms() As MyProject.MyForms
        Dim all = MyProject.Forms
        all.MainForm = Nothing : all.TaskTwoForm = Nothing : all.TaskThreeForm = Nothing
        all.AlgorithmTaskForm = Nothing : all.ResultForm = Nothing : all.CalculatorForm = Nothing
        Return all
    End Function

    ''' <summary>
    ''' Calls a protected On* method of Control by name, such as OnClick, which raises the matching
    ''' event exactly as user input would, so the forms' Handles handlers run; an unknown name makes
    ''' GetMethod return Nothing and Invoke then throws.
    ''' </summary>
    Private Shared Sub Raise(control As Control, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Returns the first capture group as an integer; if the pattern does not match, the group
    ''' value is empty and CInt throws, so a changed task wording fails the test loudly.
    ''' </summary>
    Private Shared Function Number(text As String, pattern As String) As Integer
        Return CInt(Regex.Match(text, pattern).Groups(1).Value)
    End Function

    ' Types H, or H + 1 for a wrong answer, clicks the picture and checks what the click recorded.
    Private Shared Sub AnswerAndCheck(all As MyProject.MyForms, task As Integer, form As Form, box As NumericUpDown, picture As PictureBox, h As Integer, correct As Boolean, nextForm As Form)
        ' A wrong answer is always h + 1, which must still fit inside the box's Minimum and
        ' Maximum or setting Value throws.
        box.Value = If(correct, h, h + 1)
        Raise(picture, "OnClick", EventArgs.Empty)
        ' Fresh forms are expected to start from a zero score, so one answer must leave exactly 1
        ' or 0 both in Score and in that task's ball entry.
        Assert.Equal(If(correct, 1, 0), all.MainForm.Score)
        Assert.Equal(If(correct, 1, 0), all.MainForm.ball(task))
        Assert.False(form.Visible)
        Assert.True(nextForm.Visible)
    End Sub

    <Fact>
    Public Sub StartOpensTaskOneWithTheCalculatorBesideIt()
        Dim all = FreshForms()
        ' Runs the application's protected OnCreateMainForm without starting a message loop, then
        ' reads the protected MainForm property it is expected to set.
        GetType(MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(MyProject.Application, Nothing)
        Dim main = CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(MyProject.Application), Form)
        Assert.Same(all.MainForm, main)
        main.Show()
        Assert.StartsWith("Линейные алгоритмы 8 класс", main.Text)
        ' Showing the main form is expected to open the calculator alongside it.
        Assert.True(all.CalculatorForm.Visible)
    End Sub

    <Fact>
    Public Sub OnlyTheFirstClickIntoTheNameClearsIt()
        Dim main = FreshForms().MainForm
        main.Show()
        ' The first click is expected to clear the initial text; after typing a name, the second
        ' click must leave it untouched.
        Raise(main.NameBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("", main.NameBox.Text)
        main.NameBox.Text = "Иванов Иван 8А"
        Raise(main.NameBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("Иванов Иван 8А", main.NameBox.Text)
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub TaskOneChecksTheAnswerThenShowsTaskTwo(correct As Boolean)
        Dim all = FreshForms()
        Dim form = all.MainForm
        form.Show()
        Dim text = form.TaskLabel.Text
        Dim a = Number(text, "a:=(\d+);"), b = Number(text, "b:=(\d+);"), m = Number(text, "h:=3\*f-(\d+)\*c;")
        ' VB evaluates \ before Mod before +, so f = c + (b Mod 100); for a=5123, b=47, m=2 this
        ' gives c=5, f=52 and h=3*52-2*5=146.
        Dim c = a \ 1000, f = c + b Mod 100
        AnswerAndCheck(all, 1, form, form.AnswerBox, form.PictureBox1, 3 * f - m * c, correct, all.TaskTwoForm)
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub TaskTwoChecksTheAnswerThenShowsTaskThree(correct As Boolean)
        Dim all = FreshForms()
        Dim form = all.TaskTwoForm
        form.Show()
        Dim text = form.TaskLabel.Text
        Dim a = Number(text, "a:=(\d+);"), b = Number(text, "b:=(\d+);"), m = Number(text, "c:=\(a div 1000\)\* (\d+);")
        ' Here c is (a \ 1000) * m, folded into f; for a=2345, b=167, m=4: c=8, f=4*(8+3*67)=836
        ' and h=836-4*5=816.
        Dim f = m * ((a \ 1000) * m + 3 * (b Mod 100))
        AnswerAndCheck(all, 2, form, form.AnswerBox, form.PictureBox1, f - m * (a Mod 10), correct, all.TaskThreeForm)
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub TaskThreeChecksTheAnswerThenShowsTaskFour(correct As Boolean)
        Dim all = FreshForms()
        Dim form = all.TaskThreeForm
        form.Show()
        Dim text = form.TaskLabel.Text
        Dim a = Number(text, "a:=(\d+);"), b = Number(text, "b:=(\d+);")
        ' For a=345, b=1278: c=45+12=57, f=57+171+3=231, and h=(3*231) Mod 10=3, so the right
        ' answer is one digit.
        Dim c = a Mod 100 + b \ 100
        Dim f = c + 3 * c + a \ 100
        AnswerAndCheck(all, 3, form, form.AnswerBox, form.PictureBox1, (3 * f) Mod 10, correct, all.AlgorithmTaskForm)
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub TaskFourChecksTheAnswerThenShowsTheResult(correct As Boolean)
        Dim all = FreshForms()
        Dim form = all.AlgorithmTaskForm
        form.Show()
        Dim text = form.TaskLabel.Text
        Dim a = Number(text, "a:=(\d+);"), b = Number(text, "b:=(\d+);"), m = Number(text, "h:=2\*f-(\d+);")
        ' For a=123, b=456, m=5: c=69+12=81, f=81+81-46=116 and h=2*116-5=227; task four's input
        ' is AnswerInput, not AnswerBox.
        Dim c = 3 * (a Mod 100) + 3 * (b \ 100)
        Dim f = c + c - 2 * (a Mod 100)
        AnswerAndCheck(all, 4, form, form.AnswerInput, form.PictureBox1, 2 * f - m, correct, all.ResultForm)
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Public Sub ResultListsNameTasksAndMarkThenAClickExits(onLabel As Boolean)
        Dim all = FreshForms()
        all.MainForm.NameBox.Text = "Иванов Иван 8А"
        ' Tasks 1, 3 and 4 are marked right and task 2 keeps its fresh value, with Score 3, which
        ' should give mark 4.
        all.MainForm.ball(1) = 1 : all.MainForm.ball(3) = 1 : all.MainForm.ball(4) = 1 : all.MainForm.Score = 3
        Dim result = all.ResultForm
        result.Show()
        ' The label is split on CRLF so each task line, the blank line and the mark line are
        ' compared separately.
        Assert.Equal({"Иванов Иван 8А",
                      "ЗАДАЧА №1 - ПРАВИЛЬНО!!! ☺ ♥ ☺ ♥ ☺",
                      "ЗАДАЧА №2 - НЕПРАВИЛЬНО!!! ☻ ☻ ☻ ☻ ☻",
                      "ЗАДАЧА №3 - ПРАВИЛЬНО!!! ☺ ♥ ☺ ♥ ☺",
                      "ЗАДАЧА №4 - ПРАВИЛЬНО!!! ☺ ♥ ☺ ♥ ☺",
                      "",
                      "ВАША ОЦЕНКА - 4 ♥ ♥"}, result.ResultLabel.Text.Split({vbCrLf}, StringSplitOptions.None))
        ' A click on either the label or the form itself is expected to end the quiz, leaving no
        ' form open.
        Raise(If(onLabel, CType(result.ResultLabel, Control), result), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Empty(Application.OpenForms)
    End Sub

    ''' <summary>
    ''' Scores 4, 3, 2 and 1 map to marks 5, 4, 3 and 2; a score of 0 is not checked here.
    ''' </summary>
    <Theory>
    <InlineData(4, "ВАША ОЦЕНКА - 5 ♥ ♥ ♥")>
    <InlineData(3, "ВАША ОЦЕНКА - 4 ♥ ♥")>
    <InlineData(2, "ВАША ОЦЕНКА - 3 ☺☺☺")>
    <InlineData(1, "ВАША ОЦЕНКА - 2 ☻☻☻")>
    Public Sub TheMarkFollowsTheScore(score As Integer, mark As String)
        Dim all = FreshForms()
        all.MainForm.Score = score
        all.ResultForm.Show()
        ' Only the end of the label is checked, so the task lines do not depend on the ball
        ' entries left at their fresh values.
        Assert.EndsWith(vbCrLf & vbCrLf & mark, all.ResultForm.ResultLabel.Text)
    End Sub

    <Fact>
    Public Sub CalculatorShowsEachOperationAndClears()
        Dim calc = FreshForms().CalculatorForm
        calc.Show()
        calc.FirstNumber.Value = -12 : calc.SecondNumber.Value = 7
        ' Each pair holds a button and the text its click must show, for the same inputs -12 and
        ' 7.
        For Each operation In {(calc.Button1, "-12 + 7 = -5"), (calc.Button2, "-12 - 7 = -19"), (calc.Button3, "-12 * 7 = -84")}
            Raise(operation.Item1, "OnClick", EventArgs.Empty)
            Assert.Equal(operation.Item2, calc.ResultLabel.Text)
        Next
        ' Button4 must clear the result and reset both numbers to zero.
        Raise(calc.Button4, "OnClick", EventArgs.Empty)
        Assert.Equal("", calc.ResultLabel.Text)
        Assert.Equal(0D, calc.FirstNumber.Value)
        Assert.Equal(0D, calc.SecondNumber.Value)
    End Sub
End Class
