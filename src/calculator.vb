Public Class calculator
    ''' <summary>
    ''' prvAns is the last result, read by the memory window. s is not 0 while a result is shown,
    ''' and inv is 0 when the last expression evaluated.
    ''' </summary>
    Public prvAns As New Number(0)
    Public s, inv As Integer
    Public memoryfrm As New memory
    Public trigfn As New trign
    Public engfrm As New eng
    Public seriesfrm As New series

    Private src As String      'The expression being read
    Private pos As Integer     'Where the reading stands in src
    Private index As Number    'The series index I, Nothing outside a series

    Private Sub calculator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Angle.SelectedIndex = 0
        ' Each tool window docks itself in its own Load, series last since it stacks above the
        ' other three.
        memoryfrm.Show()
        trigfn.Show()
        engfrm.Show()
        seriesfrm.Show()
    End Sub

    Private Sub calculator_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Repainting the tool windows lets their Paint handlers re-pin them to the new position.
        memoryfrm.Refresh()
        trigfn.Refresh()
        engfrm.Refresh()
        seriesfrm.Refresh()
    End Sub

    Private Sub eqls_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles eqls.Click
        comment.Text = ""
        src = expression.Text
        pos = 0
        index = Nothing
        Try
            Dim result As Number = sum()
            ' Anything left unread, such as a bracket never opened, makes the expression invalid.
            If pos < src.Length Then Throw New FormatException()
            value.Text = CType(result, String)
            prvAns = result
            inv = 0
            s = 1
        Catch ex As Exception
            ' prvAns keeps its value, and the memory and series windows see inv = 1.
            inv = 1
            value.Clear()
            comment.Text = "Invalid expression"
        End Try
        ' Focus goes back to the expression, where the next key typed starts a new one.
        expression.Select()
    End Sub

    ''' <summary>
    ''' Skips blanks, then takes t when it comes next.
    ''' </summary>
    Private Function take(ByVal t As String) As Boolean
        While pos < src.Length AndAlso src(pos) = " "c
            pos += 1
        End While
        If Not src.Substring(pos).StartsWith(t, StringComparison.Ordinal) Then Return False
        pos += t.Length
        Return True
    End Function

    Private Function sum() As Number           'Terms joined by + and -
        Dim x As Number = term()
        Do
            If take("+") Then
                x = x + term()
            ElseIf take("-") Then
                x = x - term()
            Else
                Return x
            End If
        Loop
    End Function

    Private Function term() As Number          'Factors joined by * / mod, or written straight after each other
        Dim x As Number = signed()
        Do
            If take("*") Then
                x = x * signed()
            ElseIf take("/") Then
                x = x / signed()
            ElseIf take("mod") Then
                x = x Mod signed()
            ElseIf pos < src.Length AndAlso ")+-".IndexOf(src(pos)) < 0 Then
                ' A factor straight after another multiplies it, so 3-2i reads as 3-(2*i).
                x = x * polar()
            Else
                Return x
            End If
        Loop
    End Function

    Private Function signed() As Number        'A unary minus binds looser than ^ and ∠
        If take("-") Then Return -signed()
        Return polar()
    End Function

    Private Function polar() As Number         'r∠θ is r.polarise(θ), θ in the Angle unit
        Dim x As Number = power()
        If take(L.Text) Then Return x.polarise(signed())
        Return x
    End Function

    Private Function power() As Number         'Right to left, so 2^3^2 is 2^9
        Dim x As Number = factor()
        If take("^") Then Return x ^ signed()
        Return x
    End Function

    Private Function factor() As Number
        If take("(") Then
            Dim x As Number = sum()
            If Not take(")") Then Throw New FormatException()
            Return x
        End If
        If take("i") Then Return Number.i()
        If take(seriesfrm.I.Text) Then
            If index Is Nothing Then Throw New FormatException()
            Return index
        End If
        If take(seriesfrm.sadd.Text) Then Return series(False)
        If take(seriesfrm.spr.Text) Then Return series(True)
        For Each fn In {"sin", "cos", "tan", "asin", "acos", "atan"}
            If take(fn) Then Return trig(fn, factor())
        Next

        ' The memory symbols are the memory buttons' captions.
        Dim slots() As Button = {memoryfrm.A, memoryfrm.B, memoryfrm.C, memoryfrm.D, memoryfrm.E, memoryfrm.F, memoryfrm.M, memoryfrm.X, memoryfrm.Y}
        Dim vals() As Number = {memoryfrm.vala, memoryfrm.valb, memoryfrm.valc, memoryfrm.vald, memoryfrm.vale, memoryfrm.valf, memoryfrm.valm, memoryfrm.valx, memoryfrm.valy}
        For k As Integer = 0 To 8
            If take(slots(k).Text) Then Return vals(k)
        Next

        ' A number as typed or as Number prints it, such as 12, .5 or 1.5E-07.
        Dim m = System.Text.RegularExpressions.Regex.Match(src.Substring(pos), "^(\d+\.?\d*|\.\d+)(E[+-]?\d+)?")
        If Not m.Success Then Throw New FormatException()
        pos += m.Length
        Return New Number(Val(m.Value))
    End Function

    ''' <summary>
    ''' SΣ(…) and SП(…): the bracketed expression is read again for each I from Irange(0) to
    ''' Irange(1). An empty range reads it once to find its end, and gives 0 for the sum and 1
    ''' for the product.
    ''' </summary>
    Private Function series(ByVal product As Boolean) As Number
        Dim start As Integer = pos
        Dim outer As Number = index
        Dim total As New Number(If(product, 1, 0))
        Dim k As Integer = seriesfrm.Irange(0)
        Do
            pos = start
            index = New Number(k)
            If Not take("(") Then Throw New FormatException()
            Dim x As Number = sum()
            If Not take(")") Then Throw New FormatException()
            If k <= seriesfrm.Irange(1) Then total = If(product, total * x, total + x)
            k += 1
        Loop While k <= seriesfrm.Irange(1)
        index = outer
        Return total
    End Function

    ''' <summary>
    ''' The argument of sin, cos and tan, and the result of their inverses, are in the Angle unit. An
    ''' argument that is not real gives NaN, as Number's Mod does.
    ''' </summary>
    Private Function trig(ByVal fn As String, ByVal x As Number) As Number
        If Not x.real() Then Return Double.NaN
        Dim half As Double = Math.PI    'Half a turn in the Angle unit
        If Angle.SelectedItem = "degree" Then half = 180.0
        If Angle.SelectedItem = "grade" Then half = 200.0
        Dim v As Double = x.rval
        Select Case fn
            Case "sin"
                Return Math.Sin(v * Math.PI / half)
            Case "cos"
                Return Math.Cos(v * Math.PI / half)
            Case "tan"
                Return Math.Tan(v * Math.PI / half)
            Case "asin"
                Return Math.Asin(v) * half / Math.PI
            Case "acos"
                Return Math.Acos(v) * half / Math.PI
            Case Else
                Return Math.Atan(v) * half / Math.PI
        End Select
    End Function

    Private Sub L_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles L.Click
        ' A shown result is cleared before the caption is pasted, as the tool windows' buttons do.
        If s <> 0 Then
            s = 0
            expression.Clear()
            expression.Select()
        End If
        expression.Paste(L.Text)
        trigfn.inv.Checked = False
    End Sub

    Private Sub expression_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles expression.KeyPress
        ' Typing after a result starts a new expression.
        If s <> 0 Then
            s = 0
            expression.Clear()
        End If
    End Sub
End Class
