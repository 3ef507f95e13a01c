Public Class SeriesTests
    ''' <summary>
    ''' Sets a bound as a user does: the expression, the SetLow or SetHigh box, then I.
    ''' </summary>
    Private Shared Sub bound(ByVal calc As calculator, ByVal text As String, ByVal mode As CheckBox)
        calc.expression.Text = text
        mode.Checked = True
        calc.seriesfrm.I.PerformClick()
    End Sub

    <Fact>
    Public Sub SumAndProductOverTheBounds()
        Dim calc = StartTests.shown(), ser = calc.seriesfrm
        bound(calc, "3-2", ser.Setlv)
        bound(calc, "2*2", ser.Sethv)
        Assert.Equal(1, ser.Irange(0))
        Assert.Equal(4, ser.Irange(1))
        ser.sadd.PerformClick()
        calc.expression.AppendText("(")
        ser.I.PerformClick()
        calc.expression.AppendText("^2)")
        Assert.Equal("SΣ(I^2)", calc.expression.Text)
        calc.eqls.PerformClick()
        Assert.Equal("30", calc.value.Text)
        Assert.Equal("24", StartTests.evaluate("SП(I)"))
        ' An empty range gives 0 for the sum and 1 for the product.
        bound(calc, "5", ser.Setlv)
        Assert.Equal("0", StartTests.evaluate("SΣ(I)"))
        Assert.Equal("1", StartTests.evaluate("SП(I)"))
    End Sub

    <Fact>
    Public Sub BoundThatIsNotWholeIsInvalid()
        Dim calc = StartTests.shown(), ser = calc.seriesfrm
        bound(calc, "2", ser.Setlv)
        bound(calc, "5/2", ser.Setlv)
        Assert.Equal("Invalid assignment", calc.comment.Text)
        Assert.Equal(2, ser.Irange(0))
        Assert.False(ser.Setlv.Checked)
    End Sub
End Class
