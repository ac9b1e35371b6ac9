' Reads the serial-link settings from a CSV file, or falls back to defaults(), then opens the
' serial port and prompts for a port number until one opens. It fills the label, picture-box and
' scroll-bar arrays and sets up the series and axes of the boost, goal-RPM, scope and O2 charts.
' Finally it runs ButRelo's click handler, starts a 3-second timer and calls main(), all before
' the constructor returns. PBRPM_Paint draws an RPM needle whose position follows speed1av.
Imports System.IO.Ports
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Partial Public Class PowShft

    Private WithEvents frpm As New Frpm
    Private WithEvents Fo2 As New FO2
    Private WithEvents ftpsman As New FTPSMAN
    Private WithEvents fboost As New Fboost
    Private WithEvents fscope As New Fscope
    ''' <summary>
    ''' Set to a 3000 ms interval and started only at the end of the constructor.
    ''' </summary>
    Private WithEvents Timer1 As New Timer
    ''' <summary>
    ''' Configured only after the settings are known, because the port name and baud rate come from
    ''' the file or from defaults().
    ''' </summary>
    Private WithEvents COMport As New SerialPort
    Private tempstr(10) As String
    Private b(100) As Byte
    Private tb(10, 10) As Integer
    Private rb(10) As Integer
    Private rf(10) As Integer
    Private bb(10) As Integer
    Private bf(10) As Integer
    ''' <summary>
    ''' lt, ls, pb and vsb are filled from index 1 to 5, so element 0 stays Nothing.
    ''' </summary>
    Private lt(10) As Label
    Private ls(10) As Label
    Private pb(5) As PictureBox
    Private O2max(300) As Single
    Private o2min(300) As Single
    Private vsb(5) As VScrollBar
    Private readata(99) As Byte
    Private ftemp(10) As Byte

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        calfile = "C:\Zentrix\SCom.CSV"
        ' Expected revision; the first line of the file must carry this value or the whole file is
        ' rejected.
        calrev = 2

        If IO.File.Exists(calfile) Then

            Try
                ' Each line is read as "name,value", and the value is everything after the first
                ' comma. For "x,2", InStr gives 2 and Mid from 3 returns "2"; the over-long length
                ' argument is harmless because Mid stops at the end.
                Using r As New IO.StreamReader(calfile)
                    s = r.ReadLine
                    ' A mismatch or a non-numeric value throws here, which sends control to the
                    ' Catch and to defaults().
                    If calrev <> CDbl(Mid(s, InStr(s, ",") + 1, Len(s) - 1)) Then
                        Throw New Exception("Wrong version")
                    End If
                    s = r.ReadLine
                    ver = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                    s = r.ReadLine
                    ' Val yields 0 for text it cannot parse instead of throwing, unlike the CInt
                    ' used for the baud rate.
                    compt = Val(Mid(s, InStr(s, ",") + 1, Len(s) - 1))
                    s = r.ReadLine
                    compBR = CInt(Mid(s, InStr(s, ",") + 1, Len(s) - 1))
                    s = r.ReadLine
                    filesav = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                    s = r.ReadLine
                    fileLog = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                    s = r.ReadLine
                    autoport = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                    ' The string is converted to Boolean implicitly; text that cannot convert
                    ' throws inside the Try.
                    If autoport Then
                        CBautoPort.Checked = True
                    End If
                    ' Jumping out of the Using block still disposes the reader, and it also skips
                    ' the "Does Not Exist" message below.
                    GoTo skipdefault
                End Using


            Catch ex As Exception
                MsgBox(calfile & " Corrupted or wrong version. Using Defaults.")
                defaults()
                GoTo skipdefault

            End Try

        End If
        MsgBox(calfile & " Does Not Exist. Using Defaults.")
        defaults()

skipdefault:

        ' Str puts a leading space before positive numbers, which LTrim removes: compt 3 gives "
        ' 3" and then "COM3".
        comstr = "COM" & LTrim(Str(compt))
        If Not autoport Then
            For Each port As String In My.Computer.Ports.SerialPortNames
                serports = serports & port & ", "
            Next
            ' Val turns an empty or cancelled entry into 0, a port that then fails to open.
            compt = Val(InputBox("Auto Com Port Open is OFF." & Chr(13) & "Available Ports: " & serports, "Enter New Com Port #", compt, 5, 5))
            comstr = "COM" & LTrim(Str(compt))
        End If
        COMport.PortName = comstr
        COMport.BaudRate = compBR
        ' DataReceived is raised once at least 17 bytes are waiting in the buffer.
        COMport.ReadBufferSize = 64
        COMport.ReceivedBytesThreshold = 17

        Try
            COMport.Open()
        Catch ex As Exception
' This label sits inside the Catch and is the target of the retry GoTo, so the prompt repeats
' until Open succeeds; there is no other way out.
askport:
            serports = ""
            For Each port As String In My.Computer.Ports.SerialPortNames
                serports = serports & port & ", "
            Next
            compt = Val(InputBox(comstr & " Does Not Exist." & Chr(13) & "Available Ports: " & serports, "Enter New Com Port #", 1, 5, 5))
            comstr = "COM" & LTrim(Str(compt))
            COMport.PortName = comstr
            ' A port that fails again is asked for again.
            Try
                COMport.Open()
            Catch ex2 As Exception
                GoTo askport
            End Try
            ' Stale input is discarded only on this retry path, not after a first-try open.
            COMport.DiscardInBuffer()
        End Try
        ' Reads that wait longer than one second throw a TimeoutException.
        COMport.ReadTimeout = 1000
        ' The start time is kept as an OLE Automation date, a Double counting days.
        tstart = Now.ToOADate
        Lport.Text = compt
        Lbaud.Text = compBR
        temp1 = 0
        binmax = 5
        mapmax = 3
        lt(1) = LT1
        ls(1) = LS1
        lt(2) = LT2
        ls(2) = LS2
        lt(3) = LT3
        ls(3) = LS3
        lt(4) = LT4
        ls(4) = LS4
        lt(5) = LT5
        ls(5) = LS5
        pb(1) = PBT1
        pb(2) = PBT2
        pb(3) = PBT3
        pb(4) = PBT4
        pb(5) = PBT5
        scrold = 1
        For i = 1 To 5
            pb(i).Hide()
        Next
        LAC.Text = ""
        actime = -10
        verb = False
        scope = False

        ' The handlers are attached before the values are set below, so setting each bar to 155
        ' runs its handler whenever the value changes.
        AddHandler VScrollBar1.ValueChanged, AddressOf vScrollBar1_ValueChanged
        AddHandler VScrollBar2.ValueChanged, AddressOf vScrollBar2_ValueChanged
        AddHandler VScrollBar3.ValueChanged, AddressOf vScrollBar3_ValueChanged
        AddHandler VScrollBar4.ValueChanged, AddressOf vScrollBar4_ValueChanged
        AddHandler VScrollBar5.ValueChanged, AddressOf vScrollBar5_ValueChanged
        vsb(1) = VScrollBar1
        vsb(2) = VScrollBar2
        vsb(3) = VScrollBar3
        vsb(4) = VScrollBar4
        vsb(5) = VScrollBar5
        For i = 1 To 5
            ' 155 must lie within each bar's Minimum..Maximum, or setting Value throws.
            vsb(i).Value = 155
        Next

        'setup boost charting
        fboost.Chart1.Series.Clear()
        ' Add Data series. chart through designer....easier
        fboost.Chart1.Series.Add("Factor")
        fboost.Chart1.Series(0).IsVisibleInLegend = False
        ' Customize chart 
        fboost.Chart1.Series(0).ChartType = SeriesChartType.Line
        fboost.Chart1.Series(0).BorderWidth = 5
        fboost.Chart1.Series(0).Color = Drawing.Color.DarkBlue

        ' Set Axis Minimum and maximum
        fboost.Chart1.ChartAreas(0).AxisY.Minimum = 0
        ' The Y axis spans 0 to 255, the range of a byte value.
        fboost.Chart1.ChartAreas(0).AxisY.Maximum = 255
        fboost.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = 10
        fboost.Chart1.ChartAreas(0).AxisY.Interval = 50
        fboost.Chart1.ChartAreas(0).AxisX.Minimum = 0
        fboost.Chart1.ChartAreas(0).AxisX.Maximum = 5
        fboost.Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = 1
        fboost.Chart1.ChartAreas(0).AxisX.Interval = 1

        'setup goal rpm charting
        frpm.Chart1.Series.Clear()
        ' Add Data series. chart through designer....easier
        frpm.Chart1.Series.Add("Factor")
        frpm.Chart1.Series(0).IsVisibleInLegend = False
        ' Customize chart 
        frpm.Chart1.Series(0).ChartType = SeriesChartType.Line
        frpm.Chart1.Series(0).BorderWidth = 5

        frpm.Chart1.Series(0).Color = Drawing.Color.DarkBlue

        ' Set Axis Minimum and maximum
        frpm.Chart1.ChartAreas(0).AxisY.Minimum = 50
        frpm.Chart1.ChartAreas(0).AxisY.Maximum = 180
        frpm.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = 10
        frpm.Chart1.ChartAreas(0).AxisY.Interval = 50
        frpm.Chart1.ChartAreas(0).AxisX.Minimum = 2000
        ' The X axis covers 2000 to 12000 with marks every 2000.
        frpm.Chart1.ChartAreas(0).AxisX.Maximum = 12000
        frpm.Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = 2000
        frpm.Chart1.ChartAreas(0).AxisX.Interval = 2000


        'setup scope charting
        fscope.Chart1.Series.Clear()
        ' Add Data series. chart through designer....easier
        fscope.Chart1.Series.Add("TPS")
        fscope.Chart1.Series(0).IsVisibleInLegend = False

        ' Customize chart 
        fscope.Chart1.Series(0).ChartType = SeriesChartType.Line
        fscope.Chart1.Series(0).Color = Drawing.Color.DarkGreen
        fscope.Chart1.Series(0).BorderWidth = 5

        ' Series are added in a fixed order, so they land at indices 0 to 6 as the following lines
        ' assume; SO2, PW and Boost keep the default border width.
        fscope.Chart1.Series.Add("RPM")
        fscope.Chart1.Series(1).IsVisibleInLegend = False
        fscope.Chart1.Series(1).ChartType = SeriesChartType.Line
        fscope.Chart1.Series(1).Color = Drawing.Color.Red
        fscope.Chart1.Series(1).BorderWidth = 5

        fscope.Chart1.Series.Add("O2")
        fscope.Chart1.Series(2).IsVisibleInLegend = False
        fscope.Chart1.Series(2).ChartType = SeriesChartType.Line
        fscope.Chart1.Series(2).Color = Drawing.Color.Blue
        fscope.Chart1.Series(2).BorderWidth = 5

        fscope.Chart1.Series.Add("SO2")
        fscope.Chart1.Series(3).IsVisibleInLegend = False
        fscope.Chart1.Series(3).ChartType = SeriesChartType.Line
        fscope.Chart1.Series(3).Color = Drawing.Color.Orange
        fscope.Chart1.Series.Add("PW")
        fscope.Chart1.Series(4).IsVisibleInLegend = False
        fscope.Chart1.Series(4).ChartType = SeriesChartType.Line
        fscope.Chart1.Series(4).Color = Drawing.Color.Black
        fscope.Chart1.Series.Add("Strech")
        fscope.Chart1.Series(5).IsVisibleInLegend = False
        fscope.Chart1.Series(5).ChartType = SeriesChartType.Line
        fscope.Chart1.Series(5).Color = Drawing.Color.MediumOrchid
        fscope.Chart1.Series(5).BorderWidth = 5

        fscope.Chart1.Series.Add("Boost")
        fscope.Chart1.Series(6).IsVisibleInLegend = False
        fscope.Chart1.Series(6).ChartType = SeriesChartType.Line
        fscope.Chart1.Series(6).Color = Drawing.Color.DarkRed


        ' Set Axis Minimum and maximum
        fscope.Chart1.ChartAreas(0).AxisY.Minimum = 0
        fscope.Chart1.ChartAreas(0).AxisY.Maximum = 255
        fscope.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = 255
        ' An interval equal to the full 0–255 span leaves only the bottom and top gridlines and
        ' labels.
        fscope.Chart1.ChartAreas(0).AxisY.Interval = 255
        fscope.Chart1.ChartAreas(0).AxisX.Minimum = 0
        fscope.Chart1.ChartAreas(0).AxisX.Maximum = 30
        fscope.Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = 5
        fscope.Chart1.ChartAreas(0).AxisX.Interval = 5


        'setup scope charting
        O2Scope.ChO2.Series.Clear()
        ' Add Data series. chart through designer....easier

        O2Scope.ChO2.Series.Add("Actual")
        O2Scope.ChO2.Series(0).ChartType = SeriesChartType.Point
        O2Scope.ChO2.Series(0).Color = Drawing.Color.Black
        ' Set Axis Minimum and maximum
        O2Scope.ChO2.ChartAreas(0).AxisY.Minimum = -0.05
        O2Scope.ChO2.ChartAreas(0).AxisY.Maximum = 1.05
        O2Scope.ChO2.ChartAreas(0).AxisY.MajorGrid.Interval = 0.2
        O2Scope.ChO2.ChartAreas(0).AxisY.Interval = 0.1
        O2Scope.ChO2.ChartAreas(0).AxisX.Minimum = 0
        O2Scope.ChO2.ChartAreas(0).AxisX.Maximum = 5
        O2Scope.ChO2.ChartAreas(0).AxisX.MajorGrid.Interval = 1
        O2Scope.ChO2.ChartAreas(0).AxisX.Interval = 0.5

        O2Scope.ChO2.Series.Add("MAX")
        O2Scope.ChO2.Series(1).ChartType = SeriesChartType.Point
        O2Scope.ChO2.Series(1).Color = Drawing.Color.Blue

        O2Scope.ChO2.Series.Add("MIN")
        O2Scope.ChO2.Series(2).ChartType = SeriesChartType.Point
        O2Scope.ChO2.Series(2).Color = Drawing.Color.Red
        mapo = -1

        ' PerformClick runs the button's Click handler synchronously, after all the charts above
        ' are configured.
        ButRelo.PerformClick()

        udate = True
        first = True
        verb = False
        o2sv = 26
        Timer1.Interval = 3000
        Timer1.Start()
        ' main runs inside the constructor, before the form is shown.
        main()

    End Sub

    Private Sub PBRPM_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PBRPM.Paint
        ' Results are assigned to Integers, so each Double product is rounded to whole pixels.
        Dim wid, half, siz, sig, midh, wid2 As Integer
        half = PBRPM.Width * 0.5
        midh = PBRPM.Height * 0.65 - 7
        siz = PBRPM.Height * 0.4
        ' The horizontal positions scale linearly with speed: at speed1av 300, wid is 0.15 and
        ' wid2 is 0.2 of the width; at 12300, they are 0.87 and 0.82.
        wid = PBRPM.Width * (0.15 + 0.72 * (speed1av - 300.0) / 12000.0)
        wid2 = PBRPM.Width * (0.2 + 0.62 * (speed1av - 300.0) / 12000.0)
        ' The needle tip moves along a sine curve; between 300 and 12300 the angle grows by
        ' 12000·3.14·1.5/12560/2 = 2.25 radians.
        sig = midh + siz * Sin(3.5342917352885173 + (speed1av - 300.0) * 3.14 * 1.5 / 12560.0 / 2.0)
        ' The inner end's height blends the base line with the tip's height, so the needle's root
        ' rises and falls partly with its tip.
        midh = midh * 0.8 + sig * 0.45
        ' The same line is drawn three times, one pixel apart at the inner end, to make the needle
        ' thicker than a single pen width.
        e.Graphics.DrawLine(Pens.Red, wid2 - 1, midh, wid, sig)
        e.Graphics.DrawLine(Pens.Red, wid2 + 1, midh, wid, sig)
        e.Graphics.DrawLine(Pens.Red, wid2, midh, wid, sig)
    End Sub

End Class
