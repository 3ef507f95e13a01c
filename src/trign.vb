Public Class trign
    Private Sub trign_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        inv.Checked = False

        calculator.Select()
    End Sub

    Sub trign_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BackColor = calculator.BackColor
        Location = New Point(calculator.Right, calculator.Bottom - Height - calculator.memoryfrm.Height)
        Owner = calculator
    End Sub

    Private Sub trign_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Repainting re-pins the window to the calculator's right edge, above the memory window.
        Location = New Point(calculator.Right, calculator.Bottom - Height - calculator.memoryfrm.Height)
    End Sub

    Private Sub trign_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        calculator.Select()
    End Sub
End Class
