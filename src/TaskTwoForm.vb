''' <summary>
''' Builds task 2 by writing two random numbers and a random multiplier into an algorithm text,
''' computing each line's value alongside it so that ExpectedAnswer holds the correct h. Clicking
''' the picture scores the answer into MainForm.Score and ball(2), then shows TaskThreeForm and
''' hides this form.
''' </summary>
Public Class TaskTwoForm

    Public FirstNumber As Integer
    Public SecondNumber As Integer
    Public ThousandsProduct As Integer
    Public ScaledRemainder As Integer
    Public FactorSum As Integer
    Public Multiplier As Integer
    Public ExpectedAnswer As Integer
    Public Tally As Integer
    Public Score As Integer
    Private Generator As New Random
    Public TaskText As String
    Public SpareText As String
    Public SpareText1 As String
    Public SpareText2 As String
    Public SpareText3 As String

    Private Sub TaskTwoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        FirstNumber = Generator.Next(3333, 5555)
        SecondNumber = Generator.Next(3333, 5555)
        ' The upper bound is exclusive, so the multiplier is 3 to 6; it is inserted into the text
        ' as well as used in the arithmetic.
        Multiplier = Generator.Next(3, 7)
        TaskText = "Определите значение переменной H после выполнения алгоритма: " & vbCrLf
        TaskText &= "a:=" & FirstNumber & ";" & vbCrLf
        TaskText &= "b:=" & SecondNumber & ";" & vbCrLf
        TaskText &= "c:=(a div 1000)* " & Multiplier & ";" & vbCrLf
        ' Int of the Double quotient gives the thousands digit, which is 3 to 5 here. For example,
        ' a=4321, b=3456 and multiplier 5 give c=20, d=168, f=5*188=940 and h=940-5*1=935.
        ThousandsProduct = Int(FirstNumber / 1000) * Multiplier
        TaskText &= "d:=3*(b mod 100);" & vbCrLf
        ScaledRemainder = 3 * (SecondNumber Mod 100)
        TaskText &= "f:=" & Multiplier & "*(c+d);" & vbCrLf
        FactorSum = Multiplier * (ThousandsProduct + ScaledRemainder)
        TaskText &= "h:=f -" & Multiplier & "*(a mod 10);" & vbCrLf
        ExpectedAnswer = FactorSum - Multiplier * (FirstNumber Mod 10)


        TaskLabel.Text = TaskText
        Me.Width = TaskLabel.Width + 50

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        If AnswerBox.Value = ExpectedAnswer Then MainForm.Score += 1 : MainForm.ball(2) = 1 Else MainForm.ball(2) = 0
        TaskThreeForm.Show() : Me.Hide()

    End Sub
End Class
