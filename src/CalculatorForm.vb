''' <summary>
''' A simple calculator form that takes its two operands from FirstNumber and SecondNumber and shows
''' the whole expression in ResultLabel. Button1 adds them, Button2 subtracts the second from the
''' first, and Button3 multiplies them, each storing the outcome in Result. Button4 and form loading
''' blank the label, and Button4 also zeroes both inputs.
''' </summary>
Public Class CalculatorForm

    Dim Result As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The label text is built from the operands rather than from Result, so 3 and 4 display as
        ' "3 + 4 = 7".
        Result = FirstNumber.Value + SecondNumber.Value
        ResultLabel.Text = FirstNumber.Value & " + " & SecondNumber.Value & " = " & Result
    End Sub

    Private Sub CalculatorForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResultLabel.Text = ""
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Result = FirstNumber.Value - SecondNumber.Value
        ResultLabel.Text = FirstNumber.Value & " - " & SecondNumber.Value & " = " & Result
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Result = FirstNumber.Value * SecondNumber.Value
        ResultLabel.Text = FirstNumber.Value & " * " & SecondNumber.Value & " = " & Result
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Reset leaves Result holding its last value.
        ResultLabel.Text = ""
        FirstNumber.Value = 0
        SecondNumber.Value = 0
    End Sub
End Class
