''' <summary>
''' Opens each settings dialog of the main form, reads what the program shows from the blocks Rig
''' answers with, edits boxes and checks the blocks sent back on OK, on abort and under a German
''' culture. RpmRig, O2Rig and BoostRig seed the blocks each dialog reads; Texts, Type and Points
''' read and write the dialog's boxes and chart. Rig does not store the L blocks it receives, so a
''' dialog opened again reads the seeded values, not the edited ones.
''' </summary>
Public Class DialogTests
    Private Shared Function Texts(rig As Rig, owner As Form, ParamArray names As String()) As String()
        Return names.Select(Function(n) rig.Text(n, owner)).ToArray()
    End Function

    Private Shared Sub Type(rig As Rig, owner As Form, name As String, text As String)
        rig.Ctl(Of TextBox)(name, owner).Text = text
    End Sub

    Private Shared Function Points(rig As Rig, owner As Form) As String
        ' Gives the chart's first series as x,y pairs joined by spaces, in the form the expected
        ' strings below use.
        Return String.Join(" ", rig.Ctl(Of Chart)("Chart1", owner).Series(0).Points.Select(Function(p) p.X & "," & p.Y))
    End Function

    ' Opens the dialog again and aborts it: only "V", which restarts the stream, goes out.
    Private Shared Sub AbortSendsNothing(rig As Rig, open As String, dialog As Form)
        rig.Click(open)
        ' Drops the reads made on opening, so only the abort's output is compared.
        rig.Take()
        rig.Click("ButAbort", dialog)
        Assert.False(dialog.Visible)
        Assert.Equal("V", rig.Take())
    End Sub

    Private Shared ReadOnly Bins As String() = {"TBR1", "TBR2", "TBR3", "TBR4", "TBR5"}
    Private Shared ReadOnly Factors As String() = {"TBRF1", "TBRF2", "TBRF3", "TBRF4", "TBRF5"}
    Private Shared ReadOnly OverRev As String() = {"TBv1", "TBV2", "TbV3", "TBV4", "TBV5"}

    Private Shared Function RpmRig() As Rig
        Dim rig As New Rig(running:=True)
        rig.Blocks(12) = {20, 40, 60, 80, 100}
        rig.Blocks(13) = {100, 120, 80, 100, 100}
        rig.Blocks(9) = {128, 59, 25, 100, 100}
        Return rig
    End Function

    <Fact>
    Public Sub RpmFactors_ReadsShowsAndSendsBackOnOk_AbortSendsNothing()
        Using rig = RpmRig()
            rig.Click("ButRPMFact")
            Dim dialog = rig.Dialog(Of Frpm)()
            Assert.Equal(rig.Cmd("vD", 12, "D", 13, "D", 9, "V"), rig.Take())
            ' Bins show 100 rpm a byte, and factors show 50 plus half the byte: 120 gives 110 and
            ' 80 gives 90.
            Assert.Equal({"2000", "4000", "6000", "8000", "10000"}, Texts(rig, dialog, Bins))
            Assert.Equal({"100", "110", "90", "100", "100"}, Texts(rig, dialog, Factors))
            Assert.Equal({"2.51", "6000", "2.5", "100", "6,000"}, Texts(rig, dialog, OverRev))
            Assert.Equal("2000,100 4000,110 6000,90 8000,100 10000,100", Points(rig, dialog))
            Type(rig, dialog, "TBR2", "4500")
            Type(rig, dialog, "TBRF2", "105")
            rig.Click("ButRpmExit", dialog)
            Assert.False(dialog.Visible)
            ' Typed values go back the other way: 4500 rpm is 45, and a factor of 105 is (105 -
            ' 50) * 2 = 110.
            Assert.Equal(rig.Cmd("L", 12, 20, 45, 60, 80, 100, "L", 13, 100, 110, 80, 100, 100, "L", 9, 128, 59, 25, 100, 100, "V"), rig.Take())

            AbortSendsNothing(rig, "ButRPMFact", dialog)

            ' With a decimal comma the boxes show "100,5", "2,51", "2,5", "100,5" and "6.000": OK
            ' sends back what was read.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            rig.Blocks(13) = {101, 120, 80, 100, 100}
            rig.Blocks(9) = {128, 59, 25, 101, 100}
            rig.Click("ButRPMFact")
            rig.Take()
            rig.Click("ButRpmExit", dialog)
            ' The second bin goes out as 40 again, because the rig never stored the earlier 4500.
            Assert.Equal(rig.Cmd("L", 12, 20, 40, 60, 80, 100, "L", 13, 101, 120, 80, 100, 100, "L", 9, 128, 59, 25, 101, 100, "V"), rig.Take())
        End Using
    End Sub

    <Fact>
    Public Sub RpmFactors_KeepBinsRisingAndFactorsWithinAByte()
        Using rig = RpmRig()
            rig.Click("ButRPMFact")
            Dim dialog = rig.Dialog(Of Frpm)()
            ' 3000 is below the bin before it, 4000, so it is raised to one past bin 2's byte: 40
            ' + 1 = 41.
            Type(rig, dialog, "TBR3", "3000")
            ' A factor of 40 goes out as byte 100; 200 would be (200 - 50) * 2 = 300 and is capped
            ' at 255.
            Type(rig, dialog, "TBRF1", "40")
            Type(rig, dialog, "TBRF5", "200")
            ' An over-rev of 300 is capped at 255, and OFF is sent as 0.
            Type(rig, dialog, "TBV4", "300")
            Type(rig, dialog, "TBV5", "OFF")
            rig.Take()
            rig.Click("ButRpmExit", dialog)
            Assert.Equal(rig.Cmd("L", 12, 20, 40, 41, 80, 100, "L", 13, 100, 120, 80, 100, 255, "L", 9, 128, 59, 25, 255, 0, "V"), rig.Take())
        End Using
    End Sub

    <Fact>
    Public Sub RpmFactors_AutoFillsPresets_AutoRevFillsOverRev_EditingRedraws()
        Using rig = RpmRig()
            rig.Click("ButRPMFact")
            Dim dialog = rig.Dialog(Of Frpm)()
            rig.Take()
            rig.Click("ButAutoRPM", dialog)
            ' The preset bins and a flat factor of 100 replace what was read, and the program also
            ' reads blocks 0 and 1.
            Assert.Equal({"2000", "4000", "8000", "9000", "10000"}, Texts(rig, dialog, Bins))
            Assert.Equal({"100", "100", "100", "100", "100"}, Texts(rig, dialog, Factors))
            Assert.Equal(rig.Cmd("vD", 0, "D", 1, "V"), rig.Take())

            ' The edit is made while the box has focus, and the chart is checked only after focus
            ' has moved on and another frame has been handled.
            rig.Ctl(Of TextBox)("TBRF2", dialog).Focus()
            rig.Frame()
            Type(rig, dialog, "TBRF2", "150")
            rig.Ctl(Of TextBox)("TBR1", dialog).Focus()
            rig.Frame()
            Assert.Equal("2000,100 4000,150 8000,100 9000,100 10000,100", Points(rig, dialog))

            ' Auto rev waits for a wide-open frame and shows GO WOT, then finishes on a slower
            ' frame after the wait.
            rig.Click("ButAutoRev", dialog)
            rig.Frame(speed:=9000, pw:=3000)
            Assert.StartsWith("GO WOT:", rig.Text("LAR", dialog))
            rig.Pause(5.3)
            rig.Frame(speed:=4000)
            Assert.Equal("DONE", rig.Text("LAR", dialog))
            ' The over-rev row now holds values from the frames, no longer the ones read from
            ' block 9.
            Assert.Equal({"2.34", "9000", "3", "100", "10,800"}, Texts(rig, dialog, OverRev))
        End Using
    End Sub

    Private Shared Function O2Rig() As Rig
        Dim rig As New Rig(running:=True)
        rig.Blocks(10) = {30, 200, 250, 10, 0}
        rig.Blocks(11) = {5, 45, 15, 105, 28}
        rig.Blocks(16) = {100, 100, 100, 120, 200}
        Return rig
    End Function

    <Fact>
    Public Sub O2Setup_ReadsShowsAndSendsBackOnOk_AutoFillsDefaults_AbortSendsNothing()
        Using rig = O2Rig()
            rig.Click("ButO2F")
            Dim dialog = rig.Dialog(Of FO2)()
            Assert.Equal(rig.Cmd("vD", 10, "D", 11, "D", 16), rig.Take())
            Assert.Equal({"0.10", "0.88", "0.55", "1500", "95"}, Texts(rig, dialog, "TBO2l", "TBO2h", "TBO2s", "TBO2p", "TBO2d"))
            Assert.Equal({"5.00", "90.00", "0.59", "3.92", "10"}, Texts(rig, dialog, "TBTPSi", "TBTPSr", "LTPSi", "LTPSr", "TBwt"))
            ' Duty shows half the byte: 120 gives 60 and 200 gives 100.
            Assert.Equal({"50", "50", "50", "60", "100"}, Texts(rig, dialog, "O2DC1", "O2DC2", "O2DC3", "O2DC4", "O2DC5"))
            ' These percents come from block 0, as on the main form.
            Assert.Equal({"0", "5", "20", "80", "100"}, Texts(rig, dialog, "O2T1", "O2T2", "O2T3", "O2T4", "O2T5"))
            rig.Click("ButCO2", dialog)
            Assert.False(dialog.Visible)
            ' OK sends blocks 10, 11 and 16 as read, plus block 17 as five 15s, then restarts the
            ' stream.
            Dim blocks = rig.Cmd("L", 10, 30, 200, 250, 10, 0, "L", 11, 5, 45, 15, 105, 28, "L", 16, 100, 100, 100, 120, 200, "L", 17, 15, 15, 15, 15, 15, "V")
            Assert.Equal(blocks, rig.Take())

            AbortSendsNothing(rig, "ButO2F", dialog)

            rig.Blocks(11) = {1, 2, 3, 4, 5}
            rig.Blocks(16) = {0, 0, 0, 0, 0}
            rig.Click("ButO2F")
            ' Auto leaves the O2 boxes as they were and sets the TPS limits to 3.50 and 85.00,
            ' which go out as 27 and 190 in place of 30 and 200.
            rig.Click("ButAO2", dialog)
            Assert.Equal({"0.10", "0.88", "0.55", "1500", "95"}, Texts(rig, dialog, "TBO2l", "TBO2h", "TBO2s", "TBO2p", "TBO2d"))
            Assert.Equal({"3.50", "85.00", "0.53", "3.73", "10"}, Texts(rig, dialog, "TBTPSi", "TBTPSr", "LTPSi", "LTPSr", "TBwt"))
            rig.Take()
            rig.Click("ButCO2", dialog)
            Assert.Equal(blocks.Replace(rig.Cmd(10, 30, 200), rig.Cmd(10, 27, 190)), rig.Take())

            ' With a decimal comma a half duty shows as "37,5", and OK sends it back as 75.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            rig.Blocks(16) = {75, 100, 100, 120, 200}
            rig.Click("ButO2F")
            rig.Take()
            rig.Click("ButCO2", dialog)
            Assert.Contains(rig.Cmd("L", 16, 75, 100, 100, 120, 200), rig.Take())
        End Using
    End Sub

    <Fact>
    Public Sub O2Setup_KeepsTheTpsLimitsInOrderAndShowsBadForEqualEnds()
        Using rig = O2Rig()
            rig.Click("ButO2F")
            Dim dialog = rig.Dialog(Of FO2)()
            ' An idle limit above the redline limit is not sent as typed: block 10 starts 250,
            ' 251, keeping the second above the first.
            Type(rig, dialog, "TBTPSi", "150")
            Type(rig, dialog, "TBTPSr", "10")
            ' A delay of 150 goes out as 80 in the fourth byte of block 11.
            Type(rig, dialog, "TBO2d", "150")
            rig.Take()
            rig.Click("ButCO2", dialog)
            Dim sent = rig.Take()
            Assert.StartsWith(rig.Cmd("L", 10, 250, 251, 250, 10, 0, "L", 11, 5, 45, 15, 80, 28), sent)

            rig.Blocks(0) = {100, 100, 100, 100, 100}
            rig.Click("ButRelo")
            rig.Click("ButO2F")
            ' With equal ends in block 0, both TPS limit boxes show BAD.
            Assert.Equal({"BAD", "BAD"}, Texts(rig, dialog, "TBTPSi", "TBTPSr"))
        End Using
    End Sub

    <Fact>
    Public Sub O2SetupAndRpmFactors_WithASilentStrecher_GiveOneMessageAndClose()
        Using rig = O2Rig()
            rig.Silent = True
            rig.Click("ButO2F")
            ' With no replies, the O2 dialog gives a single message and is not left visible.
            Assert.Equal({"Serial Com Problem O2 TPS numbers."}, rig.Messages)
            Assert.False(rig.Dialog(Of FO2)().Visible)
            rig.Click("ButRPMFact")
            Assert.Equal({"Serial Com Problem O2 TPS numbers.", "Serial Com Problem RPM Bins."}, rig.Messages)
            Assert.False(rig.Dialog(Of Frpm)().Visible)
        End Using
    End Sub

    Private Shared Function BoostRig() As Rig
        Dim rig As New Rig(running:=True)
        rig.Blocks(14) = {51, 102, 153, 204, 255}
        rig.Blocks(15) = {100, 110, 120, 130, 140}
        Return rig
    End Function

    <Fact>
    Public Sub BoostFactors_ReadsShowsAndSendsBackOnOk_AbortSendsNothing()
        Using rig = BoostRig()
            rig.Click("ButBoostFact")
            Dim dialog = rig.Dialog(Of Fboost)()
            Assert.Equal(rig.Cmd("vD", 14, "D", 15), rig.Take())
            ' Boost bins show volts at 5/255 a byte, while factors show the byte itself.
            Assert.Equal({"1.00", "2.00", "3.00", "4.00", "5.00"}, Texts(rig, dialog, Bins))
            Assert.Equal({"100", "110", "120", "130", "140"}, Texts(rig, dialog, Factors))
            Assert.Equal("1,100 2,110 3,120 4,130 5,140", Points(rig, dialog))
            Type(rig, dialog, "TBRF2", "115")
            rig.Click("ButRpmExit", dialog)
            Assert.False(dialog.Visible)
            ' 115 goes back as 115, and the bins go back as read.
            Assert.Equal(rig.Cmd("L", 14, 51, 102, 153, 204, 255, "L", 15, 100, 115, 120, 130, 140, "V"), rig.Take())

            AbortSendsNothing(rig, "ButBoostFact", dialog)

            ' With a decimal comma 64 shows as "1,25", and OK sends it back as 64.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            rig.Blocks(14)(0) = 64
            rig.Click("ButBoostFact")
            rig.Take()
            rig.Click("ButRpmExit", dialog)
            ' 1,25 read back at 51 a volt is 63.75, which rounds to 64.
            Assert.StartsWith(rig.Cmd("L", 14, 64, 102, 153, 204, 255), rig.Take())
        End Using
    End Sub

    <Fact>
    Public Sub BoostFactors_KeepBinsRisingAndFactorsWithinAByte()
        Using rig = BoostRig()
            rig.Click("ButBoostFact")
            Dim dialog = rig.Dialog(Of Fboost)()
            ' 1.50 is below bin 2's 2.00, so it goes out as 102 + 1 = 103.
            Type(rig, dialog, "TBR3", "1.50")
            ' Over 5 V, and raised past it, is capped at one byte.
            Type(rig, dialog, "TBR4", "6.00")
            Type(rig, dialog, "TBR5", "1.00")
            ' -5 goes out as 100, and 300 is capped at 255.
            Type(rig, dialog, "TBRF4", "-5")
            Type(rig, dialog, "TBRF5", "300")
            rig.Take()
            rig.Click("ButRpmExit", dialog)
            Assert.Equal(rig.Cmd("L", 14, 51, 102, 103, 255, 255, "L", 15, 100, 110, 120, 100, 255, "V"), rig.Take())
        End Using
    End Sub
End Class
