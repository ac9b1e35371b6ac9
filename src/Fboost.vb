''' <summary>
''' Turns button clicks into parameterless events, leaving whatever subscribes to decide what
''' closing or aborting does.
''' </summary>
Public Class Fboost
    Public Event closefb()
    Public Event abortFb()

    Private Sub ButRpmExit_Click(sender As Object, e As EventArgs) Handles ButRpmExit.Click
        ' With no handler attached, RaiseEvent does nothing.
        RaiseEvent closefb()
    End Sub

    Private Sub ButAbort_Click(sender As Object, e As EventArgs) Handles ButAbort.Click
        RaiseEvent abortFb()
    End Sub

    Private Sub ButAutoRPM_Click(sender As Object, e As EventArgs) Handles ButAutoRPM.Click

    End Sub

End Class
