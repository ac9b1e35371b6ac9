''' <summary>
''' Runs the program as its user would, against the test acting as the Strecher. socat makes a pty
''' pair in a fresh working folder: its near end is the file COM7 there, the port the program
''' opens, and the test reads and writes the far end. Every byte the program sends is recorded,
''' "D n" is answered with Blocks(n), and modal windows are answered as a user would: a message
''' box is read and closed, an input box gets the next of Answers and OK, a file dialog is opened.
''' </summary>
Public Class Rig
    Implements IDisposable

    Public Const Port As Integer = 7
    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "scom-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Blocks(17)() As Byte
    Public ReadOnly Answers As New Queue(Of String)
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Prompts As New List(Of String)
    ''' <summary>While set, "V" is answered with one byte, as the start waits for.</summary>
    Public AnswerV As Boolean = True
    Public Silent As Boolean
    ''' <summary>Seconds a person takes at each question box before answering it.</summary>
    Public Think As Double
    Public Form As PowShft

    Private ReadOnly socat As Process
    Private ReadOnly fromProgram, toProgram As IO.FileStream
    Private ReadOnly got As New List(Of Byte)
    Private taken As Integer
    Private WithEvents dialogTimer As New Timer With {.Interval = 50}
    Private ReadOnly shownAt As New Dictionary(Of Form, Date)
    ''' <summary>A test may switch the culture, as a user's system has it; Dispose puts it back.</summary>
    Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>Running: the program has started on its saved port and settled.</summary>
    Public Sub New(Optional running As Boolean = False)
        IO.Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        socat = Process.Start(New ProcessStartInfo("socat", "pty,link=COM" & Port & ",raw,echo=0 pty,link=FAR,raw,echo=0") With {.WorkingDirectory = Folder, .UseShellExecute = False})
        While Not (IO.File.Exists(IO.Path.Combine(Folder, "FAR")) AndAlso IO.File.Exists(IO.Path.Combine(Folder, "COM" & Port)))
            Threading.Thread.Sleep(20)
        End While
        fromProgram = New IO.FileStream("FAR", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, 1)
        toProgram = New IO.FileStream("FAR", IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite, 1)
        Blocks(0) = {20, 30, 60, 180, 220}
        For n = 1 To 17
            Blocks(n) = {CByte(100 + n), CByte(110 + n), CByte(120 + n), CByte(130 + n), CByte(140 + n)}
        Next
        Dim reader As New Threading.Thread(AddressOf Listen) With {.IsBackground = True}
        reader.Start()
        dialogTimer.Start()
        If running Then
            Settings(auto:=True)
            Start()
        End If
    End Sub

    ''' <summary>Writes the settings file the way Exit does.</summary>
    Public Sub Settings(auto As Boolean, Optional port As Integer = Rig.Port, Optional revision As Integer = 2, Optional saveFile As String = "C:\Zentrix\Strecher.CSV")
        IO.File.WriteAllText("C:\Zentrix\SCom.CSV", String.Join(vbCrLf, "Zentrix Sercoms Prog Rev, " & revision, "Version, FuelStrecher",
            "Com Port, " & port, "BaudRate, 19200", "Save File," & saveFile, "Logging File,C:\Zentrix\PSLog.CSV", "Auto Port," & auto, "Reserved,0") & vbCrLf)
    End Sub

    ''' <summary>
    ''' Makes and shows the main form as the program does, then sends one frame, which loads the
    ''' map as a running program has it, and forgets what was sent so far.
    ''' </summary>
    Public Function Start(Optional settle As Boolean = True) As PowShft
        Form = New PowShft()
        Form.Show()
        AnswerV = False
        If settle Then
            Frame()
            Take()
        End If
        Return Form
    End Function

    Public Function Ctl(Of T As Control)(name As String, Optional owner As Form = Nothing) As T
        Return CType((If(owner, Form)).Controls.Find(name, True)(0), T)
    End Function

    Public Function Text(name As String, Optional owner As Form = Nothing) As String
        Return Ctl(Of Control)(name, owner).Text
    End Function

    Public Sub Click(name As String, Optional owner As Form = Nothing)
        Ctl(Of Button)(name, owner).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The program's own dialog of that type, as it is shown.</summary>
    Public Function Dialog(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

    ''' <summary>Sends one 17-byte frame and waits until the program has shown it.</summary>
    Public Sub Frame(Optional speed As Integer = 3000, Optional tps As Integer = 120, Optional pw As Integer = 2000,
                     Optional o2 As Integer = 128, Optional o2Stat As Integer = 0, Optional maps As Integer = 1,
                     Optional revstat As Integer = 0, Optional o22 As Integer = 64)
        Dim shown = Ctl(Of TextBox)("ComBox").TextLength
        Send(FrameBytes(speed, tps, pw, o2, o2Stat, maps, revstat, o22))
        WaitFor(Function() Ctl(Of TextBox)("ComBox").TextLength > shown)
    End Sub

    ''' <summary>A frame as the Strecher sends it; stretch 100, Vbat 190 and boost 100 stay put.</summary>
    Public Function FrameBytes(Optional speed As Integer = 3000, Optional tps As Integer = 120, Optional pw As Integer = 2000,
                                      Optional o2 As Integer = 128, Optional o2Stat As Integer = 0, Optional maps As Integer = 1,
                                      Optional revstat As Integer = 0, Optional o22 As Integer = 64) As Byte()
        Return {90, CByte(speed \ 256), CByte(speed Mod 256), CByte(tps), CByte(pw \ 256), CByte(pw Mod 256), 100,
                CByte(o2), CByte(o2Stat), 190, CByte(maps), 80, 100, CByte(revstat), CByte(o22), CByte(o2Stat), 0}
    End Function

    Public Sub Send(bytes As Byte())
        toProgram.Write(bytes, 0, bytes.Length)
        toProgram.Flush()
    End Sub

    ''' <summary>Lets the program run until the condition holds; fails after some seconds.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 5)
        Dim deadline = Date.Now.AddSeconds(seconds)
        While Not condition()
            If Date.Now > deadline Then Throw New TimeoutException("The program did not get there.")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Lets the program run for a while.</summary>
    Public Sub Pause(seconds As Double)
        Dim deadline = Date.Now.AddSeconds(seconds)
        WaitFor(Function() Date.Now > deadline, seconds + 1)
    End Sub

    ''' <summary>What the program sent since the last call, one character a byte.</summary>
    Public Function Take() As String
        Application.DoEvents()
        Threading.Thread.Sleep(30)
        SyncLock got
            Dim sent = New String(got.Skip(taken).Select(Function(b) ChrW(b)).ToArray())
            taken = got.Count
            Return sent
        End SyncLock
    End Function

    ''' <summary>A command as it travels: letters and byte values run together.</summary>
    Public Function Cmd(ParamArray parts As Object()) As String
        Return String.Concat(parts.Select(Function(p) If(TypeOf p Is String, CStr(p), ChrW(CInt(p)))))
    End Function

    Private Sub Listen()
        Dim skip = 0
        Dim reply = False
        Try
            Do
                Dim c = fromProgram.ReadByte()
                If c < 0 Then Exit Do
                SyncLock got
                    got.Add(CByte(c))
                End SyncLock
                If Silent Then Continue Do
                If reply Then
                    Send(Blocks(c))
                    reply = False
                ElseIf skip > 0 Then
                    skip -= 1
                ElseIf c = AscW("D"c) Then
                    reply = True
                ElseIf c = AscW("L"c) Then
                    skip = 6
                ElseIf c = AscW("F"c) Then
                    skip = 3
                ElseIf c = AscW("V"c) AndAlso AnswerV Then
                    Send({90})
                End If
            Loop
        Catch ex As IO.IOException
        End Try
    End Sub

    Private Sub AnswerDialogs() Handles dialogTimer.Tick
        For Each window In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
            If Not shownAt.ContainsKey(window) Then shownAt(window) = Date.Now
            If Date.Now < shownAt(window).AddSeconds(Think) Then Continue For
            Dim buttons = window.Controls.OfType(Of Button)().ToList()
            Dim message = window.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If message IsNot Nothing Then
                Messages.Add(CStr(message.GetValue(window)))
            ElseIf window.Controls.OfType(Of TextBox)().Any() Then
                Prompts.Add(window.Controls.OfType(Of Label)().First().Text)
                window.Controls.OfType(Of TextBox)().First().Text = If(Answers.Count > 0, Answers.Dequeue(), "")
            End If
            Dim ok = If(buttons.FirstOrDefault(Function(b) b.Text = "Open"), buttons.First())
            ok.PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialogTimer.Dispose()
        If Form IsNot Nothing Then
            ' The watchdog and the port outlive the form: stop them before the pty goes.
            Dim field = Function(name As String) GetType(PowShft).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form)
            CType(field("_Timer1"), Timer).Stop()
            field("_COMport").Close()
        End If
        For Each window In Application.OpenForms.Cast(Of Form)().ToList()
            window.Dispose()
        Next
        socat.Kill()
        socat.WaitForExit()
        fromProgram.Dispose()
        toProgram.Dispose()
        Threading.Thread.CurrentThread.CurrentCulture = culture
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
