''' <summary>
''' Drives the equals button, both through StartTests.evaluate and by direct clicks. Each test
''' checks the shown text, the s, inv and prvAns flags, the parser's precedence and juxtaposition
''' rules, and that a printed result reads back as the same value.
''' </summary>
Public Class EvaluateTests
    <Fact>
    Public Sub OperatorsAndBrackets()
        Dim calc = StartTests.shown()
        ' Traced: -2^2 is -(2^2) = -4, 2(3+4i) multiplies by juxtaposition to 6+8i, 10/5 = 2, and
        ' 2^3 mod 5 = 3, so -4+6+8i-2+3 = 3+8i.
        Assert.Equal("3+8i", StartTests.evaluate("-2^2+2(3+4i)-10/5+2^3 mod 5"))
        Assert.Equal(0, calc.inv)
        Assert.Equal(1, calc.s)
        Assert.Equal("3+8i", CStr(calc.prvAns))
        ' The text Number prints reads back as the same number.
        Assert.Equal("3E-07-0.5i", StartTests.evaluate("1.5E-07*2-i/2"))
        Assert.Equal("3E-07-0.5i", StartTests.evaluate(calc.value.Text))
    End Sub

    <Fact>
    Public Sub PolarInputInDegrees()
        Dim calc = StartTests.shown()
        StartTests.evaluate("1")
        calc.Angle.SelectedItem = "degree"
        ' A key typed after a result starts a new expression; the key itself then goes in.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(calc.expression, {New KeyPressEventArgs("2"c)})
        Assert.Equal(0, calc.s)
        Assert.Equal("", calc.expression.Text)
        calc.expression.AppendText("2")
        calc.L.PerformClick()
        calc.expression.AppendText("60")
        calc.eqls.PerformClick()
        ' 2∠60 in degrees is 2cos60 + 2sin60 i, which is 1+1.732…i.
        Assert.Equal("1+1.73205080756888i", calc.value.Text)
        calc.PolarToolStripMenuItem.Checked = True
        calc.eqls.PerformClick()
        Assert.Equal("2∠60", calc.value.Text)
        ' The polar text reads back as the same number.
        calc.expression.Text = calc.value.Text
        calc.eqls.PerformClick()
        Assert.Equal("2∠60", calc.value.Text)
    End Sub

    <Fact>
    Public Sub InvalidExpressionsKeepTheLastAnswer()
        Dim calc = StartTests.shown()
        StartTests.evaluate("7")
        For Each entry In {"", "(1+2", "2+", "1)", "Q", "I", "SΣI"}
            Assert.Equal("", StartTests.evaluate(entry))
            Assert.Equal(1, calc.inv)
            Assert.Equal("Invalid expression", calc.comment.Text)
            Assert.Equal("7", CStr(calc.prvAns))
        Next
    End Sub
End Class
