''' <summary>
''' A memory panel that keeps nine named Number registers and either stores, adds or subtracts the
''' calculator's latest answer into one of them, or pastes a register's caption into the
''' calculator's expression. It works through the calculator form: it presses the equals button so
''' calculator.prvAns is current, writes status text to calculator.comment, and mostly hands focus
''' back to the calculator. The memsto, memadd and memsub checkboxes choose the mode, and with none
''' checked a register button only inserts its caption. The panel keeps itself docked to the
''' calculator's right edge, bottom-aligned.
''' </summary>
Public Class memory
    Public vala, valb, valc, vald, vale, valf, valm, valx, valy As New Number(0)
    Enum operation
        opstore = 0
        opadd = 1
        opsub = 2
    End Enum
    ''' <summary>
    ''' memval is ByRef, so the caller's field itself is replaced; sym is the button caption used in
    ''' the message. For example, with M holding 5 and prvAns 3, opadd leaves M at 8 and reports
    ''' "Now,M=8.".
    ''' </summary>
    Sub performop(ByRef memval As Number, ByVal op As operation, ByVal sym As Char)
        Select Case op
            Case operation.opstore
                memval = calculator.prvAns
                calculator.comment.Text = "Value stored in " & sym & "."

            Case operation.opadd
                memval = memval + calculator.prvAns
                calculator.comment.Text = "Value added to " & sym & "." & Environment.NewLine & "Now," & sym & "=" & Convert.ToString(memval) & "."
            Case operation.opsub
                memval = memval - calculator.prvAns
                calculator.comment.Text = "Value subtracted from " & sym & "." & Environment.NewLine & "Now," & sym & "=" & Convert.ToString(memval) & "."
        End Select
    End Sub
    Private Sub memory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        calculator.trigfn.inv.Checked = False
        calculator.Select()
    End Sub
    Public Sub memory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The left edge sits on the calculator's right edge, and the bottom edges line up.
        Location = New Point(calculator.Right, calculator.Bottom - Height)
        Me.Owner = calculator
        Me.BackColor = calculator.BackColor
    End Sub
    Private Sub memory_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Repeating the placement on every repaint keeps the panel docked after the calculator has
        ' moved.
        Location = New Point(calculator.Right, calculator.Bottom - Height)
    End Sub
    Private Sub memory_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        calculator.Select()
    End Sub
    Private Sub sel(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            Me.Click, A.Click, B.Click, C.Click, D.Click, E.Click, F.Click, M.Click, X.Click, Y.Click, viewall.Click, Clear.Click
        ' This shares Click events with memorybut_Click, so both handlers run for a register
        ' button.
        If calculator.s = 0 Then
            calculator.expression.Select()
        End If
    End Sub
    Private Sub memorybut_Click(ByVal sender As Object, ByVal ev As System.EventArgs) Handles _
           A.Click, B.Click, C.Click, D.Click, E.Click, F.Click, M.Click, X.Click, Y.Click
        Dim op As operation
        calculator.Select()
        calculator.comment.Text = ""
        ' In a mode, the click changes a register; otherwise the caption is inserted as text.
        If memsto.Checked Or memsub.Checked Or memadd.Checked Then
            ' An empty expression leaves every register unchanged and shows no message.
            If calculator.expression.TextLength = 0 Then
                Exit Sub
            End If
            ' Pressing equals first evaluates the expression, so prvAns holds its result before it
            ' is read.
            calculator.eqls.PerformClick()

            ' A register is updated only when calculator.inv is zero after evaluation; otherwise
            ' the click changes nothing.
            If calculator.inv = 0 Then
                If memsto.Checked Then
                    op = operation.opstore
                Else
                    If memadd.Checked Then
                        op = operation.opadd
                    Else
                        op = operation.opsub
                    End If
                End If
                ' The sender is matched against each button to pick the field that is passed
                ' ByRef.
                If Equals(sender, A) Then
                    performop(vala, op, sender.text)

                ElseIf Equals(sender, B) Then
                    performop(valb, op, sender.text)

                ElseIf Equals(sender, C) Then
                    performop(valc, op, sender.text)

                ElseIf Equals(sender, D) Then
                    performop(vald, op, sender.text)

                ElseIf Equals(sender, E) Then
                    performop(vale, op, sender.text)

                ElseIf Equals(sender, F) Then
                    performop(valf, op, sender.text)

                ElseIf Equals(sender, M) Then
                    performop(valm, op, sender.text)

                ElseIf Equals(sender, X) Then
                    performop(valx, op, sender.text)

                ElseIf Equals(sender, Y) Then
                    performop(valy, op, sender.text)
                End If

            End If
        Else
            ' When s is nonzero, the expression is cleared and s reset, so the caption starts a
            ' fresh expression.
            If calculator.s <> 0 Then
                calculator.s = 0
                calculator.expression.Clear()
                calculator.expression.Select()
            End If
            ' Paste puts the caption at the caret, replacing any selected text.
            calculator.expression.Paste(sender.text)
            If calculator.trigfn.inv.Checked Then
                calculator.trigfn.inv.Checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each mode box unchecks the other two, so at most one mode is active at a time.
    ''' </summary>
    Private Sub memsub_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles memsub.Click
        calculator.comment.Text = ""
        memadd.Checked = False
        memsto.Checked = False
        calculator.Select()
    End Sub

    Private Sub memadd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles memadd.Click
        calculator.comment.Text = ""
        memsub.Checked = False
        memsto.Checked = False
        calculator.Select()
    End Sub

    Private Sub memsto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles memsto.Click
        calculator.comment.Text = ""
        memadd.Checked = False
        memsub.Checked = False
        calculator.Select()
    End Sub

    Private Sub viewall_Click(ByVal sender As Object, ByVal ev As System.EventArgs) Handles viewall.Click

        calculator.comment.Text = ""
        ' Each register appears on its own line as caption=value.
        MsgBox(A.Text & "=" & Convert.ToString(vala) & Environment.NewLine & _
        B.Text & "=" & Convert.ToString(valb) & Environment.NewLine & _
        C.Text & "=" & Convert.ToString(valc) & Environment.NewLine & _
        D.Text & "=" & Convert.ToString(vald) & Environment.NewLine & _
        E.Text & "=" & Convert.ToString(vale) & Environment.NewLine & _
        F.Text & "=" & Convert.ToString(valf) & Environment.NewLine & _
        M.Text & "=" & Convert.ToString(valm) & Environment.NewLine & _
        X.Text & "=" & Convert.ToString(valx) & Environment.NewLine & _
        Y.Text & "=" & Convert.ToString(valy) & Environment.NewLine)
    End Sub

    Private Sub Clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clear.Click
        calculator.comment.Text = ""
        ' The mode checkboxes are left as they are; only the values return to zero.
        vala = 0
        valb = 0
        valc = 0
        vald = 0
        vale = 0
        valf = 0
        valm = 0
        valx = 0
        valy = 0
    End Sub
End Class
