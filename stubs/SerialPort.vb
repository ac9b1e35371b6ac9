' Stand-in for System.IO.Ports.SerialPort where Mono's version can't serve the program: there
' ReceivedBytesThreshold throws, DataReceived is never raised and a pseudo-terminal won't open.
' Declared in Scom, so the form's New SerialPort binds to it ahead of the imported class.
' PortName is opened as a path: COM3 is the file COM3 in the working folder, a pty link. Bytes
' are read into a buffer on a thread of their own, and DataReceived is raised on another, one
' call at a time, whenever at least ReceivedBytesThreshold bytes wait.
Public Class SerialPort
    Public Property PortName As String
    Public Property BaudRate As Integer = 9600
    Public Property ReadBufferSize As Integer = 4096
    Public Property ReceivedBytesThreshold As Integer = 1
    Public Property ReadTimeout As Integer = -1
    Public Event DataReceived As System.IO.Ports.SerialDataReceivedEventHandler

    Private Structure PollFd
        Public Fd As Integer
        Public Events As Short
        Public Revents As Short
    End Structure

    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function poll(ByRef fds As PollFd, count As UInteger, timeout As Integer) As Integer
    End Function

    Private port As IO.FileStream
    Private ReadOnly inBuffer As New Collections.Generic.Queue(Of Byte)
    Private bytesTaken As Long
    Private ReadOnly arrived As New Threading.AutoResetEvent(False)
    Private reader As Threading.Thread

    Public Sub Open()
        port = New IO.FileStream(PortName, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite, 1)
        Dim stream = port
        reader = New Threading.Thread(Sub() ReadLoop(stream)) With {.IsBackground = True}
        reader.Start()
        Dim raiser As New Threading.Thread(Sub() RaiseLoop(stream)) With {.IsBackground = True}
        raiser.Start()
    End Sub

    Public Sub Close()
        If port Is Nothing Then Return
        Dim stream = port
        port = Nothing
        arrived.Set()
        ' The reader polls in short steps, so it lets go of the old file before it is closed.
        reader.Join()
        stream.Close()
    End Sub

    Private Sub ReadLoop(stream As IO.FileStream)
        Dim chunk(4095) As Byte
        Dim fd As New PollFd With {.Fd = CInt(stream.SafeFileHandle.DangerousGetHandle()), .Events = 1}
        While port Is stream
            If poll(fd, 1, 50) <= 0 Then Continue While
            Dim n = stream.Read(chunk, 0, chunk.Length)
            If n <= 0 Then Exit While
            SyncLock inBuffer
                For i = 0 To n - 1
                    inBuffer.Enqueue(chunk(i))
                Next
                Threading.Monitor.PulseAll(inBuffer)
            End SyncLock
            arrived.Set()
        End While
    End Sub

    Private Sub RaiseLoop(stream As IO.FileStream)
        While port Is stream
            arrived.WaitOne()
            ' Raised again while a call takes bytes and enough still wait; a call that takes none
            ' waits for more to arrive, as on .NET.
            Dim before As Long = -1
            While port Is stream AndAlso Waiting() >= ReceivedBytesThreshold AndAlso before <> bytesTaken
                before = bytesTaken
                RaiseEvent DataReceived(Me, Nothing)
            End While
        End While
    End Sub

    Private Function Waiting() As Integer
        SyncLock inBuffer
            Return inBuffer.Count
        End SyncLock
    End Function

    Public Function ReadByte() As Integer
        Return TakeByte(If(ReadTimeout < 0, Date.MaxValue, Date.Now.AddMilliseconds(ReadTimeout)))
    End Function

    Public Function ReadTo(value As String) As String
        Dim deadline = If(ReadTimeout < 0, Date.MaxValue, Date.Now.AddMilliseconds(ReadTimeout))
        Dim text As New Global.System.Text.StringBuilder
        Do
            text.Append(ChrW(TakeByte(deadline)))
        Loop Until text.ToString().EndsWith(value, StringComparison.Ordinal)
        Return text.ToString(0, text.Length - value.Length)
    End Function

    Private Function TakeByte(deadline As Date) As Integer
        If port Is Nothing Then Throw New InvalidOperationException("The port is closed.")
        SyncLock inBuffer
            While inBuffer.Count = 0
                Dim left = deadline - Date.Now
                If left <= TimeSpan.Zero OrElse Not Threading.Monitor.Wait(inBuffer, If(left.TotalMilliseconds > Integer.MaxValue, Threading.Timeout.Infinite, CInt(left.TotalMilliseconds))) Then
                    If inBuffer.Count = 0 Then Throw New TimeoutException("The operation has timed out.")
                End If
            End While
            bytesTaken += 1
            Return inBuffer.Dequeue()
        End SyncLock
    End Function

    Public Sub DiscardInBuffer()
        SyncLock inBuffer
            inBuffer.Clear()
        End SyncLock
    End Sub

    ' Writes go straight out, so nothing waits to be discarded.
    Public Sub DiscardOutBuffer()
    End Sub

    Public Sub Write(text As String)
        Dim bytes = Global.System.Text.Encoding.ASCII.GetBytes(text)
        Write(bytes, 0, bytes.Length)
    End Sub

    Public Sub WriteLine(text As String)
        Write(text & vbLf)
    End Sub

    Public Sub Write(buffer As Byte(), offset As Integer, count As Integer)
        If port Is Nothing Then Throw New InvalidOperationException("The port is closed.")
        port.Write(buffer, offset, count)
        port.Flush()
    End Sub
End Class
