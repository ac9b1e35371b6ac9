''' <summary>
''' Feeds raw frames to the running program and checks the gauges, labels, status LEDs and log box.
''' It then checks the resync of a misaligned stream, the case of equal throttle ends and the 3 s
''' watchdog.
''' </summary>
Public Class DisplayTests
    <Fact>
    Public Sub Frame_IsShownOnEveryGaugeAndLabel()
        Using rig As New Rig(running:=True)
            ' Map 2 with the RPM, boost and Strech bits, over-rev on, Delphi with O2 hot and new.
            rig.Frame(speed:=8000, tps:=120, pw:=2500, o2:=128, o2Stat:=1 Or 8 Or 32, maps:=2 Or 32 Or 64 Or 128, revstat:=64, o22:=51)
            Assert.Equal("8000", rig.Text("Lrpm"))
            ' Throttle 120 over block 0's span of 20 to 220 is (120 - 20) / 200 = 50%.
            Assert.Equal("50%", rig.Text("Ltps"))
            Assert.Equal(50, rig.Ctl(Of ProgressBar)("PBTPS").Value)
            Assert.Equal("2500", rig.Text("Lpw"))
            Assert.Equal("100.00", rig.Text("Lstr"))
            Assert.Equal("2.5", rig.Text("Lo2"))
            Assert.Equal("1", rig.Text("Lo22"))
            Assert.Equal("13.8", rig.Text("Lvb"))
            ' The second O2 byte and the boost byte read at 5/255 V a byte: 51 gives 1 and 100
            ' gives 1.96.
            Assert.Equal("1.96", rig.Text("Lboost"))
            Assert.Equal("2", rig.Text("Lmap"))
            Assert.Equal({"ON", "ON", "ON", "ON", "ON", "OFF"}, {"LOR", "LRPMStat", "LBoostStat", "LEnab", "LDelphi", "Lo2On"}.Select(Function(n) rig.Text(n)))
            ' O2 above the switch voltage lights the real LED green; no synthetic bit leaves it red.
            Dim led = Function(n As String) CType(rig.Ctl(Of PictureBox)(n).Image, Bitmap).GetPixel(8, 8)
            Assert.True(led("PBO2A").G > led("PBO2A").R)
            Assert.True(led("PBO2S").R > led("PBO2S").G)
            ' 120 lies as near 60 as 180: the lower throttle bin is highlighted.
            Assert.Equal({False, False, True, False, False}, Enumerable.Range(1, 5).Select(Function(i) rig.Ctl(Of PictureBox)("PBT" & i).Visible))
            ' The log line is the frame in decimal: 8000 is 31 * 256 + 64, 2500 is 9 * 256 + 196,
            ' o2Stat 1|8|32 is 41 and the map byte 2|32|64|128 is 226.
            Assert.EndsWith(" 90 31 64 120 9 196 100 128 41 190 226 80 100 64 51 41 0" & vbCrLf, rig.Text("ComBox"))

            rig.Frame(o2:=10, o2Stat:=16 Or 128, maps:=2)
            ' With the bits cleared every flag reads OFF, and o2Stat 16|128 sets the O2 mode label
            ' to MAP.
            Assert.Equal({"OFF", "OFF", "OFF", "OFF", "OFF", "MAP"}, {"LOR", "LRPMStat", "LBoostStat", "LEnab", "LDelphi", "Lo2On"}.Select(Function(n) rig.Text(n)))
            Assert.True(led("PBO2A").R > led("PBO2A").G)
            Assert.True(led("PBO2S").G > led("PBO2S").R)
            rig.Frame(o2Stat:=8, maps:=2)
            Assert.Equal("SHFT", rig.Text("Lo2On"))
        End Using
    End Sub

    <Fact>
    Public Sub Frame_OutOfStep_IsBroughtBackIntoStep()
        Using rig As New Rig(running:=True)
            ' Three stray bytes come before a whole frame, and the frame after it still lands on
            ' the right fields.
            rig.Send(New Byte() {1, 2, 3}.Concat(Rig.FrameBytes(speed:=1000)).ToArray())
            rig.Frame(speed:=5000)
            Assert.Equal("5000", rig.Text("Lrpm"))
        End Using
    End Sub

    <Fact>
    Public Sub Frame_WithEqualThrottleEnds_LeavesThePercentAsItWas()
        Using rig As New Rig(running:=True)
            rig.Blocks(0) = {100, 100, 100, 100, 100}
            rig.Click("ButRelo")
            rig.Frame(tps:=150)
            ' With all of block 0 at 100 there is no span, so the earlier 50% and its bar stay,
            ' and LT3 keeps 20.
            Assert.Equal("50%", rig.Text("Ltps"))
            Assert.Equal("20", rig.Text("LT3"))
            Assert.Equal(50, rig.Ctl(Of ProgressBar)("PBTPS").Value)
        End Using
    End Sub

    <Fact>
    Public Sub Watchdog_SendsVWhenNoFrameCameFor3Seconds()
        Using rig As New Rig(running:=True)
            rig.Pause(2)
            Assert.Equal("", rig.Take())
            rig.Pause(1.5)
            Assert.Equal("V", rig.Take())
        End Using
    End Sub
End Class
