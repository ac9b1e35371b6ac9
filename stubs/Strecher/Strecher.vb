' Stand-in for the Strecher, the fuel-stretch controller: a console program on the far end of
' the pty (its path is the one argument) that answers what the program sends. V and v start and
' stop a stream of 17-byte frames with moving sensor values; D n answers block n, L n and five
' bytes store it, F map bin value stores one stretch value; M and m step the map 1, 2, 3; + and -
' move the current map's values; letter pairs set and clear the status bits that frames report.
Module Strecher
    Private ReadOnly blocks(17, 4) As Byte
    Private map As Integer = 1
    Private maps, o2Stat, revstat As Integer
    Private streaming As Boolean
    Private output As IO.FileStream

    Sub Main(args As String())
        Dim start() As Byte = {20, 30, 60, 180, 220}
        For i = 0 To 4
            blocks(0, i) = start(i)
            For m = 1 To 3
                blocks(m, i) = CByte(90 + 10 * m + 5 * i)
            Next
            For n = 9 To 17
                blocks(n, i) = CByte(50 + 10 * i)
            Next
        Next
        Dim input As New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, 1)
        output = New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite, 1)
        Dim frames As New Threading.Thread(AddressOf SendFrames) With {.IsBackground = True}
        frames.Start()
        Do
            Dim c = input.ReadByte()
            If c < 0 Then Exit Do
            Select Case ChrW(c)
                Case "V"c : streaming = True
                Case "v"c : streaming = False
                Case "D"c
                    Dim n = input.ReadByte()
                    Send(Enumerable.Range(0, 5).Select(Function(i) blocks(n, i)).ToArray())
                Case "L"c
                    Dim n = input.ReadByte()
                    For i = 0 To 4
                        blocks(n, i) = CByte(input.ReadByte())
                    Next
                Case "F"c
                    Dim m = input.ReadByte(), bin = input.ReadByte()
                    blocks(m, bin - 1) = CByte(input.ReadByte())
                Case "M"c : map = map Mod 3 + 1
                Case "m"c : map = (map + 1) Mod 3 + 1
                Case "+"c, "-"c
                    For i = 0 To 4
                        blocks(map, i) = CByte(Math.Max(0, Math.Min(255, blocks(map, i) + If(c = AscW("+"c), 1, -1))))
                    Next
                Case Else
                    Dim bit = "RBSXPNOH".IndexOf(Char.ToUpperInvariant(ChrW(c)))
                    If bit < 0 Then Continue Do
                    Dim value = {64, 128, 32, 64, 1, 8, 16, 32}(bit)
                    Dim setBit = Char.IsUpper(ChrW(c))
                    If bit < 3 Then
                        maps = If(setBit, maps Or value, maps And Not value)
                    ElseIf bit = 3 Then
                        revstat = If(setBit, revstat Or value, revstat And Not value)
                    Else
                        o2Stat = If(setBit, o2Stat Or value, o2Stat And Not value)
                    End If
            End Select
        Loop
    End Sub

    Private Sub Send(bytes As Byte())
        SyncLock output
            output.Write(bytes, 0, bytes.Length)
            output.Flush()
        End SyncLock
    End Sub

    ' A few frames a second while streaming: throttle sweeps between idle and wide open, and
    ' speed, pulse width, O2 and boost follow it.
    Private Sub SendFrames()
        Dim clock = Diagnostics.Stopwatch.StartNew()
        Do
            Threading.Thread.Sleep(200)
            If Not streaming Then Continue Do
            Dim wave = (1 - Math.Cos(clock.Elapsed.TotalSeconds * Math.PI / 4)) / 2
            Dim speed = CInt(1000 + 8000 * wave), pw = CInt(1500 + 2500 * wave)
            Dim o2 = CInt(10 + 40 * wave)
            Send(New Byte() {AscW("Z"c), CByte(speed \ 256), CByte(speed Mod 256), CByte(20 + 200 * wave),
                             CByte(pw \ 256), CByte(pw Mod 256), blocks(map, CInt(4 * wave)), CByte(o2),
                             CByte(o2Stat), 190, CByte(maps Or map), 80, CByte(40 + 100 * wave),
                             CByte(revstat), CByte(50 - o2 \ 2), CByte(o2Stat), 0})
        Loop
    End Sub
End Module
