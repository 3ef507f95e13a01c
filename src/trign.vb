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

    Private Sub trigbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sinbut.Click, cosbut.Click, tanbut.Click
        calculator.Select()
        ' When s is nonzero, the old expression is cleared before the function is pasted, and s is
        ' reset to 0.
        If calculator.s <> 0 Then

            calculator.s = 0

            calculator.expression.Clear()
            calculator.expression.Select()
        End If

        ' Pastes the button caption itself, or with inv checked its inverse (sin gives asin).
        If inv.Checked Then
            calculator.expression.Paste("a" & sender.text)
        Else
            calculator.expression.Paste(sender.text)
        End If

        inv.Checked = False
    End Sub

    Private Sub trign_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Repainting re-pins the window to the calculator's right edge, above the memory window.
        Location = New Point(calculator.Right, calculator.Bottom - Height - calculator.memoryfrm.Height)
    End Sub

    Private Sub trign_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        calculator.Select()
    End Sub
End Class
