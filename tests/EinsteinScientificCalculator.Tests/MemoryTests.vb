''' <summary>
''' Exercises the memory window through its slot buttons. A helper types an expression and clicks a
''' slot with at most one mode box checked, and each test then reads back the comment text, the slot
''' value or, for View All, the message box text. The mode box is unchecked after each click, so the
''' next click starts with none set.
''' </summary>
Public Class MemoryTests
    ''' <summary>
    ''' Types the expression, then clicks the slot button with the mode box given (Nothing for
    ''' none) checked.
    ''' </summary>
    Private Shared Sub click(ByVal calc As calculator, ByVal text As String, ByVal mode As CheckBox, ByVal slot As Button)
        calc.expression.Text = text
        If mode IsNot Nothing Then mode.Checked = True
        slot.PerformClick()
        If mode IsNot Nothing Then mode.Checked = False
    End Sub

    <Fact>
    Public Sub StoreAddAndSubChangeTheSlot()
        Dim calc = StartTests.shown(), mem = calc.memoryfrm
        click(calc, "2+i", mem.memsto, mem.B)
        Assert.Equal("Value stored in Β.", calc.comment.Text)
        click(calc, "3", mem.memadd, mem.B)
        ' The comment names the slot by its button's Greek caption. 2+i plus 3 gives 5+1i, and
        ' taking i away next leaves 5, shown with no imaginary part.
        Assert.Equal("Value added to Β." & Environment.NewLine & "Now,Β=5+1i.", calc.comment.Text)
        click(calc, "i", mem.memsub, mem.B)
        Assert.Equal("Value subtracted from Β." & Environment.NewLine & "Now,Β=5.", calc.comment.Text)
        Assert.Equal("5", CStr(mem.valb))
    End Sub

    <Fact>
    Public Sub SymbolInsertedByItsButtonEvaluates()
        Dim calc = StartTests.shown(), mem = calc.memoryfrm
        click(calc, "4", mem.memsto, mem.C)
        ' A shown result is cleared before the symbol goes in.
        click(calc, "", Nothing, mem.C)
        Assert.Equal("Γ", calc.expression.Text)
        calc.expression.AppendText("^2/2")
        calc.eqls.PerformClick()
        ' The parser maps the caption Γ to valc, so Γ^2/2 = 16/2 = 8.
        Assert.Equal("8", calc.value.Text)
    End Sub

    <Fact>
    Public Sub EmptyOrInvalidExpressionLeavesTheSlot()
        Dim calc = StartTests.shown(), mem = calc.memoryfrm
        click(calc, "6", mem.memsto, mem.D)
        Dim before As Number = mem.vald
        click(calc, "", mem.memsto, mem.D)
        ' Assert.Same checks that the slot still holds the very same Number object, so an empty
        ' expression does not replace it. The empty expression also leaves the comment blank.
        Assert.Same(before, mem.vald)
        Assert.Equal("", calc.comment.Text)
        click(calc, "2+", mem.memadd, mem.D)
        Assert.Equal(1, calc.inv)
        Assert.Equal("Invalid expression", calc.comment.Text)
        Assert.Same(before, mem.vald)
    End Sub

    <Fact>
    Public Sub ViewAllListsTheSlotsAndClearEmptiesThem()
        Dim calc = StartTests.shown(), mem = calc.memoryfrm
        mem.Clear.PerformClick()
        click(calc, "1-2i", mem.memsto, mem.Y)
        ' View All's message box is modal, so a timer reads its text and closes it.
        Dim shownText As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       ' The box is found as an open form with a private instance
                                       ' field named msgbox_text. Closing that form ends the modal
                                       ' call, so PerformClick returns.
                                       Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       If field IsNot Nothing Then
                                           shownText = field.GetValue(f)
                                           timer.Stop()
                                           f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        mem.viewall.PerformClick()
        Dim nl = Environment.NewLine
        ' Slots are listed in button order, each line ending in a newline. Only Ψ is not 0,
        ' because Clear ran first.
        Assert.Equal("Α=0" & nl & "Β=0" & nl & "Γ=0" & nl & "Δ=0" & nl & "Ε=0" & nl & "Ζ=0" & nl & "Μ=0" & nl & "Χ=0" & nl & "Ψ=1-2i" & nl, shownText)
        mem.Clear.PerformClick()
        Assert.Equal("0", CStr(mem.valy))
    End Sub
End Class
