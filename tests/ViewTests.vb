''' <summary>
''' Checks the display windows and the data logging of a running program. Each test works a button
''' or checkbox through the Rig and feeds in frames with chosen field values. It then inspects the
''' chart series or the log file that result. Dialogs are fetched with Rig.Dialog, and their
''' controls are found by name with Rig.Ctl.
''' </summary>
Public Class ViewTests
    <Fact>
    Public Sub ScopeView_DrawsSevenTracesOfTheFramesAndCloses()
        Using rig As New Rig(running:=True)
            rig.Click("ButScope")
            Dim scope = rig.Dialog(Of Fscope)()
            rig.Frame(speed:=5000, tps:=60, pw:=2000, o2:=128)
            rig.Frame(speed:=8000, tps:=200, pw:=3000, o2:=26, o2Stat:=128)
            Dim chart = rig.Ctl(Of Chart)("Chart1", scope)
            ' Each of the two frames adds one point to each of the seven series.
            Assert.Equal({2, 2, 2, 2, 2, 2, 2}, chart.Series.Select(Function(s) s.Points.Count))
            ' Index 1 holds the second frame's values as each trace scales them.
            Assert.Equal({200, 160, 25, 50, 30, 100, 100}, chart.Series.Select(Function(s) CInt(s.Points(1).Y)))
            Assert.Equal({0.0, 30.0}, {chart.ChartAreas(0).AxisX.Minimum, chart.ChartAreas(0).AxisX.Maximum})
            rig.Click("BC", scope)
            Assert.False(scope.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub O2Graph_PlotsO2AgainstTpsWithEnvelopes_AndTheButtonHidesAndClears()
        Using rig As New Rig(running:=True)
            rig.Click("ButO2Scope")
            Dim graph = rig.Dialog(Of O2Scope)()
            For i = 1 To 10
                ' Odd frames send O2 41 and even frames send 26, all at TPS 51.
                rig.Frame(tps:=51, o2:=If(i Mod 2 = 0, 26, 41))
            Next
            Dim chart = rig.Ctl(Of Chart)("ChO2", graph)
            ' The O2 series gets one point per frame, while the two envelope series hold 255
            ' points each.
            Assert.Equal({10, 255, 255}, chart.Series.Select(Function(s) s.Points.Count))
            ' Frame 1 is odd, so the first point comes from O2 41 at TPS 51. The envelopes are
            ' then compared at index 50 to two decimals.
            Assert.Equal(New PointF(1, 0.8), chart.Series(0).Points(0))
            Assert.Equal(0.83, chart.Series(1).Points(50).Y, 2)
            Assert.Equal(0.47, chart.Series(2).Points(50).Y, 2)
            rig.Click("ButO2Scope")
            Assert.False(graph.Visible)
            ' A second click on the same button hides the graph and empties all three series.
            Assert.Equal({0, 0, 0}, chart.Series.Select(Function(s) s.Points.Count))
        End Using
    End Sub

    <Fact>
    Public Sub Logging_AsksTheFileWritesHeaderAndRowsAndClosesWhenUnchecked()
        Using rig As New Rig(running:=True)
            rig.Answers.Enqueue("log.csv")
            rig.Ctl(Of CheckBox)("CBLog").Checked = True
            ' This frame opens the file but is not written as a row, as the four-line count below
            ' shows.
            rig.Frame()
            Assert.Equal("Currently Logging to: C:\Zentrix\PSLog.CSV", rig.Prompts.Single())
            rig.Frame(speed:=4000, tps:=51)
            rig.Ctl(Of CheckBox)("CBLog").Checked = False
            rig.Frame(speed:=5000)
            Dim lines = IO.File.ReadAllLines("log.csv")
            ' The four lines are the title, a second line, the column header and the row from the
            ' 4000 frame. The 5000 frame, sent after unchecking, is not logged.
            Assert.Equal(4, lines.Length)
            Assert.StartsWith("""Zentrix Instruments Power Strecher Data Logging File of: ", lines(0))
            Assert.Equal("""Time"",""Speed"",""TPS"",""PW"",""Strech"",""O2-1"",""O2-2"",""O2 Syn"",""Boost"",""Vbatt"",""O2Stat"",""MapStat""", lines(2))
            ' Time is skipped. TPS 51 is logged as 1.00 and Strech as 100.00.
            Assert.Equal({"4000", """1.00""", "2000", """100.00"""}, lines(3).Split(","c).Skip(1).Take(4))

            ' An empty answer, as Cancel gives, logs to the last file again and asks no more.
            rig.Ctl(Of CheckBox)("CBLog").Checked = True
            rig.Frame()
            rig.Frame(speed:=6000)
            rig.Ctl(Of CheckBox)("CBLog").Checked = False
            rig.Frame()
            ' Checking the box again recorded exactly one more prompt.
            Assert.Equal(2, rig.Prompts.Count)
            ' Row 3 now holds 6000, so the file was written from the start again, header included,
            ' rather than appended to.
            Assert.Equal("6000", IO.File.ReadAllLines("log.csv")(3).Split(","c)(1))
        End Using
    End Sub
End Class
