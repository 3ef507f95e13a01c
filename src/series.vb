Public Class series
    ''' <summary>
    ''' Holds four slots (indices 0 to 3); this form writes only 0 and 1.
    ''' </summary>
    Public Irange(3) As Integer

    Private Sub series_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        calculator.trigfn.inv.Checked = False

        calculator.Select()
    End Sub

    Sub series_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BackColor = calculator.BackColor
        ' Sits at the calculator's right edge, raised by its own height plus the three other
        ' panels; e.g. Bottom 600 and heights 100, 80, 60, 50 give y = 310.
        Location = New Point(calculator.Right, calculator.Bottom - Height - calculator.memoryfrm.Height - calculator.trigfn.Height - calculator.engfrm.Height)
        Owner = calculator
    End Sub

    Private Sub seriesbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sadd.Click, spr.Click
        calculator.Select()
        ' A nonzero s makes the pasted caption start a fresh expression rather than append.
        If calculator.s <> 0 Then

            calculator.s = 0

            calculator.expression.Clear()
            calculator.expression.Select()
        End If

        calculator.expression.Paste(sender.text)

        calculator.trigfn.inv.Checked = False
    End Sub

    Private Sub series_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Location = New Point(calculator.Right, calculator.Bottom - Height - calculator.memoryfrm.Height - calculator.trigfn.Height - calculator.engfrm.Height)
    End Sub

    Private Sub sel(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, sadd.Click, spr.Click, I.Click
        If calculator.s = 0 Then
            calculator.expression.Select()
        End If

        calculator.comment.Text = ""
    End Sub

    Private Sub series_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        calculator.Select()
    End Sub

    Private Sub I_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles I.Click

        If Setlv.Checked Then
            If calculator.expression.TextLength = 0 Then
                Exit Sub
            End If
            ' PerformClick runs the equals handler synchronously, so value holds the result before
            ' the conversion below.
            calculator.eqls.PerformClick()

            ' Cleared before the conversion, so the mode resets even if the conversion fails.
            Setlv.Checked = False

            Try
                ' Text such as "2.5" or an out-of-range number throws, leaving Irange(0) unchanged
                ' and showing the message.
                Irange(0) = Convert.ToInt32(calculator.value.Text)

            Catch ex As Exception
                calculator.comment.Text = "Invalid assignment"

            End Try

        ElseIf Sethv.Checked Then
            If calculator.expression.TextLength = 0 Then
                Exit Sub
            End If
            calculator.eqls.PerformClick()

            Sethv.Checked = False

            Try
                Irange(1) = Convert.ToInt32(calculator.value.Text)

            Catch ex As Exception
                calculator.comment.Text = "Invalid assignment"

            End Try

        Else
            calculator.Select()
            If calculator.s <> 0 Then

                calculator.s = 0

                calculator.expression.Clear()
                calculator.expression.Select()
            End If

            calculator.expression.Paste(sender.text)

            calculator.trigfn.inv.Checked = False
        End If
    End Sub

    Private Sub Sethv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sethv.Click
        ' Keeps at most one capture mode active.
        Setlv.Checked = False
    End Sub

    Private Sub Setlv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setlv.Click
        Sethv.Checked = False
    End Sub
End Class
