''' <summary>
''' Checks Number's operators, text and fraction handling, both directly and through the evaluator.
''' Where the text depends on the calculator's Polar and Angle settings, shown() is called first,
''' which sets them to off and radian.
''' </summary>
Public Class NumberTests
    Private Shared Function complex(ByVal re As Double, ByVal im As Double) As Number
        Return New Number(re) + New Number(im) * Number.i()
    End Function

    <Fact>
    Public Sub OperatorsGiveCartesianText()
        Dim calc = StartTests.shown()
        Dim a = complex(3, 2), b = complex(1, -1)
        Assert.Equal("3+2i", CStr(a))
        Assert.Equal("4+1i", CStr(a + b))
        Assert.Equal("2+3i", CStr(a - b))
        ' (3+2i)(1-i) = 3-3i+2i+2 = 5-1i, and on the next line (1+i)/(1-i) = i, printed with its
        ' zero real part as 0+1i.
        Assert.Equal("5-1i", CStr(a * b))
        Assert.Equal("0+1i", CStr(complex(1, 1) / b))
        Assert.Equal("8", CStr(New Number(2) ^ New Number(3)))
        Assert.Equal("0", CStr(New Number(0) ^ New Number(2)))
        Assert.Equal("1", CStr(New Number(7) Mod New Number(3)))
        Assert.Equal("-3-2i", CStr(-a))
    End Sub

    <Fact>
    Public Sub PolarTextInTheChosenUnit()
        Dim calc = StartTests.shown()
        calc.PolarToolStripMenuItem.Checked = True
        calc.Angle.SelectedItem = "degree"
        ' |1+i| = √2 at 45 degrees, which is 50 grades, since half a turn is 180 degrees or 200
        ' grades.
        Assert.Equal("1.4142135623731∠45", CStr(complex(1, 1)))
        calc.Angle.SelectedItem = "grade"
        Assert.Equal("1.4142135623731∠50", CStr(complex(1, 1)))
        ' A real number keeps its plain text.
        Assert.Equal("-2", CStr(New Number(-2)))
    End Sub

    <Fact>
    Public Sub ModOfAComplexNumberIsNaN()
        StartTests.shown()
        Assert.Equal("NaN", CStr(complex(1, 1) Mod New Number(2)))
    End Sub

    <Fact>
    Public Sub FractionsDropRoundingNoise()
        Dim f As Boolean, num, den As Long
        Number.findfract(0.75, f, num, den)
        Assert.True(f)
        Assert.Equal(3L, num)
        Assert.Equal(4L, den)
        Assert.Equal("0.3", CStr(New Number(0.1) + New Number(0.2)))
    End Sub

    <Fact>
    Public Sub WrittenNumberReadsBack()
        StartTests.shown()
        Dim a = complex(2.5, Math.PI), b As New Number
        Dim text As String = a.fw()
        b.fr(text)
        Assert.Equal(text, b.fw())
        Assert.Equal(CStr(a), CStr(b))
    End Sub

    <Fact>
    Public Sub PowerWithAComplexSide()
        StartTests.shown()
        Assert.Equal("0-1i", StartTests.evaluate("i^3"))
        ' 2^i = cos(ln 2) + i sin(ln 2), with ln 2 ≈ 0.6931.
        Assert.Equal("0.769238901363972+0.638961276313635i", StartTests.evaluate("2^i"))
    End Sub

    <Fact>
    Public Sub NegativeModulusTurnsHalfAround()
        Dim calc = StartTests.shown()
        calc.Angle.SelectedItem = "degree"
        Assert.Equal("-4.33012701892219-2.5i", StartTests.evaluate("-(5∠30)"))
        ' The bracket is needed here. Unary minus binds looser than ∠, so -5∠30 would parse as
        ' -(5∠30), whereas (0-5)∠30 hands polarise a negative modulus. Both results land half a
        ' turn from 5∠30.
        Assert.Equal("-4.33012701892219-2.5i", StartTests.evaluate("(0-5)∠30"))
    End Sub
End Class
