Public Class eng
    Sub eng_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BackColor = calculator.BackColor
        Location = New Point(calculator.Right, calculator.Bottom - Height - calculator.memoryfrm.Height - calculator.trigfn.Height)
        Owner = calculator
    End Sub

    Private Sub eng_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Repainting re-pins the window to the calculator's right edge, above the trig window.
        Location = New Point(calculator.Right, calculator.Bottom - Height - calculator.memoryfrm.Height - calculator.trigfn.Height)
    End Sub
End Class
