''' <summary>
''' Enter, even with modifier keys, is raised as an ordinary KeyDown event and reported handled, so
''' the grid's own Enter processing never runs; every other key goes through the base grid as usual.
''' </summary>
Public Class dgvDetails
    Inherits DataGridView

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean

        Select Case (keyData And Keys.KeyCode)
            Case Keys.Enter
                MyBase.OnKeyDown(New KeyEventArgs(keyData))
                Return True
        End Select
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
