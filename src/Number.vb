Public Class Number

    Public rval As realnum       'Real value, amplitude always 0
    Public ival As realnum       'Imaginary value, amplitude always pi/2
    Public modulus As realnum    'Modulus of the number
    Public amplitude As realnum  'Amplitude of the number  (0 to 2pi)

    Public Sub New()     'Constructor
        rval = New realnum
        ival = New realnum
        modulus = New realnum
        amplitude = New realnum
    End Sub

    Public Sub New(ByVal x As Number)   'Assignment to another Number
        rval = x.rval
        ival = x.ival
        modulus = x.modulus
        amplitude = x.amplitude
    End Sub

    Public Sub New(ByVal x As Integer)    'Assignment to an integer
        modulus = Math.Abs(x)
        ' A negative value lies on the negative real axis, so its amplitude is pi. For example -3
        ' gives modulus 3 and amplitude pi.
        If (x < 0) Then
            amplitude = Math.PI
        Else
            amplitude = 0.0
        End If
        rval = x
        ival = 0
    End Sub

    Public Sub New(ByVal x As Double)     'Assignment to a floating value
        rval = x
        modulus = Math.Abs(x)
        If (x < 0) Then
            amplitude = Math.PI
        Else
            amplitude = 0.0
        End If
        ival = 0
    End Sub

    Public Function real() As Boolean   'If used as a check to determine whether the instance is a real number or a complex number
        If ival = 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Tries denominators 1 to 999 and keeps the smallest that gives a whole product. For example
    ''' 0.75 gives 3/4 at mult 4. The product is rounded to 15 places so float noise does not hide a
    ''' match. When f is False, num and den are left unchanged.
    ''' </summary>
    Public Shared Sub findfract(ByVal val As Double, ByRef f As Boolean, ByRef num As Long, ByRef den As Long)
        Dim mult As Integer = 1
        While (mult < 1000)
            Dim temp As Double = mult * val
            temp = Math.Round(temp, 15)
            If temp = Math.Truncate(temp) Then
                f = True
                num = temp
                den = mult
                Return
            End If
            mult += 1
        End While
        f = False
    End Sub

    Public Sub findamp()   'Find and fix the amplitude assuming rval and ival are given and correct
        If ival = 0 And rval = 0 Then
            amplitude = 0
        Else
            ' Returns an angle in (-pi, pi], not 0 to 2pi. For example rval -1, ival -1: Atan(1)
            ' is pi/4, pi - pi/4 is 3pi/4, then the sign flip gives -3pi/4.
            amplitude = Math.Abs(Math.Atan(ival / rval))
            If (ival = 0 Or ival > 0) And (rval = 0 Or rval > 0) Then       'Quadrant I
                Return
            End If
            If rval < 0 Then                                      'Quadrant II and III
                amplitude = Math.PI - amplitude
                If ival < 0 Then                                  'Quadrant III puts it in Fourth
                    amplitude = -amplitude
                End If
            Else                                                  'Quadrant IV
                amplitude = -amplitude
            End If
        End If
    End Sub

    Public Shared Operator +(ByVal a As Number, ByVal b As Number) As Number
        Dim c As New Number

        c.rval = a.rval + b.rval                        'Add the real and imaginary parts
        c.ival = a.ival + b.ival

        c.modulus = Math.Sqrt(c.rval ^ 2 + c.ival ^ 2)   'Find out modulus
        c.findamp()                                  'Find out amplitude

        c.adjust()

        Return c
    End Operator

    Public Shared Operator -(ByVal a As Number, ByVal b As Number) As Number
        Dim c As New Number

        c.rval = a.rval - b.rval                        'Subtract the real and imaginary parts
        c.ival = a.ival - b.ival

        c.modulus = Math.Sqrt(c.rval ^ 2 + c.ival ^ 2)   'Find out modulus
        c.findamp()                                  'Find out amplitude

        c.adjust()

        Return c
    End Operator

    Public Shared Operator -(ByVal a As Number) As Number
        Dim c As New Number(a)

        c.rval = -a.rval
        c.ival = -a.ival
        c.modulus = a.modulus

        ' A half-turn rotation. If the result falls below -pi it is wrapped back, so -pi/2 becomes
        ' -3pi/2 and then pi/2.
        c.amplitude -= Math.PI

        If c.amplitude < -Math.PI Then c.amplitude += 2 * Math.PI

        Return c
    End Operator

    Public Shared Operator *(ByVal a As Number, ByVal b As Number) As Number              'Complex multiplication
        Dim c As New Number

        c.rval = a.rval * b.rval - a.ival * b.ival          'Find out the real and imaginary parts
        c.ival = a.rval * b.ival + a.ival * b.rval

        c.modulus = a.modulus * b.modulus   'Multiply moduli and add amplitudes
        ' The amplitudes are added without being wrapped into a range here.
        c.amplitude = (a.amplitude + b.amplitude)
        c.adjust()


        Return c
    End Operator

    Public Shared Operator /(ByVal a As Number, ByVal b As Number) As Number              'Complex division
        Dim c As New Number

        Dim x As realnum

        ' The divisor is the squared modulus of b, because a is multiplied by b's conjugate. For
        ' example (1+i)/(1-i): x is 2, rval is 0 and ival is 1, giving i.
        x = (b.rval ^ 2 + b.ival ^ 2)

        c.rval = (a.rval * b.rval + a.ival * b.ival) / x          'Find out the real and imaginary parts
        c.ival = (a.ival * b.rval - a.rval * b.ival) / x

        c.modulus = a.modulus / b.modulus       'Find out the modulus and amplitude
        c.amplitude = (a.amplitude - b.amplitude)
        c.adjust()

        Return c
    End Operator

    Public Shared Operator Mod(ByVal a As Number, ByVal b As Number) As Number              'Real modulus
        Dim c As New Number

        ' Only works on two real numbers; any other input gives NaN.
        If (a.real() And b.real()) Then
            c.rval = a.rval Mod b.rval
            c.modulus = Math.Abs(c.rval)
            If c.rval < 0 Then
                c.amplitude = Math.PI
            End If
        Else
            c = Double.NaN
        End If

        c.adjust()

        Return c
    End Operator

    Public Shared Operator ^(ByVal a As Number, ByVal b As Number) As Number              'Complex exponentiation
        Dim c As New Number


        Dim x, y As realnum         'Temp values to prevent rounding error

        x = Math.Cos(b.amplitude)
        y = Math.E

        'Complex Exponentiation Formula
        c.modulus = (a.modulus ^ (b.modulus * x)) * (y ^ (-a.amplitude * b.modulus * Math.Sin(b.amplitude)))   'Find the modulus
        ' For a = r∠θ and b = c+di the amplitude is d*ln(r) + c*θ, not wrapped until the next
        ' line.
        c.amplitude = (b.modulus * Math.Sin(b.amplitude) * Math.Log(a.modulus)) + (a.amplitude * b.modulus * x)    'Find the new amplitude
        ' Mod keeps the sign of its left side, so the angle can stay negative but stays under 2pi
        ' in size.
        c.amplitude = c.amplitude Mod (2 * Math.PI)
        If c.modulus = 0 Then c.amplitude = 0    'A zero result has no angle, and 0*ln(0) would make it NaN
        x = c.modulus * Math.Cos(c.amplitude)
        y = c.modulus * Math.Sin(c.amplitude)

        c.rval = x
        c.ival = y

        c.adjust()

        Return c
    End Operator

    Public Shared Widening Operator CType(ByVal x As Long) As Number
        Return New Number(x)
    End Operator

    Public Shared Widening Operator CType(ByVal x As Double) As Number
        Return New Number(x)
    End Operator

    Public Shared Narrowing Operator CType(ByVal x As Number) As String

        If x.real Then
            Return CType(x.rval, String)
        End If

        ' Polar text is the modulus, then the separator from L, then the angle. A grade is pi/200
        ' rad, so radians are multiplied by 200/pi.
        If (calculator.PolarToolStripMenuItem.Checked) Then
            Dim op As String

            op = CType(x.modulus, String)
            op &= calculator.L.Text

            Dim y As realnum

            Select Case calculator.Angle.SelectedItem
                Case "degree"
                    y = (x.amplitude) * 180 / Math.PI
                    op &= CType(y, String)
                Case "grade"
                    y = (x.amplitude) * 200 / Math.PI
                    op &= CType(y, String)
                Case Else
                    op &= CType(x.amplitude, String)
            End Select

            Return op

        Else
            Dim op As String

            op = CType(x.rval, String)

            ' ival is never zero here, so the sign is printed on its own, followed by the size of
            ' ival. For example 3 and -2 give "3-2i".
            If x.ival > 0 Then
                op &= "+"
            Else
                op &= "-"
            End If

            Dim g As realnum

            g = x.ival

            If g < 0 Then
                g *= -1.0
            End If

            op &= CType(g, String)

            op &= "i"

            Return op
        End If
    End Operator

    Public Overrides Function ToString() As String
        Return CType(Me, String)
    End Function

    Public Shared Function i() As Number
        Dim x As New Number
        x.amplitude = Math.PI / 2
        x.rval = 0
        x.ival = 1
        x.modulus = 1
        Return x
    End Function

    Public Function polarise(ByVal x As Number) As Number           'Change from cartesian to polar form given equal modulus and amplitude
        Dim p As New Number(x)

        If (x.ival = 0 And ival = 0) Then
            p.modulus = modulus           'Take original modulus
            p.amplitude = x.rval        'Change x.rval to radian and assign

            ' The real value of x is read as an angle in the selected unit and converted to
            ' radians. Me supplies the modulus, and a non-zero amplitude on Me (a negative Me)
            ' turns the point half a turn.
            If calculator.Angle.SelectedItem = "degree" Then
                p.amplitude = (p.amplitude * Math.PI) / 180.0
            ElseIf calculator.Angle.SelectedItem = "grade" Then
                p.amplitude = (p.amplitude * Math.PI) / 200.0
            End If

            If Not (amplitude = 0) Then p.amplitude = p.amplitude + Math.PI

            p.rval = p.modulus * Math.Cos(p.amplitude)
            p.rval = Math.Round(p.rval, 14)
            p.ival = p.modulus * Math.Sin(p.amplitude)
            p.ival = Math.Round(p.ival, 14)
        Else
            p = Double.NaN
        End If

        Return p
    End Function

    Public Function fw() As String
        ' Field order is rval, ival, modulus, amplitude; fr reads the same order.
        Return rval.fw() & "*" & ival.fw() & "*" & modulus.fw() & "*" & amplitude.fw()
    End Function

    Public Sub fr(ByRef s As String)
        Dim tokens() As String

        ' s must hold at least four "*"-separated fields, or the indexing below throws.
        tokens = s.Split("*"c)

        rval.fr(tokens(0))
        ival.fr(tokens(1))
        modulus.fr(tokens(2))
        amplitude.fr(tokens(3))
    End Sub

    Private Sub adjust()
        ' Parts within 1e-15 of zero count as zero, so nearly real results pass real() and print
        ' without an "i".
        If (ival < 0.000000000000001 And ival > -0.000000000000001) Then ival = 0

        If (modulus.validfr And amplitude.validfr And rval.validfr And ival.validfr) Then
            ' All values are set and consistent, don't change anything
        ElseIf (modulus.validfr And amplitude.validfr) Then                                 'Modulus and Amplitude present, use to find rval ival
            rval = modulus * Math.Cos(amplitude)
            rval = Math.Round(rval, 14)
            ival = modulus * Math.Sin(amplitude)
            ival = Math.Round(ival, 14)
        ElseIf (rval.validfr And ival.validfr) Then
            modulus = Math.Sqrt(rval ^ 2 + ival ^ 2)
            findamp()

            If (rval = 0 Or ival = 0) Then
                ' On an axis the modulus first takes the signed part, then is negated when
                ' negative so it never ends below zero. For example rval -2, ival 0 gives modulus
                ' 2 and amplitude pi.
                modulus = ival

                If (ival = 0) Then
                    modulus = rval
                    amplitude = 0
                    If rval < 0 Then
                        modulus *= -1.0
                        amplitude = Math.PI
                    End If
                ElseIf ival < 0 Then
                    modulus *= -1.0
                    amplitude = -Math.PI / 2
                End If
            End If
        End If
    End Sub

End Class
