'WinForms wants one thread, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    ''' <summary>
    ''' The calculator the program shows (its default instance), shown before a click since a
    ''' hidden button's PerformClick does nothing, with Polar off and Angle radian.
    ''' </summary>
    Friend Shared Function shown() As calculator
        Dim calc As calculator = Einstein_Scientific_Calculator.My.MyProject.Forms.calculator
        calc.Show()
        calc.PolarToolStripMenuItem.Checked = False
        calc.Angle.SelectedItem = "radian"
        Application.DoEvents()
        Return calc
    End Function

    Friend Shared Function evaluate(ByVal text As String) As String
        Dim calc As calculator = Einstein_Scientific_Calculator.My.MyProject.Forms.calculator
        calc.expression.Text = text
        calc.eqls.PerformClick()
        Return calc.value.Text
    End Function

    <Fact>
    Public Sub ToolWindowsDockOnTheRightEdge()
        Dim calc = shown()
        Assert.True(calc.Visible)
        Assert.Equal(calc.Right, calc.memoryfrm.Left)
        Assert.Equal(calc.Bottom, calc.memoryfrm.Bottom)
        Assert.Equal(calc.memoryfrm.Top, calc.trigfn.Bottom)
        Assert.Equal(calc.trigfn.Top, calc.engfrm.Bottom)
        Assert.Equal(calc.engfrm.Top, calc.seriesfrm.Bottom)
        Assert.Equal(calc.Right, calc.seriesfrm.Left)
        ' Moving the calculator repaints them, and their Paint handlers re-pin them.
        calc.Left += 30
        Application.DoEvents()
        Assert.Equal(calc.Right, calc.memoryfrm.Left)
        Assert.Equal(calc.Right, calc.trigfn.Left)
        Assert.Equal(calc.Right, calc.engfrm.Left)
        Assert.Equal(calc.Right, calc.seriesfrm.Left)
        calc.Left -= 30
    End Sub
End Class
