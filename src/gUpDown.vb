Public Class gUpDown
    Inherits NumericUpDown

#Region "Events"
    Public Event click(ByVal sender As Object, ByVal e As EventArgs)
    Public Event enter(ByVal sender As Object, ByVal e As EventArgs)
#End Region

    Private WithEvents mUpDown As NumericUpDown = Me

    ''' <summary>
    ''' Entering or clicking selects all text so typing replaces the value; both cases raise click.
    ''' </summary>
    Private Sub mUpDown_Enter_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mUpDown.Enter, mUpDown.Click
        Me.mUpDown.Select(0, sender.Text.Length())
        RaiseEvent click(sender, e)
    End Sub

End Class
