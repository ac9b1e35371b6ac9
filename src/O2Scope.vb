''' <summary>
''' While visible, main plots each frame's O2 against throttle voltage on its ChO2 chart, with min
''' and max envelopes.
''' </summary>
Public Class O2Scope

End Class
