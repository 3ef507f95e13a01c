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
End Class
