''' <summary>
''' Generates a random arithmetic algorithm task, computes its expected result while writing the
''' task text, and grades the user's answer. Load must run before the click handler, which compares
''' the input with Answer, updates MainForm's Score and ball(4), then switches to ResultForm.
''' </summary>
Public Class AlgorithmTaskForm
    Public FirstNumber, SecondNumber, ComputedC, ComputedD, ComputedF, Offset, Answer, Tally, Score As Integer
    Dim RandomGenerator As New Random
    Public _taskText, StatusText, PartOneText, PartTwoText, PartThreeText As String
    Private Sub AlgorithmTaskForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Next excludes its upper bound, so a and b fall in 3333..5554 and Offset in 3..6.
        FirstNumber = RandomGenerator.Next(3333, 5555)
        SecondNumber = RandomGenerator.Next(3333, 5555)
        Offset = RandomGenerator.Next(3, 7)

        _taskText = "Определите значение переменной H после выполнения алгоритма: " & vbNewLine
        _taskText = _taskText & "a:=" & FirstNumber & ";" & vbNewLine
        _taskText = _taskText & "b:=" & SecondNumber & ";" & vbNewLine

        _taskText = _taskText & "c:=3*(a mod 100) +  3*(b div 100);" & vbNewLine
        ' Int of the floating-point division matches div for these positive values; for example
        ' a=4321 and b=4567 give c=63+135=198, d=156, f=354 and h=708-Offset.
        ComputedC = 3 * (FirstNumber Mod 100) + 3 * Int(SecondNumber / 100)

        _taskText = _taskText & "d:=c - 2*(a mod 100);" & vbNewLine
        ComputedD = ComputedC - 2 * (FirstNumber Mod 100)

        _taskText = _taskText & "f:=c+d;" & vbNewLine
        ComputedF = ComputedC + ComputedD

        _taskText = _taskText & "h:=2*f-" & Offset & ";" & vbNewLine
        Answer = 2 * ComputedF - Offset

        TaskLabel.Text = _taskText
        Me.Width = TaskLabel.Width + 50
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If AnswerInput.Value = Answer Then
            MainForm.Score += 1
            ' ball(4) holds this task's outcome, 1 for correct and 0 otherwise.
            MainForm.ball(4) = 1
        Else
            MainForm.ball(4) = 0
        End If
        ResultForm.Show()
        Me.Hide()
    End Sub

End Class
