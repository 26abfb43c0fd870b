''' <summary>
''' Shows the final report: the name typed on MainForm, a right or wrong line for each of tasks 1 to
''' 4 read from MainForm.ball, and a grade derived from MainForm.Score. It only reads that shared
''' state, so the task forms must set ball and Score before this form loads. Clicking the form or
''' its label ends the whole application.
''' </summary>
Public Class ResultForm

    Private Sub ResultForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ResultLabel.Text = MainForm.NameBox.Text & vbCrLf
        ' Only a value of exactly 1 counts as right; 0 or any other value in ball gives the wrong
        ' line.
        If MainForm.ball(1) = 1 Then ResultLabel.Text &= "ЗАДАЧА №1 - ПРАВИЛЬНО!!! ☺ ♥ ☺ ♥ ☺" & vbCrLf
        If MainForm.ball(1) <> 1 Then ResultLabel.Text &= "ЗАДАЧА №1 - НЕПРАВИЛЬНО!!! ☻ ☻ ☻ ☻ ☻" & vbCrLf

        If MainForm.ball(2) = 1 Then ResultLabel.Text &= "ЗАДАЧА №2 - ПРАВИЛЬНО!!! ☺ ♥ ☺ ♥ ☺" & vbCrLf
        If MainForm.ball(2) <> 1 Then ResultLabel.Text &= "ЗАДАЧА №2 - НЕПРАВИЛЬНО!!! ☻ ☻ ☻ ☻ ☻" & vbCrLf

        If MainForm.ball(3) = 1 Then ResultLabel.Text &= "ЗАДАЧА №3 - ПРАВИЛЬНО!!! ☺ ♥ ☺ ♥ ☺" & vbCrLf
        If MainForm.ball(3) <> 1 Then ResultLabel.Text &= "ЗАДАЧА №3 - НЕПРАВИЛЬНО!!! ☻ ☻ ☻ ☻ ☻" & vbCrLf

        If MainForm.ball(4) = 1 Then ResultLabel.Text &= "ЗАДАЧА №4 - ПРАВИЛЬНО!!! ☺ ♥ ☺ ♥ ☺" & vbCrLf
        If MainForm.ball(4) <> 1 Then ResultLabel.Text &= "ЗАДАЧА №4 - НЕПРАВИЛЬНО!!! ☻ ☻ ☻ ☻ ☻" & vbCrLf
        ResultLabel.Text &= vbCrLf
        ' The grade is correct answers plus one, with 2 as the lowest: 4 gives 5, 3 gives 4, 2
        ' gives 3, and 0 or 1 gives 2; a Score above 4 adds no grade line.
        If MainForm.Score = 4 Then ResultLabel.Text &= "ВАША ОЦЕНКА - 5 ♥ ♥ ♥"
        If MainForm.Score = 3 Then ResultLabel.Text &= "ВАША ОЦЕНКА - 4 ♥ ♥"
        If MainForm.Score = 2 Then ResultLabel.Text &= "ВАША ОЦЕНКА - 3 ☺☺☺"
        If MainForm.Score < 2 Then ResultLabel.Text &= "ВАША ОЦЕНКА - 2 ☻☻☻"

        ' The form is sized only after the label text is complete, leaving margins of 50 and 100
        ' pixels around it.
        Me.Width = ResultLabel.Width + 50
        Me.Height = ResultLabel.Height + 100


    End Sub

    Private Sub ResultForm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        Application.Exit()
    End Sub

    Private Sub ResultLabel_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ResultLabel.MouseClick
        Application.Exit()
    End Sub

End Class
