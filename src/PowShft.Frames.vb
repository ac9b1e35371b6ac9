' Decodes the 17-byte frames a serial device streams and shows them on the form and its child
' windows. Receiver runs on the port's event thread: it reads a frame into readata, realigns on a
' leading 'Z' (byte 90), sets RXtxt, then runs main on the UI thread through Invoke. main scales
' the fields, updates labels, bars and charts, runs the timed TPS and rev calibrations, and writes
' log rows. Timer1 resends "V" when frames stop arriving, and Verbose_Click turns the stream off
' and on. The flags verb and first, shared by these handlers, track whether the stream is thought
' to be running.
Partial Public Class PowShft

    Private Sub main()
        ''''''''''time is almost final for next revision sub.
        time = Int(864000 * (Now.ToOADate - tstart)) / 10.0
        Ltime.Text = time.ToString("n1")

        tpso = tps
        ' Stop then Start restarts the interval, so Timer1_Tick only fires after a full interval
        ' with no frame. A timer that Verbose stopped stays stopped until the stream is asked for
        ' again (verb).
        If Timer1.Enabled Or verb Then
            Timer1.Stop()
            Timer1.Start()
        End If
        '''''''''''''''''''''''''time stuff

        If first And verb = False Then 'this forces a verbose mode on the first pass.
            ' On the first pass only, "V" is sent and one reply byte is read to test the link; if
            ' the read throws, the message box names the port in compt.
            first = False
            COMport.Write("V")
            Try
                temp = COMport.ReadByte
                verb = True
            Catch ex As Exception
                MsgBox("No Comunications with Strecher at port: " & Str(compt) & vbCr _
                       & "Turn Strecher ON, and connect to the correct port.")
            End Try
        Else
            first = False
        End If

        If Len(RXtxt) > 10 Then ' RX has only 16 char + term. So if the stringlen is > 10 then Legit data has arrived.
            ' After a good read RXtxt holds 17 characters, so this prints all 17 bytes of readata
            ' as decimal numbers on one line.
            For i = 1 To Len(RXtxt)
                ComBox.AppendText(Str(readata(i)))
            Next i
            ComBox.AppendText(vbCrLf)
            ' this mimics what one would see on a rs232 port. Shows all rxed characters.

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''Next, equates read data to usefull symbols
            '''''''''''''''''''''''''''''''''''''''''''''''''''

            If readata(1) = Asc("Z") Then
                ' Two-byte fields are high byte first; bytes 23 and 112 give 23*256 + 112 = 6000.
                ' Byte 1 is the 'Z' sync byte, and bytes 4 and 7 to 16 are single-byte fields.
                Speed = readata(2) * 256 + readata(3)
                tps = readata(4)
                pw = readata(5) * 256 + readata(6)
                strech = readata(7)
                O2 = readata(8)
                o2Stat = readata(9)
                Vbat = readata(10)
                maps = readata(11)
                temp = readata(12)
                boost = readata(13)
                revstat = readata(14)
                O22 = readata(15)
                o2sh = readata(16)
                verb = True 'Success of data Exchange meaning that com port and strech are OK.
            End If

            ' Running average that weights each new speed by 0.2; an average of 5000 and a new
            ' 6000 give 5200.
            speed1av = speed1av * 0.8 + Speed * 0.2

            ' Each mask divided by its own bit value gives 0 or 1: bit 5 goes to O2H, bit 4 to
            ' O2O, bit 3 to O2N, and bit 7 to o2s.
            O2H = (o2Stat And 32) / 32
            O2O = (o2Stat And 16) / 16
            O2N = (o2Stat And 8) / 8
            o2s = (o2Stat And 128) / 128
            If O2H = 0 Then
                O2on = False
            Else
                O2on = True
            End If
            If ((revstat And 64) / 64) = 0 Then
                revon = False
            Else
                revon = True
            End If
            ' The low three bits of maps hold the map number 0 to 7; bits 7, 6 and 5 are on/off
            ' flags, and bits 3 and 4 give rpmf as 0 to 3.
            map = maps And 7
            If (maps And 128) <> 0 Then
                booston = True
            Else
                booston = False
            End If
            If (maps And 64) <> 0 Then
                rpmon = True
            Else
                rpmon = False
            End If
            rpmf = (maps And 24) / 8
            If (maps And 32) <> 0 Then
                shifton = True
            Else
                shifton = False
            End If
            If (o2Stat And 1) <> 0 Then
                delphi = True
            Else
                delphi = False
            End If
            ' Clearing RXtxt means a later call to main fails the length check until Receiver
            ' stores a new frame.
            RXtxt = ""
            ' With o2Stat = 40 (bits 5 and 3), O2H = 1, O2N = 1 and O2O = 0, which gives OFF. Any
            ' frame with bit 4 set gives MAP, and every other case gives SHFT.
            If O2H = 1 And O2N = 1 And O2O = 0 Then
                o2mode = 0
                Lo2On.Text = "OFF"
            ElseIf O2O = 1 Then
                o2mode = 2
                Lo2On.Text = "MAP"
            Else
                o2mode = 1
                Lo2On.Text = "SHFT"
            End If
            ' Scales the byte to 0 to 5 V, cut down to one decimal: 128 * 50 / 255 = 25.1, Int
            ' gives 25, so 2.5.
            O2 = Int((O2 * 50) / 255) / 10
            O22 = Int((O22 * 50) / 255) / 10
            ' The bar runs 0 to 100 over 0 to 1 V, so 0.4 V fills 40 and anything above 1 V holds
            ' at 100.
            If O2 <= 1 Then
                PBO2.Value = O2 * 100
            Else
                PBO2.Value = 100
            End If
            If O22 <= 1 Then
                PBO22.Value = O22 * 100
            Else
                PBO22.Value = 100
            End If


            ' The RPM picture is redrawn only when speed differs from Speedo and is below 12000.
            If Speed <> Speedo And Speed < 12000 Then PBRPM.Invalidate()
            ' ButRelo's click handler runs once for each change of map number, because mapo is
            ' updated right after.
            If map <> mapo Then ButRelo.PerformClick()
            mapo = map

            ' 50 pw units for each percent: 2500 fills 50, and 5000 or more holds at 100.
            If pw < 5000 Then
                PBPW.Value = CInt(pw / 50)
            Else
                PBPW.Value = 100
            End If

            ' Maps the byte to percent: 128 / 2.55 rounds to 50.
            If strech < 255 Then
                PBSTR.Value = CInt(strech / 2.55)
            Else
                PBSTR.Value = 100
            End If

            'TB(tdz, 0 - 4)    'idle, t1, t2, t3, wot
            'Pw(pwr, 0 - 4)    'pmn, p1, p2, p3, pmx
            'rb(rpm, 1 - 5)    'p1-p5 breakpoints              
            'rf(rpm, 1 - 5)
            'tb(tdz, 1 - 5)    'TPS Breakpoints               



            Lrpm.Text = Speed

            '''''''''''''''''''''''''''
            If tb(0, 5) <> tb(0, 1) Then
                ' TPS as a percent of the span from breakpoint 1 to breakpoint 5: with 20 and 220
                ' and tps = 120, it is 50. When the two are equal the division is skipped and tpsp
                ' keeps its last value.
                tpsp = 100 * (tps - tb(0, 1)) / (tb(0, 5) - tb(0, 1))
            End If


            ' Readings outside 0 to 100 turn the bar red and park it at 1 or 99, so the bar never
            ' gets a value out of range.
            If tpsp < 0 Or tpsp > 100 Then
                PBTPS.ForeColor = Color.Red
                If tpsp < 0 Then PBTPS.Value = 1
                If tpsp > 100 Then PBTPS.Value = 99
            Else
                PBTPS.ForeColor = Color.DarkBlue
                PBTPS.Value = CInt(tpsp)
            End If
            If tb(0, 5) <> tb(0, 1) Then
                Ltps.Text = tpsp.ToString("N0") & "%"
            End If

            If ftpsman.Visible Then ftpsman.LCTPS.Text = ((tps * 5) / 255).ToString("N2") 'thist text is here because it needs to update even tho TPS is out of bounds
            ''''''''''''''''''''''''''''''''''''''''''''
            Lpw.Text = pw
            ' The byte is shown as 50 plus half its value, so 0 shows 50.00 and 255 shows 177.50.
            Lstr.Text = (50 + 0.5 * strech).ToString("N2")
            ' 174 / 13.8 shows as 12.6.
            Lvb.Text = (Vbat / 13.8).ToString("n1")
            Lo2.Text = O2
            Lo22.Text = O22

            Lmap.Text = map
            ' Byte to 0 to 5 V: 128 shows 2.51.
            Lboost.Text = (boost * 5 / 255).ToString("N2")


            ''''''''''''''''''''''''''''''''''''''''''''''''''

            '''''''''''''''''''''''''
            tempmin = 500
            ' Finds the breakpoint nearest to tps. 500 is larger than any gap between two byte
            ' values, and the strict < keeps the lower index on a tie. With breakpoints 20, 30,
            ' 60, 180, 220 and tps = 50, the gaps are 30, 20, 10, 130, 170, so temp = 3.
            temp = 1
            For i = 1 To 5
                If Math.Abs(tps - tb(0, i)) < tempmin Then
                    tempmin = Math.Abs(tps - tb(0, i))
                    temp = i
                End If
            Next i
            ' Only the picture for the nearest breakpoint is shown, and the swap happens only when
            ' it changes.
            If scrold <> temp Then
                pb(scrold).Hide()
                pb(temp).Show()
            End If
            scrold = temp
            '''''''''''''''''''''''''''''''''''''
            ''''''''update ftable chart
            If frpm.Visible Then
                ' The axis limits follow TBR1 and TBR5 only while neither box has focus, so typing
                ' is not overwritten. If TBR5 is below TBR1, the minimum is forced to TBR5 - 10.
                If frpm.Chart1.ChartAreas(0).AxisX.Minimum <> Val(frpm.TBR1.Text) AndAlso Not frpm.TBR1.Focused Then
                    If Val(frpm.TBR5.Text) < Val(frpm.TBR1.Text) Then frpm.TBR1.Text = Str(Val(frpm.TBR5.Text) - 10)
                    frpm.Chart1.ChartAreas(0).AxisX.Minimum = Val(frpm.TBR1.Text)
                End If
                If frpm.Chart1.ChartAreas(0).AxisX.Maximum <> Val(frpm.TBR5.Text) AndAlso Not frpm.TBR5.Focused Then
                    ' With the same inversion, the maximum is forced to TBR1 + 1000.
                    If Val(frpm.TBR5.Text) < Val(frpm.TBR1.Text) Then frpm.TBR5.Text = Str(Val(frpm.TBR1.Text) + 1000)
                    frpm.Chart1.ChartAreas(0).AxisX.Maximum = Val(frpm.TBR5.Text)
                    If frpm.Chart1.ChartAreas(0).AxisX.Maximum < 10000 Then
                        frpm.Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = 1000
                        frpm.Chart1.ChartAreas(0).AxisX.Interval = 1000
                    End If
                End If 'so we now have the correct max/mins on the F charts

                If frpm.TBRF1.Focused Or frpm.TBRF2.Focused Or frpm.TBRF3.Focused Or frpm.TBRF4.Focused Or frpm.TBRF5.Focused Then
                    rpmredraw = True '' This allows us to chang the Ftables and not have them change while we are changing them.
                Else
                    If rpmredraw Then 'but on leaving the F box we redraw. rpmredraw is true.
                        rpmredraw = False
                        ' Val reads only '.' as a decimal point, hence the Replace. rb holds
                        ' rpm/100 and rf maps an entry of 60 to 20; the chart undoes both scalings
                        ' (rb*100, rf/2 + 50), so it plots the numbers as typed.
                        rb(1) = Val(frpm.TBR1.Text) / 100
                        rf(1) = Val(Replace(frpm.TBRF1.Text, ",", ".")) * 2 - 100
                        rb(2) = Val(frpm.TBR2.Text) / 100
                        rf(2) = Val(Replace(frpm.TBRF2.Text, ",", ".")) * 2 - 100
                        rb(3) = Val(frpm.TBR3.Text) / 100
                        rf(3) = Val(Replace(frpm.TBRF3.Text, ",", ".")) * 2 - 100
                        rb(4) = Val(frpm.TBR4.Text) / 100
                        rf(4) = Val(Replace(frpm.TBRF4.Text, ",", ".")) * 2 - 100
                        rb(5) = Val(frpm.TBR5.Text) / 100
                        rf(5) = Val(Replace(frpm.TBRF5.Text, ",", ".")) * 2 - 100
                        frpm.Chart1.Series(0).Points.Clear()
                        For i = 1 To 5
                            frpm.Chart1.Series(0).Points.AddXY(rb(i) * 100, rf(i) / 2 + 50)
                        Next
                    End If
                End If
            End If
            '''''''''''''''''''''''''''''''''''
            If autocal Then
                ' While autocal runs, the TPS range is tracked, and pw is recorded only on frames
                ' that set a new speed peak.
                If tps < Tmin Then Tmin = tps
                If tps > tmax Then tmax = tps
                If Speed > RPMRev Then
                    RPMRev = Speed
                    If pw > PWRev Then PWRev = pw
                End If
                ' Prompts by seconds since tac: under 1 IDLE, under 2.5 Go WOT, under 4 Redline,
                ' under 4.5 IDLE. From 4.5 to 5 no case matches and the label stays; past 5 the
                ' results are applied once, because autocal is cleared.
                Select Case time - tac
                    Case Is < 1 : LMAC.Text = "IDLE"
                    Case Is < 2.5 : LMAC.Text = "Go WOT"
                    Case Is < 4 : LMAC.Text = "Redline"
                    Case Is < 4.5 : LMAC.Text = "IDLE"
                    Case Is > 5
                        LMAC.Text = "DONE"
                        autocal = False
                        bac.Text = "Master Autocal"
                        ' Breakpoints sit at 0, 5, 20, 80 and 100 percent of the range; Tmin = 20
                        ' and tmax = 220 give 20, 30, 60, 180, 220.
                        i = tmax - Tmin
                        tb(0, 1) = Tmin
                        tb(0, 2) = tb(0, 1) + i * 0.05
                        tb(0, 3) = tb(0, 1) + i * 0.2
                        tb(0, 4) = tb(0, 1) + i * 0.8
                        tb(0, 5) = tmax
                        SaveTPS()
                        ' Each packet is 7 bytes: 76 ('L'), a table number (10, 11, 12, 13, then
                        ' 9) and five data bytes. Tmin = 20 and tmax = 220 give 23, 190, 220 here.
                        b(0) = 76 'L
                        b(1) = 10
                        b(2) = Tmin + 3
                        b(3) = Tmin + (tmax - Tmin) * 0.85
                        b(4) = tmax
                        b(5) = 10
                        b(6) = 50
                        COMport.Write(b, 0, 7)
                        Threading.Thread.Sleep(10)
                        b(0) = 76 'L
                        b(1) = 11
                        b(2) = 5
                        b(3) = 45
                        b(4) = 15
                        b(5) = 50
                        b(6) = 26
                        COMport.Write(b, 0, 7)
                        ' If no speed or pw was seen during the run, fixed values are used so the
                        ' divisions below have a non-zero RPMRev.
                        If RPMRev = 0 Then RPMRev = 10000
                        If PWRev = 0 Then PWRev = 2
                        b(0) = 76 'L
                        b(1) = 12
                        b(2) = 20
                        ' Speeds are sent in hundreds; RPMRev = 8000 gives 32, 48, 64, 81.
                        b(3) = Int(0.4 * RPMRev / 100)
                        b(4) = Int(0.6 * RPMRev / 100)
                        b(5) = Int(0.8 * RPMRev / 100)
                        b(6) = Int(RPMRev / 100 + 1)
                        COMport.Write(b, 0, 7)
                        Threading.Thread.Sleep(10)
                        b(0) = 76 'L
                        b(1) = 13
                        b(2) = 100
                        b(3) = 100
                        b(4) = 100
                        b(5) = 100
                        b(6) = 100
                        COMport.Write(b, 0, 7)
                        Threading.Thread.Sleep(10)
                        b(0) = 76 'L
                        b(1) = 9
                        b(2) = (Tmin + tmax) / 2
                        b(3) = RPMRev / 100 - 1
                        b(4) = (PWRev / 100) And 255
                        b(5) = 100
                        ' With RPMRev = 9000, 540000 / 9000 = 60; the And keeps only the low byte.
                        b(6) = (540000 / RPMRev) And 255
                        COMport.Write(b, 0, 7)
                        Threading.Thread.Sleep(10)
                End Select

            Else
                LMAC.Text = ""
            End If
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            If AutoRev Then
                ' autorevtime = 0 means no run has started yet, so the first frame stamps the
                ' start time and clears the peaks.
                If autorevtime = 0 Then
                    autorevtime = time
                    PWRev = 0
                    RPMRev = 0
                End If ' done with initial setting autorevtime, and resetting maxs
                If Speed > RPMRev Then
                    RPMRev = Speed
                    If pw > PWRev Then PWRev = pw
                End If
                If (time - autorevtime) > 5 Then
                    AutoRev = False
                    autorevtime = 0
                    frpm.LAR.Text = "DONE"
                    ' The midpoint of breakpoints 1 and 5 in volts: (20 + 220) * 5 / 512 shows
                    ' 2.34.
                    frpm.TBv1.Text = ((5 * (tb(0, 1) + tb(0, 5))) / 512).ToString("n2")
                    If RPMRev = 0 Then RPMRev = 9000
                    If PWRev = 0 Then PWRev = 2
                    frpm.TBV2.Text = RPMRev
                    frpm.TbV3.Text = PWRev / 1000
                    frpm.TBV4.Text = 100
                    ' 20 percent above the peak: 9000 shows 10,800.
                    frpm.TBV5.Text = (RPMRev * 1.2).ToString("n0")
                Else
                    ' Countdown of the 5 s window; 1.5 s in, it shows "GO WOT:3.5".
                    frpm.LAR.Text = "GO WOT:" & (5 - (time - autorevtime)).ToString("N1")
                End If
            End If
            '''''''''''''''''''''''''''''''''''''''
            If CBLog.Checked Then
                ' The first checked frame asks for a file name and writes the header; an empty or
                ' cancelled entry keeps the last name. Later frames append one row, with columns in
                ' header order. Unchecking closes file 2.
                If Not log Then
                    stemp = InputBox("Currently Logging to: " & fileLog, "Enter New Log Fielname ", fileLog)
                    If stemp <> "" Then fileLog = stemp
                    FileClose(2)
                    FileOpen(2, fileLog, OpenMode.Output)
                    WriteLine(2, "Zentrix Instruments Power Strecher Data Logging File of: " & Now)
                    WriteLine(2, " ")
                    WriteLine(2, "Time", "Speed", "TPS", "PW", "Strech", "O2-1", "O2-2", "O2 Syn", "Boost", "Vbatt", "O2Stat", "MapStat")
                    log = True
                Else
                    ' The TPS, stretch, boost and battery columns use the same scaling as the
                    ' labels above.
                    WriteLine(2, time, Speed, (tps * 5 / 255).ToString("N2"), pw, (50 + 0.5 * strech).ToString("N2"), O2, O22, o2s, (boost * 5 / 255).ToString("N2"), (Vbat / 13.8).ToString("n1"), o2Stat, maps)
                End If
            Else
                If log Then
                    FileClose(2)
                    log = False
                End If
            End If
            If revon Then
                LOR.Text = "ON"
            Else
                LOR.Text = "OFF"
            End If
            If rpmon Then
                LRPMStat.Text = "ON"
            Else
                LRPMStat.Text = "OFF"
            End If
            If booston Then
                LBoostStat.Text = "ON"
            Else
                LBoostStat.Text = "OFF"
            End If
            If shifton Then
                LEnab.Text = "ON"
            Else
                LEnab.Text = "OFF"
            End If
            If delphi Then
                LDelphi.Text = "ON"
            Else
                LDelphi.Text = "OFF"
            End If
            timeo = time
            ' intcnt counts the frames decoded.
            intcnt = intcnt + 1
            ' o2sv is a byte threshold turned into volts; 102 gives 2.0 V, so the LED is green
            ' above that.
            If O2 > (o2sv * 5) / 255 Then
                PBO2A.Image = My.Resources.GREEN_LED
            Else
                PBO2A.Image = My.Resources.RED_LED
            End If
            If o2s > 0.5 Then
                PBO2S.Image = My.Resources.GREEN_LED
            Else
                PBO2S.Image = My.Resources.RED_LED
            End If

            ' For 5 s after actime the TPS range is gathered and "CAL" is shown. The first frame
            ' after that finds LAC non-empty, sets the breakpoints as autocal does, and clears LAC
            ' so this runs only once.
            If (time - actime) < 5 Then
                If tps < Tmin Then Tmin = tps
                If tps > tmax Then tmax = tps
                LAC.Text = "CAL"
            End If

            If (time - actime) > 5 And LAC.Text <> "" Then
                LAC.Text = ""
                i = tmax - Tmin
                tb(0, 1) = Tmin
                tb(0, 2) = tb(0, 1) + i * 0.05
                tb(0, 3) = tb(0, 1) + i * 0.2
                tb(0, 4) = tb(0, 1) + i * 0.8
                tb(0, 5) = tmax
                SaveTPS()
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If O2Scope.Visible Then
                ' Scatter of O2 against TPS volts. O2max and o2min keep the extremes for each raw
                ' TPS byte.
                O2Scope.ChO2.Series(0).Points.AddXY(tps * 5 / 255, O2)
                If O2 > O2max(tps) Then O2max(tps) = O2
                If O2 < o2min(tps) Then o2min(tps) = O2
                k = k + 1
                ' Every 10th frame the two envelope series are rebuilt over bytes 1 to 255, offset
                ' by 0.03 so they stand apart from the points.
                If k = 10 Then
                    k = 0
                    O2Scope.ChO2.Series(1).Points.Clear()
                    O2Scope.ChO2.Series(2).Points.Clear()
                    For i = 1 To 255
                        O2Scope.ChO2.Series(1).Points.AddXY(i * 5 / 255, O2max(i) + 0.03)
                        O2Scope.ChO2.Series(2).Points.AddXY(i * 5 / 255, o2min(i) - 0.03)
                    Next i
                End If

                j = j + 1

                ' Once j passes 1000, each new point removes the oldest one, so the series stops
                ' growing.
                If j > 1000 Then O2Scope.ChO2.Series(0).Points.RemoveAt(0)
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''add to stripchart '''''''''''''''''''
            If fscope.Visible Then
                ' Values are scaled to share one axis: 6000 rpm plots at 120, 2.5 V O2 at 125, and
                ' 2500 pw at 25.
                fscope.Chart1.Series(0).Points.AddXY(time - stime, tps)
                fscope.Chart1.Series(1).Points.AddXY(time - stime, Speed / 50)
                fscope.Chart1.Series(2).Points.AddXY(time - stime, O2 * 50)
                fscope.Chart1.Series(3).Points.AddXY(time - stime, o2s * 50)
                fscope.Chart1.Series(4).Points.AddXY(time - stime, pw / 100)
                fscope.Chart1.Series(5).Points.AddXY(time - stime, strech)
                fscope.Chart1.Series(6).Points.AddXY(time - stime, boost)
                ' Past 30 s the window slides in whole seconds, and one old point leaves each
                ' series per new point; at 45.3 s the axis runs from 16 to 46.
                If (time - stime) > 30 Then
                    fscope.Chart1.ChartAreas(0).AxisX.Minimum = Int(time - stime - 30 + 1)
                    fscope.Chart1.ChartAreas(0).AxisX.Maximum = Int(time - stime + 1)
                    fscope.Chart1.Series(0).Points.RemoveAt(0)
                    fscope.Chart1.Series(1).Points.RemoveAt(0)
                    fscope.Chart1.Series(2).Points.RemoveAt(0)
                    fscope.Chart1.Series(3).Points.RemoveAt(0)
                    fscope.Chart1.Series(4).Points.RemoveAt(0)
                    fscope.Chart1.Series(5).Points.RemoveAt(0)
                    fscope.Chart1.Series(6).Points.RemoveAt(0)
                End If
            End If
            tc1 = tc1 + 1
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        'This is a watchdog timer. It issues a verbose command when it times out.
        Try
            ' Errors are ignored so the watchdog goes on while the port is closed.
            COMport.Write("V")
        Catch ex As Exception
        End Try
        ' Setting verb makes the top of main restart Timer1 on the next frame and skip the
        ' first-pass check.
        verb = True

    End Sub

    Private Sub SBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Sbox.TextChanged
        ' Each edit is sent as a line, then the box is cleared. The clearing raises this event
        ' again with empty text, which the guard ignores.
        If Sbox.Text <> "" Then
            COMport.WriteLine(Sbox.Text)
            Sbox.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' SerialPort raises DataReceived on a worker thread, and ReadByte blocks until each of the 17
    ''' bytes arrives.
    ''' </summary>
    Private Sub Receiver(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles COMport.DataReceived
        Try
            For i = 1 To 17
                readata(i) = COMport.ReadByte
            Next i

            ' A first byte other than 90 ('Z') means the read started mid-frame. ReadTo drops
            ' bytes up to and including the next 'Z', so 16 more bytes complete that frame.
            If readata(1) <> 90 Then 'if the synch is off, then get back into synch
                COMport.ReadTo("Z")
                readata(1) = 90
                For i = 2 To 17
                    readata(i) = COMport.ReadByte
                Next i
            End If

            ' Any string longer than 10 characters passes main's check; the frame bytes themselves
            ' stay in readata.
            RXtxt = "Z2345678901234567"

            ' Invoke runs main on the UI thread, which owns the controls, and waits for it.
            ' Because of this, readata is not refilled while main is decoding it.
            Me.Invoke(New MethodInvoker(AddressOf main))
        Catch exc As Exception
            RXtxt = "SerCom Error"
        End Try
    End Sub


    ''' <summary>
    ''' Sets the settings used when none are loaded: port, baud rate, chart span, intervals and file
    ''' names.
    ''' </summary>
    Private Sub defaults()
        calfile = "C:\Zentrix\SCom.CSV"
        ver = "Default"
        autoport = False
        compt = 0
        compBR = 9600
        grafX = 1000
        grafxtime = 30
        deltaT = 0.1
        saveInt = 1
        filesav = "C:\Zentrix\Strecher.CSV"
        fileLog = "C:\Zentrix\PSLog.CSV"
    End Sub

    ''' <summary>
    ''' Lowercase v stops the stream and uppercase V starts it. The watchdog stops and starts with
    ''' it, so it does not undo the stop.
    ''' </summary>
    Private Sub Verbose_Click(sender As System.Object, e As System.EventArgs) Handles Verbose.Click
        If verb Then
            COMport.Write("v")
            verb = False
            Timer1.Stop()
        Else
            COMport.Write("V")
            verb = True
            Timer1.Start()
        End If
    End Sub

    ''' <summary>
    ''' Writes the settings file as eleven label,value rows in a fixed order, then ends the program.
    ''' Str puts a leading space before non-negative numbers, and gives True or False for autoport.
    ''' </summary>
    Private Sub Buttend_Click(sender As System.Object, e As System.EventArgs) Handles Buttend.Click
        calfile = "C:\Zentrix\SCom.CSV"
        autoport = False
        If CBautoPort.Checked Then autoport = True
        Try
            ' Stops the stream before exit; errors are ignored so a closed port does not block the
            ' save.
            COMport.Write("v")
        Catch ex As Exception
        End Try
        ' Using closes the writer, writing out the rows before End stops the process.
        Using ccv As New System.IO.StreamWriter(calfile)
            ccv.WriteLine("Zentrix Sercoms Prog Rev," & Str(calrev))
            ccv.WriteLine("Version, FuelStrecher")
            ccv.WriteLine("Com Port," & Str(compt))
            ccv.WriteLine("BaudRate," & Str(compBR))
            ccv.WriteLine("Save File," & filesav)
            ccv.WriteLine("Logging File," & fileLog)
            ccv.WriteLine("Auto Port," & Str(autoport))
            ccv.WriteLine("Reserved,0")
            ccv.WriteLine("Reserved,0")
            ccv.WriteLine("Reserved,0")
            ccv.WriteLine("Reserved,0")
        End Using
        End

    End Sub
End Class
