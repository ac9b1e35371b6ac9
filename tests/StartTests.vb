''' <summary>
''' Tests program start-up and exit through a Rig. Each test writes or leaves out the settings file,
''' queues answers for the port prompts and starts the program. It then checks what was sent to the
''' port, the labels, and the recorded prompts and messages. The exit test runs the built program as
''' a child process: Launch starts it under Mono, and Xdo and ClickAt drive its windows through
''' xdotool. Xdo returns xdotool's output lines, which are window ids or geometry values.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_ReadsSettingsOpensThePortAndSendsV()
        Using rig As New Rig
            rig.Settings(auto:=True)
            rig.Start(settle:=False)
            Assert.Contains("V", rig.Take())
            ' Port 7 and 19200 baud come from the settings written above and are shown in the
            ' labels.
            Assert.Equal("7", rig.Text("Lport"))
            Assert.Equal("19200", rig.Text("Lbaud"))
            Assert.Empty(rig.Prompts)
            Assert.Empty(rig.Messages)
        End Using
    End Sub

    <Theory>
    <InlineData(False, "C:\Zentrix\SCom.CSV Does Not Exist. Using Defaults.")>
    <InlineData(True, "C:\Zentrix\SCom.CSV Corrupted or wrong version. Using Defaults.")>
    Public Sub Start_WithoutGoodSettings_GivesANoticeUsesDefaultsAndAsksThePort(wrongRevision As Boolean, notice As String)
        Using rig As New Rig
            ' Without this call there is no settings file. Revision 1 writes a file that fails the
            ' revision check, which gives the other notice.
            If wrongRevision Then rig.Settings(auto:=True, revision:=1)
            ' An empty answer, as Cancel gives, is port 0, which does not open: it is asked again.
            rig.Answers.Enqueue("")
            rig.Answers.Enqueue("7")
            rig.Start(settle:=False)
            Assert.Equal({notice}, rig.Messages)
            Assert.StartsWith("Auto Com Port Open is OFF.", rig.Prompts(0))
            Assert.StartsWith("COM0 Does Not Exist.", rig.Prompts(1))
            Assert.Contains("V", rig.Take())
            ' Defaults give 9600 baud, against the 19200 that the written settings give in the
            ' first test.
            Assert.Equal("9600", rig.Text("Lbaud"))
        End Using
    End Sub

    <Fact>
    Public Sub Start_OnAPortThatDoesNotExist_AsksAgain()
        Using rig As New Rig
            rig.Settings(auto:=True, port:=8)
            rig.Answers.Enqueue("9")
            rig.Answers.Enqueue("7")
            rig.Start(settle:=False)
            ' Port 8 from the settings and the answer 9 both fail, so exactly two prompts appear
            ' before the answer 7 opens a port.
            Assert.Equal(2, rig.Prompts.Count)
            Assert.StartsWith("COM8 Does Not Exist.", rig.Prompts(0))
            Assert.StartsWith("COM9 Does Not Exist.", rig.Prompts(1))
            Assert.Contains("V", rig.Take())
            Assert.Equal("7", rig.Text("Lport"))
        End Using
    End Sub

    <Fact>
    Public Sub Start_WithASilentStrecher_GivesTheNoComunicationsNotice()
        Using rig As New Rig
            rig.Settings(auto:=True)
            rig.Silent = True
            rig.Start(settle:=False)
            ' With no replies, the notice names port 7, the port taken from the settings.
            Assert.StartsWith("No Comunications with Strecher at port:  7", rig.Messages.Single())
        End Using
    End Sub

    ' Exit ends the process with End, so here the program runs in a child process under Mono,
    ' clicked with xdotool where its window shows the controls.
    <Fact>
    Public Sub Exit_SavesTheSettingsAndTheNextStartOpensThatPortWithoutAsking()
        Using rig As New Rig
            rig.Settings(auto:=False)
            Using program = Launch(rig)
                ' --sync makes xdotool wait until the window exists, and the first id is used.
                ' Return takes the prompt's default, and waiting for V shows that a port opened.
                Dim prompt = Xdo("search --sync --name ""Enter New Com Port #""")(0)
                Xdo("windowfocus --sync " & prompt & " key Return")
                rig.WaitFor(Function() rig.Take().Contains("V"))
                Dim main = Xdo("search --sync --onlyvisible --name ""^FAT Power Strecher""")(0)
                ' The pause lets the form finish showing before the clicks. The two clicks go in
                ' this order, and the process must then end within ten seconds.
                Threading.Thread.Sleep(1000)
                ClickAt(main, 89, 455)
                ClickAt(main, 550, 419)
                Assert.True(program.WaitForExit(10000))
            End Using
            ' The saved file has Auto Port on although the test wrote it off, so the second launch
            ' opens the port without a prompt.
            Assert.Contains("Auto Port,True", IO.File.ReadAllText("C:\Zentrix\SCom.CSV"))

            Using program = Launch(rig)
                Xdo("search --sync --name ""^FAT Power Strecher""")
                Assert.Contains("V", rig.Take())
                ' Xdo drops empty lines, so a search that finds no window gives an empty array.
                ' Kill is needed because nothing else ends this second instance.
                Assert.Empty(Xdo("search --name ""Enter New Com Port #"""))
                program.Kill()
            End Using
        End Using
    End Sub

    Private Shared Function Launch(rig As Rig) As Process
        ' The exe path is quoted so that spaces in it survive, and the program runs in the rig's
        ' folder.
        Return Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Scom.exe") & """") With {.WorkingDirectory = rig.Folder, .UseShellExecute = False})
    End Function

    Private Shared Function Xdo(arguments As String) As String()
        Using xdotool = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Output is read asynchronously before waiting, so a full pipe cannot stall the tool.
            ' After 20 seconds it is killed and whatever was read is returned.
            Dim output = xdotool.StandardOutput.ReadToEndAsync()
            If Not xdotool.WaitForExit(20000) Then xdotool.Kill()
            Return output.Result.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    ''' <summary>Clicks where the designer puts a point of the 580 x 485 form, scaled as its window is.</summary>
    Private Shared Sub ClickAt(window As String, x As Integer, y As Integer)
        ' With --shell, xdotool prints lines such as WIDTH=1160, which are split at = into a map
        ' from name to integer.
        Dim geometry = Xdo("getwindowgeometry --shell " & window).ToDictionary(Function(l) l.Split("="c)(0), Function(l) CInt(l.Split("="c)(1)))
        ' Integer division scales the point. For example, x 89 on a window 1160 wide gives
        ' 89*1160\580 = 178. The pause afterwards lets the click take effect.
        Xdo(String.Format("mousemove --window {0} {1} {2} click 1", window, x * geometry("WIDTH") \ 580, y * geometry("HEIGHT") \ 485))
        Threading.Thread.Sleep(300)
    End Sub
End Class
