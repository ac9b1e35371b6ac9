''' <summary>
''' Forwards each of its four button clicks as a parameterless event, autorpm, autoRev, abortFRPM or
''' closefrpm, so that the subscriber does all the work.
''' </summary>
Public Class Frpm

    ''' <summary>
    ''' The events carry no arguments, so handlers must get any state they need elsewhere.
    ''' </summary>
    Public Event closefrpm()
    Public Event autorpm()
    Public Event autoRev()
    Public Event abortFRPM()

    Private Sub Frpm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub ButAutoRPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAutoRPM.Click
        RaiseEvent autorpm()
    End Sub

    Private Sub ButRpmExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRpmExit.Click
        ' The form does not close or hide itself here; that is left to the closefrpm handler.
        RaiseEvent closefrpm()
    End Sub

    Private Sub ButAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAbort.Click
        ' If no handler is attached, the click has no effect.
        RaiseEvent abortFRPM()
    End Sub

    Private Sub ButAutoRev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAutoRev.Click
        RaiseEvent autoRev()
    End Sub
End Class
