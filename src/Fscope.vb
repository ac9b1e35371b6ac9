''' <summary>
''' Raises closescope on a BC click and leaves any closing to subscribers.
''' </summary>
Public Class Fscope
    Public Event closescope()
    Private Sub BC_Click(sender As System.Object, e As System.EventArgs) Handles BC.Click
        RaiseEvent closescope()
    End Sub

End Class
