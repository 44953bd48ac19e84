Public Class gUpDown
    Inherits NumericUpDown

#Region "Events"
    Public Event click(ByVal sender As Object, ByVal e As EventArgs)
    Public Event enter(ByVal sender As Object, ByVal e As EventArgs)
#End Region

    Private WithEvents mUpDown As NumericUpDown = Me

    ''' <summary>
    ''' Entering or clicking selects all text so typing replaces the value; both cases raise click,
    ''' and entering also raises enter (mUpDown_Enter).
    ''' </summary>
    Private Sub mUpDown_Enter_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mUpDown.Enter, mUpDown.Click
        Me.mUpDown.Select(0, sender.Text.Length())
        RaiseEvent click(sender, e)
    End Sub

    ''' <summary>The enter event hides the inherited Enter, so it is raised here for those who handle it.</summary>
    Private Sub mUpDown_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mUpDown.Enter
        RaiseEvent enter(sender, e)
    End Sub

End Class
