' Drives an external unit over one serial port: choosing the port and baud rate, sending
' one-letter commands, and moving five-value blocks. A read sends "D" plus a block number and
' takes five bytes back. A write sends "L", a block number and five bytes, seven bytes in all.
' Block transfers usually write "v" first, discard stale input so replies line up, and end with
' "V". In the rpm dialog handlers, verb is set False with "v" and True with "V". The arrays b, tb,
' rb and rf carry packets and values between handlers, and events from the frpm and Fo2 dialogs
' are routed to the buttons here.
Partial Public Class PowShft

    Private Sub ButPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButPort.Click
        serports = ""
        ' Builds the comma-separated list shown in the prompt, e.g. "COM1, COM3, ".
        For Each sp As String In My.Computer.Ports.SerialPortNames
            serports = serports & sp & ", "
        Next
        ' The port is closed first because a SerialPort rejects a PortName change while it is
        ' open.
        COMport.Close()
        ' Val turns an empty, cancelled or non-numeric entry into 0, which fails to open below.
        compt = Val(InputBox("Available Ports: " & serports, "Enter New Com Port #", 1, 5, 5))
        comstr = "COM" & LTrim(Str(compt))
        COMport.PortName = comstr
        comstr = "COM" & LTrim(Str(compt))
        compBR = Val(InputBox("Enter Baud Rate: [9600]" & vbCr _
            & "Typical: 9600, 19200, " _
            & "38400, 57600", 1, compBR, 5, -1))
        ' A blank or non-numeric baud entry gives 0 and falls back to 9600.
        If compBR = 0 Then compBR = 9600
        COMport.PortName = comstr
        COMport.BaudRate = compBR
        COMport.ReadBufferSize = 64

        Try
            COMport.Open()
            COMport.DiscardInBuffer()
        Catch ex As Exception
            MsgBox("Com port " & Str(compt) _
                   & " is unavailable." & vbCr _
                   & "Please confirm com port and retry.")
        End Try
        Lport.Text = compt
        Lbaud.Text = compBR
    End Sub

    ''' <summary>
    ''' Writes the five breakpoints in tb(0, 1..5) as block 0, and refreshes each lt label as a
    ''' percent of the span between the first and fifth.
    ''' </summary>
    Private Sub SaveTPS()
        COMport.Write("v")
        Threading.Thread.Sleep(150)
        ' Input that arrived before the "v" took effect is dropped, so nothing stale is left in
        ' the buffer.
        COMport.DiscardInBuffer()
        b(0) = Asc("L")
        b(1) = 0
        For i = 1 To 5
            ' A breakpoint over 5 V is capped at 255, so it fits in one byte.
            If tb(0, i) > 255 Then tb(0, i) = 255
            b(i + 1) = tb(0, i)
            ' When the first and fifth breakpoints are equal the span is zero, so the labels keep
            ' their old text rather than divide by zero. Example: tb(0,1)=20, tb(0,5)=220,
            ' tb(0,3)=120 gives 100*100/200 = "50".
            If tb(0, 5) <> tb(0, 1) Then
                lt(i).Text = ((100 * (tb(0, i) - tb(0, 1))) _
                                / (tb(0, 5) - tb(0, 1))).ToString("N0")
            End If
        Next
        COMport.Write(b, 0, 7)
        Threading.Thread.Sleep(50)
        ' "V" is sent back only when verb is True.
        If verb Then COMport.Write("V")
    End Sub
   
   
    Private Sub ButTPSCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButTPSCal.Click
        ' Starting tmax at 0 and Tmin at 255 lets the first reading replace both, since any byte
        ' is at least 0 and at most 255.
        actime = time
        tmax = 0
        Tmin = 255
    End Sub
   

    Private Sub ButMapUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButMapUp.Click
        COMport.Write("M")
    End Sub

    Private Sub ButMapDn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButMapDn.Click
        COMport.Write("m")
    End Sub

    Private Sub ButRPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRPM.Click
        ' Sends "r" when rpmon is True and "R" otherwise; rpmon is not changed here. ButBoost and
        ' ButDelphi follow the same pattern with "b"/"B" and "p"/"P".
        If rpmon Then
            COMport.Write("r")
        Else
            COMport.Write("R")
        End If
    End Sub


    Private Sub ButBoost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButBoost.Click
        If booston Then
            COMport.Write("b")
        Else
            COMport.Write("B")
        End If
    End Sub
   
    Private Sub BBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBut.Click
        COMport.Write("G")
    End Sub



    ''' <summary>
    ''' Sends a four-byte "F" packet of map number, position 1 and value. The bar is inverted, so
    ''' its top (Value 0) sends 255. The label shows value*0.5+50: 0 gives 50.0, 100 gives 100.0 and
    ''' 255 gives 177.5. The other four handlers differ only in position and bar.
    ''' </summary>
    Private Sub vScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        b(0) = Asc("F")
        b(1) = map
        b(2) = 1
        b(3) = 255 - VScrollBar1.Value
        ' Nothing is sent while udate is False; ButRelo clears it while it loads bar positions
        ' from read values.
        If udate Then COMport.Write(b, 0, 4)
        ls(1).Text = ((b(3) * 0.5) + 50).ToString("n1")
    End Sub
    Private Sub vScrollBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        b(0) = Asc("F")
        b(1) = map
        b(2) = 2
        b(3) = 255 - VScrollBar2.Value
        If udate Then COMport.Write(b, 0, 4)
        ls(2).Text = ((b(3) * 0.5) + 50).ToString("n1")
    End Sub
    Private Sub vScrollBar3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        b(0) = Asc("F")
        b(1) = map
        b(2) = 3
        b(3) = 255 - VScrollBar3.Value
        If udate Then COMport.Write(b, 0, 4)
        ls(3).Text = ((b(3) * 0.5) + 50).ToString("n1")
    End Sub
    Private Sub vScrollBar4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        b(0) = Asc("F")
        b(1) = map
        b(2) = 4
        b(3) = 255 - VScrollBar4.Value
        If udate Then COMport.Write(b, 0, 4)
        ls(4).Text = ((b(3) * 0.5) + 50).ToString("n1")
    End Sub
    Private Sub vScrollBar5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        b(0) = Asc("F")
        b(1) = map
        b(2) = 5
        b(3) = 255 - VScrollBar5.Value
        If udate Then COMport.Write(b, 0, 4)
        ls(5).Text = ((b(3) * 0.5) + 50).ToString("n1")
    End Sub


    Private Sub ButO2Scope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButO2Scope.Click
        ' Hiding clears the three chart series, so the next showing starts with an empty chart.
        If O2Scope.Visible Then
            O2Scope.Hide()
            O2Scope.ChO2.Series(0).Points.Clear()
            O2Scope.ChO2.Series(1).Points.Clear()
            O2Scope.ChO2.Series(2).Points.Clear()
        Else
            O2Scope.Show()
            j = 0
            ' Each max starts at -1 and each min at 2, so the first sample at any index replaces
            ' both. Index 0 is left as it was.
            For i = 1 To 255
                O2max(i) = -1
                o2min(i) = 2
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads block 0 into tb(0, ...) and then the current map into tb(map, ...), setting the bars
    ''' and labels from the map values.
    ''' </summary>
    Private Sub ButRelo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRelo.Click
        If verb Then COMport.Write("v")
        Threading.Thread.Sleep(250)
        ' Discarding just before each "D" request keeps older bytes from being read as the five
        ' reply bytes.
        COMport.DiscardInBuffer()
        b(0) = Asc("D")
        b(1) = 0
        COMport.Write(b, 0, 2)
        For i = 1 To 5
            ' These reads have no Try, so a read failure here leaves the handler with an
            ' exception.
            tb(0, i) = COMport.ReadByte
        Next
        For i = 1 To 5
            If tb(0, 5) <> tb(0, 1) Then
                lt(i).Text = ((100 * (tb(0, i) - tb(0, 1))) _
                                / (tb(0, 5) - tb(0, 1))).ToString("N0")
            End If
        Next
        Threading.Thread.Sleep(20)
        COMport.DiscardInBuffer()
        b(0) = Asc("D")
        b(1) = map
        COMport.Write(b, 0, 2)
        ' udate stays False while the bars are set, so their changes write no packets; it is
        ' restored after the loop.
        udate = False
        For i = 1 To 5
            Try
                tb(map, i) = COMport.ReadByte
            Catch Ex As Exception
                MsgBox("Com Problem Re-loading MAP " & Str(map))
            End Try
            vsb(i).Value = 255 - tb(map, i)
            ls(i).Text = ((tb(map, i) * 0.5) + 50).ToString("n1")
        Next
        udate = True
        Threading.Thread.Sleep(10)
        COMport.DiscardInBuffer()
        If verb Then COMport.Write("V")
    End Sub

    Private Sub Frpm_CloseFrpm() Handles frpm.closefrpm
        ' Closing the dialog runs the save branch of ButRPMFact_Click, because frpm is still
        ' visible at that point.
        ButRPMFact.PerformClick()
    End Sub

    Private Sub Frpm_AbortFrpm() Handles frpm.abortFRPM
        ' Abort hides the dialog and sends no blocks, so edits in its boxes are dropped; only "V"
        ' is sent.
        If frpm.Visible Then
            frpm.Hide()
            COMport.Write("V")
            verb = True
        End If
    End Sub

    ''' <summary>
    ''' Puts in default bins of 2000, 4000, 8000, 9000 and 10000 rpm, each with factor 100 (shown as
    ''' 100.0), and reloads the maps through ButRelo.
    ''' </summary>
    Private Sub Frpm_AutoRpm() Handles frpm.autorpm
        rb(1) = 20
        rb(2) = 40
        rb(3) = 80
        rb(4) = 90
        rb(5) = 100
        rf(1) = 100
        rf(2) = 100
        rf(3) = 100
        rf(4) = 100
        rf(5) = 100
        ButRelo.PerformClick()
        frpm.TBR1.Text = rb(1) * 100
        frpm.TBRF1.Text = (rf(1) * 0.5) + 50
        frpm.TBR2.Text = rb(2) * 100
        frpm.TBRF2.Text = (rf(2) * 0.5) + 50
        frpm.TBR3.Text = rb(3) * 100
        frpm.TBRF3.Text = (rf(3) * 0.5) + 50
        frpm.TBR4.Text = rb(4) * 100
        frpm.TBRF4.Text = (rf(4) * 0.5) + 50
        frpm.TBR5.Text = rb(5) * 100
        frpm.TBRF5.Text = (rf(5) * 0.5) + 50
        rpmredraw = True
    End Sub

    Private Sub ButRPMFact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRPMFact.Click
        ' Toggles the rpm dialog. If it is visible, its boxes are encoded and written as blocks
        ' 12, 13 and 9. Otherwise blocks 12, 13 and 9 are read and shown.
        If frpm.Visible Then
            frpm.Hide()
            rb(1) = Math.Round(Val(frpm.TBR1.Text) / 100)
            ' Factors travel as percent * 2 - 100, so 100.0 is sent as 100 and 60.0 as 20. Bins
            ' travel in hundreds of rpm, so 3500 is sent as 35. A decimal comma is read as a point,
            ' since Val only accepts ".".
            rf(1) = Math.Round((Val(Replace(frpm.TBRF1.Text, ",", ".")) * 2) - 100)
            rb(2) = Math.Round(Val(frpm.TBR2.Text) / 100)
            rf(2) = Math.Round((Val(Replace(frpm.TBRF2.Text, ",", ".")) * 2) - 100)
            rb(3) = Math.Round(Val(frpm.TBR3.Text) / 100)
            rf(3) = Math.Round((Val(Replace(frpm.TBRF3.Text, ",", ".")) * 2) - 100)
            rb(4) = Math.Round(Val(frpm.TBR4.Text) / 100)
            rf(4) = Math.Round((Val(Replace(frpm.TBRF4.Text, ",", ".")) * 2) - 100)
            rb(5) = Math.Round(Val(frpm.TBR5.Text) / 100)
            rf(5) = Math.Round((Val(Replace(frpm.TBRF5.Text, ",", ".")) * 2) - 100)

            ' Each bin is forced above the one before it, working upward. Example: 20, 15, 10
            ' becomes 20, 21, 22.
            For i = 2 To 5
                If rb(i) < rb(i - 1) Then rb(i) = rb(i - 1) + 1
            Next
            For i = 1 To 5
                ' A factor below 50.0 encodes to a negative value and is replaced by 100, which
                ' shows as 100.0.
                If rf(i) < 0 Then rf(i) = 100
                If rf(i) > 255 Then rf(i) = 255
            Next
            b(0) = Asc("L")
            b(1) = 12
            For i = 1 To 5
                ' And 255 keeps only the low byte, so a bin of 300 (30000 rpm) goes out as 44.
                b(1 + i) = rb(i) And 255
            Next
            COMport.Write(b, 0, 7)
            Threading.Thread.Sleep(10)
            b(0) = Asc("L")
            b(1) = 13
            For i = 1 To 5
                b(1 + i) = rf(i) And 255
            Next
            COMport.Write(b, 0, 7)
            ' Block 9 encodings: volts*255/5, so 2.50 gives 128 (Math.Round rounds 127.5 to the
            ' even 128). Then value/100 - 1, so 800 gives 7. Then value*10, so 1.5 gives 15. Then
            ' percent*2 - 100. The show branch reverses each of these.
            rb(1) = Math.Round((Val(Replace(frpm.TBv1.Text, ",", ".")) * 255) / 5)
            rb(2) = Math.Round((Val(frpm.TBV2.Text) / 100) - 1)
            rb(3) = Math.Round(Val(Replace(frpm.TbV3.Text, ",", ".")) * 10)
            rb(4) = Math.Round((Val(Replace(frpm.TBV4.Text, ",", ".")) * 2) - 100)
            If rb(4) > 255 Then rb(4) = 255

            If Val(frpm.TBV5.Text) <> 0 Then

                ' Val would misread the thousands separator that "n0" adds on readback ("," or "."
                ' by the culture), so it is stripped first. The limit is stored as 600000 / rpm, e.g.
                ' 6000 rpm gives 100. A blank or "OFF" box gives 0, which is sent as 0 and read
                ' back as "OFF".
                rb(5) = Math.Round(600000 / Val(frpm.TBV5.Text.Replace(Globalization.NumberFormatInfo.CurrentInfo.NumberGroupSeparator, "")))
                If rb(5) > 255 Then rb(5) = 255
            Else
                rb(5) = 0
            End If

            Threading.Thread.Sleep(10)
            b(0) = Asc("L")
            b(1) = 9
            For i = 1 To 5
                b(1 + i) = rb(i) And 255
            Next
            COMport.Write(b, 0, 7)
            Threading.Thread.Sleep(50)

            COMport.Write("V")
            verb = True
        Else
            ' Writing "v" and clearing both buffers before the 250 ms pause, then clearing again,
            ' lets the "D" replies be read from an empty buffer.
            frpm.Show()
            COMport.Write("v")
            COMport.DiscardInBuffer()
            COMport.DiscardOutBuffer()
            verb = False

            frpm.Chart1.Series(0).Points.Clear()
            frpm.LAR.Text = "STANDBY"
            Threading.Thread.Sleep(250)
            COMport.DiscardInBuffer()
            COMport.DiscardOutBuffer()
            b(0) = Asc("D")
            b(1) = 12
            COMport.Write(b, 0, 2)
            For i = 1 To 5
                ' On failure the handler sends "V", hides the dialog and returns, leaving any
                ' bytes already read in rb.
                Try
                    rb(i) = COMport.ReadByte
                Catch ex As Exception
                    MsgBox("Serial Com Problem RPM Bins.")
                    COMport.Write("V")
                    verb = True
                    ' Nothing more is read, so no byte of the restarted stream is taken for a
                    ' value.
                    frpm.Hide()
                    Exit Sub
                End Try
            Next

            Threading.Thread.Sleep(20)
            COMport.DiscardInBuffer()
            b(0) = Asc("D")
            b(1) = 13
            COMport.Write(b, 0, 2)
            For i = 1 To 5
                Try
                    rf(i) = COMport.ReadByte
                Catch ex As Exception
                    MsgBox("Serial Com Problem RPM Facts.")
                    COMport.Write("V")
                    verb = True
                    frpm.Hide()
                    Exit Sub

                End Try
            Next

            For i = 1 To 5
                ' Chart points use the same scales as the boxes: bin 35 plots at 3500 rpm, and
                ' factor 100 plots at 100.
                frpm.Chart1.Series(0).Points.AddXY(rb(i) * 100, (rf(i) / 2) + 50)
            Next

            frpm.TBR1.Text = rb(1) * 100
            frpm.TBRF1.Text = (rf(1) * 0.5) + 50
            frpm.TBR2.Text = rb(2) * 100
            frpm.TBRF2.Text = (rf(2) * 0.5) + 50
            frpm.TBR3.Text = rb(3) * 100
            frpm.TBRF3.Text = (rf(3) * 0.5) + 50
            frpm.TBR4.Text = rb(4) * 100
            frpm.TBRF4.Text = (rf(4) * 0.5) + 50
            frpm.TBR5.Text = rb(5) * 100
            frpm.TBRF5.Text = (rf(5) * 0.5) + 50

            Threading.Thread.Sleep(20)
            COMport.DiscardInBuffer()
            b(0) = Asc("D")
            b(1) = 9
            COMport.Write(b, 0, 2)
            For i = 1 To 5
                Try
                    rb(i) = COMport.ReadByte
                Catch ex As Exception
                    MsgBox("Serial Com Problem Rev Limit.")
                    COMport.Write("V")
                    verb = True
                    frpm.Hide()
                    Exit Sub
                End Try
            Next

            Threading.Thread.Sleep(10)
            COMport.DiscardInBuffer()
            frpm.TBv1.Text = ((rb(1) * 5) / 255).ToString("n2")
            ' Reverses the save encoding: 7 shows as 800, 15 shows as 1.5, and factor 100 shows as
            ' 100.
            frpm.TBV2.Text = (rb(2) + 1) * 100
            frpm.TbV3.Text = rb(3) / 10
            frpm.TBV4.Text = (rb(4) * 0.5) + 50

            If rb(5) <> 0 Then
                frpm.TBV5.Text = (600000 / rb(5)).ToString("n0")
            Else
                frpm.TBV5.Text = "OFF"
            End If
            Threading.Thread.Sleep(10)
            COMport.DiscardInBuffer()
            COMport.DiscardOutBuffer()
            COMport.Write("V")
            verb = True

        End If
    End Sub

    Private Sub ButDelphi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButDelphi.Click
        If delphi Then
            COMport.Write("p")
        Else
            COMport.Write("P")
        End If
    End Sub

    Private Sub Fo2_CloseFo2() Handles Fo2.closefo2
        ' Closing runs ButO2F's click handler.
        ButO2F.PerformClick()
    End Sub

    Private Sub Fo2_AbortFo2() Handles Fo2.abortFO2
        If Fo2.Visible Then
            Fo2.Hide()
            COMport.Write("V")
            verb = True
        End If
    End Sub

    Private Sub Fo2_AutoO2() Handles Fo2.autoO2
        ' Defaults are derived from tb(0, 1..5). Example: tb(0,1)=20 and tb(0,5)=220 give tpsi=27
        ' and tpsr=20+200*0.85=190. These show as 3.50 and 85.00 percent of the span.
        tpsi = tb(0, 1) + 7
        tpsr = tb(0, 1) + ((tb(0, 5) - tb(0, 1)) * 0.85)
        tpsw = 250
        twarm = 10
        o2lv = 5
        o2hv = 45
        o2sv = 28
        o2d = 105
        o2p = 15
        ' Byte values are shown as volts over 0..255 = 0..5 V: 5 shows as 0.10, 45 as 0.88 and 28
        ' as 0.55.
        Fo2.TBO2l.Text = ((o2lv * 5) / 255).ToString("N2")
        Fo2.TBO2h.Text = ((o2hv * 5) / 255).ToString("N2")
        Fo2.TBO2s.Text = ((o2sv * 5) / 255).ToString("N2")
        Fo2.TBO2p.Text = o2p * 100
        Fo2.TBO2d.Text = 200 - o2d

        ' When both ends are equal the span is zero, so "BAD" is shown instead of a percent.
        If tb(0, 5) <> tb(0, 1) Then
            Fo2.TBTPSi.Text = ((100 * (tpsi - tb(0, 1))) _
                            / (tb(0, 5) - tb(0, 1))).ToString("N2")
            Fo2.TBTPSr.Text = ((100 * (tpsr - tb(0, 1))) _
                            / (tb(0, 5) - tb(0, 1))).ToString("N2")
        Else
            Fo2.TBTPSi.Text = "BAD"
            Fo2.TBTPSr.Text = "BAD"
        End If

        ' These labels show the same two values as volts: 27 gives 0.53 and 190 gives 3.73.
        Fo2.LTPSi.Text = ((tpsi * 5) / 255).ToString("N2")
        Fo2.LTPSr.Text = ((tpsr * 5) / 255).ToString("N2")
        Fo2.TBwt.Text = twarm
        ' The five duty boxes get fixed text here and are not taken from any field.
        Fo2.O2DC1.Text = 50.ToString("N2")
        Fo2.O2DC2.Text = 50.ToString("N2")
        Fo2.O2DC3.Text = 50.ToString("N2")
        Fo2.O2DC4.Text = 60.ToString("N2")
        Fo2.O2DC5.Text = 100.ToString("N2")

    End Sub


End Class
