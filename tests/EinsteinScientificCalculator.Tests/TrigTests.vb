''' <summary>
''' Checks that the trig buttons paste sin, cos or tan, or the a-prefixed inverse when inv is
''' checked, clearing a shown result first. Also checks that trig evaluates in the Angle unit and
''' gives NaN for an argument that is not real.
''' </summary>
Public Class TrigTests
    <Fact>
    Public Sub ButtonsPasteTheFunctionOrItsInverse()
        Dim calc = StartTests.shown(), trig = calc.trigfn
        calc.Angle.SelectedItem = "degree"
        StartTests.evaluate("1")
        trig.sinbut.PerformClick()
        calc.expression.AppendText("(30)")
        calc.eqls.PerformClick()
        Assert.Equal("0.5", calc.value.Text)
        trig.inv.Checked = True
        trig.cosbut.PerformClick()
        Assert.False(trig.inv.Checked)
        calc.expression.AppendText("(0.5)")
        Assert.Equal("acos(0.5)", calc.expression.Text)
        calc.eqls.PerformClick()
        Assert.Equal("60", calc.value.Text)
    End Sub

    <Fact>
    Public Sub ArgumentInTheAngleUnitAndReal()
        Dim calc = StartTests.shown()
        calc.Angle.SelectedItem = "grade"
        ' Blanks are skipped, so atan 1 reads. π/4 in grades is 50.
        Assert.Equal("50", StartTests.evaluate("atan 1"))
        Assert.Equal("NaN", StartTests.evaluate("sin(i)"))
    End Sub
End Class
