''' <summary>
''' Drives the throttle calibrations and the master autocalibration from the main form and its
''' manual dialog, with Sweep feeding the frames and Take checking the bytes sent. Breakpoints stay
''' at 0, 5, 20, 80 and 100 percent of the throttle span. Volts map to bytes at 51 a volt, capped at
''' 255.
''' </summary>
Public Class CalibrationTests
    ''' <summary>Frames for a little over 5 s, the throttle going from 30 to 230 and back.</summary>
    Private Shared Sub Sweep(rig As Rig)
        ' Even frames carry throttle 30 with speed 2000 and pulse width 1000, odd frames 230 with
        ' 9000 and 3000, so the program sees the whole span many times over.
        Dim start = Date.Now
        Dim n = 0
        While (Date.Now - start).TotalSeconds < 5.6
            Dim tps = If(n Mod 2 = 0, 30, 230)
            rig.Frame(speed:=If(tps = 230, 9000, 2000), tps:=tps, pw:=If(tps = 230, 3000, 1000))
            n += 1
            rig.Pause(0.1)
        End While
    End Sub

    <Fact>
    Public Sub TpsAutoCal_SendsBreakpointsOfTheSeenSpan()
        Using rig As New Rig(running:=True)
            rig.Click("ButTPSCal")
            Sweep(rig)
            ' The seen span is 30 to 230, 200 wide: 5% of it gives 40, 20% gives 70 and 80% gives
            ' 190.
            Assert.Contains(rig.Cmd("vL", 0, 30, 40, 70, 190, 230, "V"), rig.Take())
            Assert.Equal({"0", "5", "20", "80", "100"}, Enumerable.Range(1, 5).Select(Function(i) rig.Text("LT" & i)))
        End Using
    End Sub

    <Fact>
    Public Sub TpsManualCal_ShowsVoltsAndSendsThemBackOnOk()
        Using rig As New Rig(running:=True)
            rig.Click("ButTPSMan")
            Dim dialog = rig.Dialog(Of FTPSMAN)()
            ' Rig's block 0, {20, 30, 60, 180, 220}, is shown at 5/255 V a byte: 20 gives 0.39 and
            ' 220 gives 4.31.
            Assert.Equal({"0.39", "0.59", "1.18", "3.53", "4.31"}, Enumerable.Range(1, 5).Select(Function(i) rig.Text("TBR" & i, dialog)))
            For i = 1 To 5
                ' Types 0.20, 1.20 and so on up to 4.20, which at 51 a volt come back as 10, 61,
                ' 112, 163 and 214.
                rig.Ctl(Of TextBox)("TBR" & i, dialog).Text = (i - 0.8).ToString("0.00")
            Next
            rig.Click("ButTExit", dialog)
            Assert.False(dialog.Visible)
            Assert.Equal(rig.Cmd("vL", 0, 10, 61, 112, 163, 214, "V"), rig.Take())

            rig.Click("ButTPSMan")
            rig.Ctl(Of TextBox)("TBR1", dialog).Text = "3.00"
            ' Abort sends nothing, even though a box was edited.
            rig.Click("butTabort", dialog)
            Assert.False(dialog.Visible)
            Assert.Equal("", rig.Take())

            ' With a decimal comma the volts show as "0,20" and so on: OK sends back what was shown.
            ' A breakpoint over 5 V is capped at one byte.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            rig.Click("ButTPSMan")
            rig.Ctl(Of TextBox)("TBR5", dialog).Text = "5,10"
            rig.Click("ButTExit", dialog)
            Assert.Equal(rig.Cmd("vL", 0, 10, 61, 112, 163, 255, "V"), rig.Take())
        End Using
    End Sub

    <Fact>
    Public Sub MasterAutocal_WalksThePhasesAndSendsTheBlocks()
        Using rig As New Rig(running:=True)
            rig.Click("bac")
            Assert.Equal("ABORT", rig.Text("bac"))
            Dim phases As New List(Of String)
            AddHandler rig.Ctl(Of Label)("LMAC").TextChanged, Sub(sender, e) phases.Add(CType(sender, Label).Text)
            Sweep(rig)
            ' The phase label steps through each phase as the sweep goes on and is left blank at
            ' the end.
            Assert.Equal({"IDLE", "Go WOT", "Redline", "IDLE", "DONE", ""}, phases)
            Assert.Contains(rig.Cmd("vL", 0, 30, 40, 70, 190, 230, "V",
                                    "L", 10, 33, 200, 230, 10, 50, "L", 11, 5, 45, 15, 50, 26,
                                    "L", 12, 20, 36, 54, 72, 91, "L", 13, 100, 100, 100, 100, 100,
                                    "L", 9, 130, 89, 30, 100, 60), rig.Take())
            Assert.Equal("Master Autocal", rig.Text("bac"))
        End Using
    End Sub
End Class
