''' <summary>
''' Turns exit and abort button clicks into the closefTM and abortFTM events, leaving what closing
''' or aborting does to the subscribers.
''' </summary>
Public Class FTPSMAN

    Public Event closefTM()
    Private Sub buttexit_Click(sender As System.Object, e As System.EventArgs) Handles ButTExit.Click
        RaiseEvent closefTM()
    End Sub
    Public Event abortFTM()
    Private Sub butTabort_Click(sender As System.Object, e As System.EventArgs) Handles butTabort.Click
        RaiseEvent abortFTM()
    End Sub
End Class
