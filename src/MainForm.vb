''' <summary>
''' Generates a randomized arithmetic task, checks the user's answer and passes control to
''' TaskTwoForm. On load it picks NumberA, NumberB and Multiplier, writes the algorithm text into
''' TaskLabel and computes Answer with the same steps. It also opens CalculatorForm as a helper.
''' Clicking PictureBox1 compares AnswerBox with Answer, records the outcome in Score and ball(1),
''' then hides this form.
''' </summary>
Public Class MainForm

    Public NumberA, NumberB, Thousands, LastTwoDigitsB, SumCD, Multiplier, Answer, ClickCount, Score As Integer
    Public Message, ExtraText, TextPart1, TextPart2, TextPart3 As String

    Private Randomizer As New Random

    Public ball(6) As Integer

    Private Sub NameBox_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NameBox.MouseClick

        ' ClickCount gates clearing, so only the first click empties NameBox and later clicks keep
        ' typed text.
        If ClickCount = 0 Then
            NameBox.Text = ""


            ClickCount = ClickCount + 1
        End If

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The upper bound of Next is exclusive, so both numbers fall in 3333–7776 and always have
        ' four digits, and Multiplier is 2–6.
        NumberA = Randomizer.Next(3333, 7777)
        NumberB = Randomizer.Next(3333, 7777)
        Multiplier = Randomizer.Next(2, 7)

        CalculatorForm.Show()
        Message = "Определите значение переменной H после выполнения алгоритма: " & vbCrLf

        Message = Message & "a:=" & NumberA & ";" & vbCrLf
        Message = Message & "b:=" & NumberB & ";" & vbCrLf
        Message = Message & "c:=a div 1000;" & vbCrLf
        ' For these positive values, Int of the division equals "div 1000", so 4567 gives 4.
        Thousands = Int(NumberA / 1000)
        Message = Message & "d:=b mod 100;" & vbCrLf
        LastTwoDigitsB = NumberB Mod 100
        Message = Message & "f:=c+d;" & vbCrLf
        SumCD = Thousands + LastTwoDigitsB

        Message = Message & "h:=3*f-" & Multiplier & "*c;" & vbCrLf
        ' With a=4567, b=5283 and multiplier 3: c=4, d=83, f=87, so h=261-12=249.
        Answer = 3 * SumCD - Multiplier * Thousands


        TaskLabel.Text = Message

        ' Widening the form by the label's width keeps the task text visible.
        Width = TaskLabel.Width + 50
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Score rises only on a correct answer, while ball(1) stores 1 or 0 either way.
        If AnswerBox.Value = Answer Then
            Score = Score + 1
            ball(1) = 1
        Else
            ball(1) = 0

        End If

        TaskTwoForm.Show()

        Me.Hide()
    End Sub


End Class
