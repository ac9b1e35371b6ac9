''' <summary>
''' Form that does no work itself: its three button handlers each raise one parameterless event
''' (autoO2, closefo2 or abortFO2) for a listener to act on, and its Load handler is empty.
''' </summary>
Public Class FO2
''' <summary>
''' With no event arguments, a handler learns only which button was clicked.
''' </summary>
Event autoO2()
Event closefo2()
Event abortFO2()
    Private Sub FO2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub ButAO2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAO2.Click
        RaiseEvent autoO2()

    End Sub

    Private Sub ButCO2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCO2.Click
        RaiseEvent closefo2()
    End Sub

    Private Sub ButAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAbort.Click
        RaiseEvent abortFO2()
    End Sub


End Class
