''' <summary>
''' Builds task 3 by writing two random numbers into a short algorithm text, while computing the
''' same arithmetic step by step so that ExpectedDigit holds the correct h. When the picture is
''' clicked, the entered answer is compared with it, task 3 is recorded in MainForm.ball and
''' MainForm.Score, and AlgorithmTaskForm is shown next.
''' </summary>
Public Class TaskThreeForm

    Public FirstNumber As Integer
    Public SecondNumber As Integer
    Public HundredsSum As Integer
    Public ScaledSum As Integer
    Public SpareNumber As Integer
    Public TotalSum As Integer
    Public Factor As Integer
    Public ExpectedDigit As Integer
    Public Tally As Integer
    Public Score As Integer
    Private Generator As New Random
    Public TaskText As String
    Public SpareText As String
    Public SpareText1 As String
    Public SpareText2 As String
    Public SpareText3 As String

    Private Sub TaskThreeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Random.Next excludes its upper bound, so a and b lie between 3333 and 5554.
        FirstNumber = Generator.Next(3333, 5555)
        SecondNumber = Generator.Next(3333, 5555)
        Factor = Generator.Next(3, 7)
        TaskText = "Определите значение переменной H после выполнения алгоритма: " & vbCrLf
        TaskText &= "a:=" & FirstNumber & ";" & vbCrLf
        TaskText &= "b:=" & SecondNumber & ";" & vbCrLf
        TaskText &= "c:=(a mod 100) +  (b div 100);" & vbCrLf
        ' Int of the Double quotient matches the displayed div for these positive values. For
        ' example, a=4321 and b=3456 give c=21+34=55, d=3*55+43=208, f=263 and h=789 mod 10=9.
        HundredsSum = (FirstNumber Mod 100) + Int(SecondNumber / 100)
        TaskText &= "d:=3*c + (a div 100);" & vbCrLf
        ScaledSum = (3 * HundredsSum) + Int(FirstNumber / 100)
        TaskText &= "f:=c+d;" & vbCrLf
        TotalSum = HundredsSum + ScaledSum
        TaskText &= "h:=((3*f) mod 10);" & vbCrLf
        ExpectedDigit = (3 * TotalSum) Mod 10


        TaskLabel.Text = TaskText
        Me.Width = TaskLabel.Width + 50

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        ' A match adds one to the shared Score and sets ball(3) to 1; any other answer sets
        ' ball(3) to 0, which ResultForm reports as wrong.
        If AnswerBox.Value = ExpectedDigit Then MainForm.Score += 1 : MainForm.ball(3) = 1 Else MainForm.ball(3) = 0
        AlgorithmTaskForm.Show() : Me.Hide()

    End Sub
End Class
