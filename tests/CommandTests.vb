''' <summary>
''' Checks what single buttons, boxes and bars of the main form send to the Strecher, and how the
''' replies and frames that follow change the form. Each test starts a running Rig, acts as the user
''' and compares Take with bytes built by Cmd. The port tests use Rig's Think delay to keep a
''' question box open past the 3 s watchdog.
''' </summary>
Public Class CommandTests
    <Fact>
    Public Sub SendBox_SendsTheTextWithALineEndAndClears()
        Using rig As New Rig(running:=True)
            rig.Ctl(Of TextBox)("Sbox").Text = "hello"
            ' Setting the text is enough to send it; no button is pressed.
            Assert.Equal("hello" & vbLf, rig.Take())
            Assert.Equal("", rig.Text("Sbox"))
        End Using
    End Sub

    <Fact>
    Public Sub Verbose_SendsLowerAndUpperVInTurn()
        Using rig As New Rig(running:=True)
            rig.Click("Verbose")
            Assert.Equal("v", rig.Take())
            ' The watchdog does not undo the stop.
            rig.Pause(3.5)
            Assert.Equal("", rig.Take())
            rig.Click("Verbose")
            Assert.Equal("V", rig.Take())
        End Using
    End Sub

    <Fact>
    Public Sub ChangePort_AsksPortAndBaudAndReopens()
        Using rig As New Rig(running:=True)
            ' Longer than the watchdog's 3 s at each question, while the port is closed.
            rig.Think = 4
            rig.Answers.Enqueue("7")
            rig.Answers.Enqueue("38400")
            rig.Click("ButPort")
            Assert.StartsWith("Available Ports:", rig.Prompts(0))
            Assert.Equal({"7", "38400"}, {rig.Text("Lport"), rig.Text("Lbaud")})
            ' Drops what went out while the port was reopened, so only the watchdog's later V is
            ' checked.
            rig.Take()
            rig.Pause(3.5)
            Assert.Contains("V", rig.Take())
        End Using
    End Sub

    <Fact>
    Public Sub ChangePort_ToAnUnavailablePortWithNoBaud_GivesAMessageAnd9600()
        Using rig As New Rig(running:=True)
            rig.Think = 4
            ' An empty port, as Cancel gives, is port 0, which is unavailable.
            rig.Answers.Enqueue("")
            rig.Answers.Enqueue("")
            rig.Click("ButPort")
            Assert.StartsWith("Com port  0 is unavailable.", rig.Messages.Single())
            ' Port 0 is shown as given, and the empty baud answer falls back to 9600.
            Assert.Equal({"0", "9600"}, {rig.Text("Lport"), rig.Text("Lbaud")})
            ' The watchdog goes on, and once the port is back its "V" reaches the Strecher.
            rig.Think = 0
            rig.Answers.Enqueue("7")
            rig.Answers.Enqueue("")
            rig.Click("ButPort")
            rig.Pause(3.5)
            Assert.Contains("V", rig.Take())
        End Using
    End Sub

    <Fact>
    Public Sub ModeButtons_SendTheirCommandsByTheReportedState()
        Using rig As New Rig(running:=True)
            Dim buttons = {"ButRPM", "ButBoost", "ButOvrev", "ButEnable", "ButDelphi", "BBut", "ButRpmF"}
            For Each name In {"ButO2", "ButO2", "ButO2"}.Concat(buttons)
                rig.Click(name)
            Next
            ' With no state bits reported, the ten clicks give these letters in click order.
            Assert.Equal("NONoHNoh" & "RBXSNPGK", rig.Take())
            rig.Frame(o2Stat:=1, maps:=1 Or 32 Or 64 Or 128, revstat:=64)
            For Each name In buttons
                rig.Click(name)
            Next
            ' After a frame reports o2Stat 1, map bits 1, 32, 64 and 128 and revstat 64, R, B, X,
            ' S and P turn lower case, while N, G and K stay as they were.
            Assert.Equal("rbxsNpGK", rig.Take())
        End Using
    End Sub

    <Fact>
    Public Sub MapUpAndDown_SendMAndTheNewMapIsLoaded()
        Using rig As New Rig(running:=True)
            rig.Click("ButMapUp")
            rig.Click("ButMapDn")
            ' The map buttons only send M and m; nothing is reloaded until a frame reports the new
            ' map.
            Assert.Equal("Mm", rig.Take())
            rig.Frame(maps:=2)
            ' A frame with map 2 makes the program read block 0 and block 2 between a stop and a
            ' restart of the stream.
            Assert.Equal(Rig.Cmd("v", "D", 0, "D", 2, "V"), rig.Take())
            ' The first bar is drawn upside down and shows 255 minus the first byte of the map.
            Assert.Equal(255 - rig.Blocks(2)(0), rig.Ctl(Of VScrollBar)("VScrollBar1").Value)
        End Using
    End Sub

    <Fact>
    Public Sub StretchBars_SendTheirValueAndShowIt()
        Using rig As New Rig(running:=True)
            For bin = 1 To 5
                rig.Ctl(Of VScrollBar)("VScrollBar" & bin).Value = 55 + bin
                ' The bar is inverted, so value 55 + bin sends 255 - (55 + bin); for bin 1 that is
                ' 199, shown as 199 * 0.5 + 50 = 149.5.
                Assert.Equal(Rig.Cmd("F", 1, bin, 200 - bin), rig.Take())
                Assert.Equal(((200 - bin) * 0.5 + 50).ToString("n1"), rig.Text("LS" & bin))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Reload_AsksBlock0AndTheMapAndShowsThem()
        Using rig As New Rig(running:=True)
            rig.Blocks(0) = {10, 20, 50, 110, 210}
            rig.Blocks(1) = {0, 100, 150, 200, 255}
            rig.Click("ButRelo")
            Assert.Equal(Rig.Cmd("v", "D", 0, "D", 1, "V"), rig.Take())
            ' Block 0, {10, 20, 50, 110, 210}, gives percents over its 200-wide span: 20 is 5%, 50
            ' is 20% and 110 is 50%.
            Assert.Equal({"0", "5", "20", "50", "100"}, Enumerable.Range(1, 5).Select(Function(i) rig.Text("LT" & i)))
            ' Block 1 shows at b * 0.5 + 50, so 255 gives 177.5, and each bar takes 255 - b.
            Assert.Equal({"50.0", "100.0", "125.0", "150.0", "177.5"}, Enumerable.Range(1, 5).Select(Function(i) rig.Text("LS" & i)))
            Assert.Equal({255, 155, 105, 55, 0}, Enumerable.Range(1, 5).Select(Function(i) rig.Ctl(Of VScrollBar)("VScrollBar" & i).Value))
        End Using
    End Sub

    <Fact>
    Public Sub PlusAndMinus_SendTheirSignAndReload()
        Using rig As New Rig(running:=True)
            rig.Click("ButPlus")
            Assert.Equal(Rig.Cmd("+v", "D", 0, "D", 1, "V"), rig.Take())
            rig.Blocks(1) = {1, 2, 3, 4, 5}
            rig.Click("ButM")
            Assert.Equal(Rig.Cmd("-v", "D", 0, "D", 1, "V"), rig.Take())
            ' The reload after minus reads block 1 again, and its byte 1 shows as 1 * 0.5 + 50.
            Assert.Equal("50.5", rig.Text("LS1"))
        End Using
    End Sub
End Class
