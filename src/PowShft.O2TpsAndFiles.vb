' Handles the buttons that move settings between the panel and a device on COMport: the O2 and
' throttle window, TPS calibration, the scope window, and saving or loading the calibration as a
' CSV file. Reads go out as two-byte packets, &H44 ('D') plus a table number, and the reply is
' taken one ReadByte at a time. Writes go out as seven-byte packets: 76 ('L'), a table number and
' five values. The shared buffer b, the verb flag and map carry state between handlers. verb
' decides whether save and load send "v" first and "V" again at the end.
Imports System.Threading

Partial Public Class PowShft

    ''' <summary>
    ''' Toggles the O2 window. Closing it converts the edited fields and writes tables 10, 11, 16
    ''' and 17. Opening it asks the device for tables 10, 11 and 16 and fills the fields from the
    ''' replies.
    ''' </summary>
    Private Sub ButO2F_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButO2F.Click
        Dim comError As Boolean = False
        If Fo2.Visible Then
            Fo2.Hide()
            twarm = Val(Fo2.TBwt.Text)
            ' TPS entries are percentages between the calibration ends tb(0,1) and tb(0,5). With
            ' ends 20 and 220, an entry of 50 gives 20 + 50 * 200 / 100 = 120. A comma is turned
            ' into a dot because Val only reads a dot.
            tpsr = CInt(tb(0, 1) + Val(Replace(Fo2.TBTPSr.Text, ",", ".")) * (tb(0, 5) - tb(0, 1)) / 100)
            tpsi = CInt(tb(0, 1) + Val(Replace(Fo2.TBTPSi.Text, ",", ".")) * (tb(0, 5) - tb(0, 1)) / 100)
            ' tpsi is capped at 250 first, so tpsr can always be at least one above it without
            ' passing 255. Entries of 260 and 240 end as tpsi 250 and tpsr 251.
            If tpsi > 250 Then tpsi = 250
            If tpsr <= tpsi Then tpsr = tpsi + 1
            If tpsr > 255 Then tpsr = 255

            b(0) = 76
            b(1) = 10
            b(2) = tpsi
            b(3) = tpsr
            ' tpsw is not taken from the form, so it resends the value read when the window was
            ' opened.
            b(4) = tpsw
            b(5) = twarm
            b(6) = 0
            COMport.Write(b, 0, 7)
            ' Volts become bytes on a 0–5 V scale. An entry of 2.5 gives 127.5, which CInt rounds
            ' to 128.
            o2lv = CInt(Val(Replace(Fo2.TBO2l.Text, ",", ".")) * 255 / 5)
            o2hv = CInt(Val(Replace(Fo2.TBO2h.Text, ",", ".")) * 255 / 5)
            o2sv = CInt(Val(Replace(Fo2.TBO2s.Text, ",", ".")) * 255 / 5)

            ' o2p is kept in hundreds, and CInt rounds halves to even. An entry of 250 gives 2.5,
            ' which becomes 2, and the window shows 200 the next time it opens.
            o2p = CInt(Val(Fo2.TBO2p.Text) / 100)
            ' The device holds 200 minus the entry, clamped to 80–120. An entry of 50 gives 150,
            ' is clamped to 120 and reads back as 80.
            o2d = CInt(200 - Val(Fo2.TBO2d.Text))
            If o2d < 80 Then o2d = 80
            If o2d > 120 Then o2d = 120
            ' Each packet is followed by a pause before the next write.
            Thread.Sleep(10)
            b(0) = 76
            b(1) = 11
            b(2) = o2lv
            b(3) = o2hv
            b(4) = o2p
            b(5) = o2d
            b(6) = o2sv
            COMport.Write(b, 0, 7)
            Thread.Sleep(10)
            ' send o2ref
            b(0) = 76
            b(1) = 16
            ' Duties are sent doubled for half-unit steps, so 37.5 (or 37,5) is sent as 75. The
            ' highest entry that fits in a byte is 127.5.
            b(2) = Val(Replace(Fo2.O2DC1.Text, ",", ".")) * 2
            b(3) = Val(Replace(Fo2.O2DC2.Text, ",", ".")) * 2
            b(4) = Val(Replace(Fo2.O2DC3.Text, ",", ".")) * 2
            b(5) = Val(Replace(Fo2.O2DC4.Text, ",", ".")) * 2
            b(6) = Val(Replace(Fo2.O2DC5.Text, ",", ".")) * 2
            COMport.Write(b, 0, 7)
            Thread.Sleep(10)
            b(0) = 76
            b(1) = 17
            ' Table 17 carries the same o2p value in all five slots, converted to a byte with the
            ' same rounding as above.
            b(2) = Val(Fo2.TBO2p.Text) / 100
            b(3) = Val(Fo2.TBO2p.Text) / 100
            b(4) = Val(Fo2.TBO2p.Text) / 100
            b(5) = Val(Fo2.TBO2p.Text) / 100
            b(6) = Val(Fo2.TBO2p.Text) / 100
            COMport.Write(b, 0, 7)
            Thread.Sleep(50)
            ' Sending "V" ends the exchange; verb records that it was sent.
            COMport.Write("V")
            verb = True
        Else
            Fo2.Show()
            verb = False

            ' Buffers are emptied before and after "v", so later ReadByte calls see only replies
            ' to the requests that follow.
            COMport.DiscardInBuffer()
            COMport.DiscardOutBuffer()
            COMport.Write("v")
            Thread.Sleep(350)
            COMport.DiscardInBuffer()
            COMport.DiscardOutBuffer()


            ' receive tpsi, tpsr, tpsw, twarm, temp
            b(0) = &H44
            b(1) = 10
            COMport.Write(b, 0, 2)
            ' ReadByte blocks for a byte. A failure or timeout lands in the catch, which sends
            ' "V", hides the window and sets comError so the later requests are skipped.
            Try
                tpsi = COMport.ReadByte
                tpsr = COMport.ReadByte
                tpsw = COMport.ReadByte
                twarm = COMport.ReadByte
                temp = COMport.ReadByte

            Catch ex As Exception
                MsgBox("Serial Com Problem O2 TPS numbers.")
                COMport.Write("V")
                verb = True
                comError = True
                Fo2.Hide()
            End Try

            If comError = False Then
                Thread.Sleep(50)
                COMport.DiscardInBuffer()

                ' receive o2lv, o2hv, o2p, o2d, o2sv
                b(0) = &H44
                b(1) = 11
                COMport.Write(b, 0, 2)
                ' Defaults are set first so the display lines below still have values if this read
                ' fails. An o2d of 100 shows as 100.
                o2lv = 1
                o2hv = 1
                o2p = 1
                o2d = 100
                o2sv = 1
                Try
                    o2lv = COMport.ReadByte
                    o2hv = COMport.ReadByte
                    o2p = COMport.ReadByte
                    o2d = COMport.ReadByte
                    o2sv = COMport.ReadByte
                Catch ex As Exception
                    MsgBox("Serial Com Problem O2 Voltages.")
                    COMport.Write("V")
                    verb = True
                    Fo2.Hide()
                    comError = True
                End Try
                ' Display reverses the write path. A byte of 128 shows as 2.51.
                Fo2.TBO2l.Text = ((o2lv * 5) / 255).ToString("N2")
                Fo2.TBO2h.Text = ((o2hv * 5) / 255).ToString("N2")
                Fo2.TBO2s.Text = ((o2sv * 5) / 255).ToString("N2")
                Fo2.TBO2p.Text = o2p * 100
                Fo2.TBO2d.Text = 200 - o2d
                ' Equal calibration ends would divide by zero, so "BAD" is shown instead of a
                ' percentage.
                If tb(0, 5) <> tb(0, 1) Then
                    ' With ends 20 and 220, a tpsi of 120 shows as 50.00.
                    Fo2.TBTPSi.Text = ((100 * (tpsi - tb(0, 1))) / (tb(0, 5) - tb(0, 1))).ToString("N2")
                    Fo2.TBTPSr.Text = ((100 * (tpsr - tb(0, 1))) / (tb(0, 5) - tb(0, 1))).ToString("N2")
                Else
                    Fo2.TBTPSi.Text = "BAD"
                    Fo2.TBTPSr.Text = "BAD"
                End If
                Fo2.LTPSi.Text = ((tpsi * 5) / 255).ToString("N2")
                Fo2.LTPSr.Text = ((tpsr * 5) / 255).ToString("N2")

                Fo2.TBwt.Text = twarm
            End If

            If comError = False Then
                Thread.Sleep(50)
                COMport.DiscardInBuffer()

                b(0) = &H44
                b(1) = 16
                COMport.Write(b, 0, 2)

                Try
                    ' Duties come back doubled. A byte of 75 shows as 37.5. This catch does not
                    ' set comError, so the labels below are still copied.
                    Fo2.O2DC1.Text = COMport.ReadByte / 2
                    Fo2.O2DC2.Text = COMport.ReadByte / 2
                    Fo2.O2DC3.Text = COMport.ReadByte / 2
                    Fo2.O2DC4.Text = COMport.ReadByte / 2
                    Fo2.O2DC5.Text = COMport.ReadByte / 2
                Catch ex As Exception
                    MsgBox("Serial Com Problem O2 Duties.")
                    COMport.Write("V")
                    verb = True
                    Fo2.Hide()
                End Try


                ' The five O2T fields take their text from lt(1) to lt(5) on this form.
                Fo2.O2T1.Text = lt(1).Text
                Fo2.O2T2.Text = lt(2).Text
                Fo2.O2T3.Text = lt(3).Text
                Fo2.O2T4.Text = lt(4).Text
                Fo2.O2T5.Text = lt(5).Text

            End If

            ' verb is true here only if a catch above already sent "V". Otherwise the closing
            ' branch sends it later.
            If verb = True Then COMport.Write("V")

        End If

    End Sub

    Private Sub ButPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButPlus.Click
        ' After sending "+", ButRelo's click handler is triggered. ButM does the same after "-".
        COMport.Write("+")
        ButRelo.PerformClick()

    End Sub
    Private Sub ButM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButM.Click
        COMport.Write("-")
        ButRelo.PerformClick()
    End Sub
    Private Sub ButRpmF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRpmF.Click
        COMport.Write("K")
    End Sub

    ''' <summary>
    ''' Closing from the scope window clears scope just as the button does.
    ''' </summary>
    Private Sub Fscope_CloseScope() Handles fscope.closescope
        fscope.Hide()
        scope = False
    End Sub
    Private Sub ButScope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButScope.Click
        If fscope.Visible Then
            fscope.Hide()
            scope = False
        Else
            fscope.Show()
            scope = True
            ' stime records the start time. All seven series (0 to 6) are cleared and the X axis
            ' is reset to 0–30.
            stime = time
            For i = 0 To 6
                fscope.Chart1.Series(i).Points.Clear()

            Next
            fscope.Chart1.ChartAreas(0).AxisX.Minimum = 0
            fscope.Chart1.ChartAreas(0).AxisX.Maximum = 30
        End If
    End Sub
    ''' <summary>
    ''' Abort only hides the window, so the edited fields never reach tb.
    ''' </summary>
    Private Sub Ftpsman_AbortFTM() Handles ftpsman.abortFTM
        If ftpsman.Visible Then
            ftpsman.Hide()
        End If
    End Sub
    Private Sub Ftpsman_CloseFTM() Handles ftpsman.closefTM
        ' Closing reruns the button. Because the window is still visible, this takes the branch
        ' that stores and saves the values.
        ButTPSMan.PerformClick()
    End Sub
    Private Sub ButTPSMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButTPSMan.Click

        If ftpsman.Visible = True Then  ' new values
            ftpsman.Hide()
            ' Volts become raw bytes here, the reverse of the display below. For example, 2.50
            ' (or 2,50) gives 127.5, which rounds to 128.
            tb(0, 1) = CInt(Val(Replace(ftpsman.TBR1.Text, ",", ".")) * 255 / 5)
            tb(0, 2) = CInt(Val(Replace(ftpsman.TBR2.Text, ",", ".")) * 255 / 5)
            tb(0, 3) = CInt(Val(Replace(ftpsman.TBR3.Text, ",", ".")) * 255 / 5)
            tb(0, 4) = CInt(Val(Replace(ftpsman.TBR4.Text, ",", ".")) * 255 / 5)
            tb(0, 5) = CInt(Val(Replace(ftpsman.TBR5.Text, ",", ".")) * 255 / 5)
            ' SaveTPS runs only after all five ends are stored.
            SaveTPS()
        Else
            ftpsman.Show()
            ' Bytes shown as volts. A stored 128 shows as 2.51.
            ftpsman.TBR1.Text = ((tb(0, 1) * 5) / 255).ToString("N2")
            ftpsman.TBR2.Text = ((tb(0, 2) * 5) / 255).ToString("N2")
            ftpsman.TBR3.Text = ((tb(0, 3) * 5) / 255).ToString("N2")
            ftpsman.TBR4.Text = ((tb(0, 4) * 5) / 255).ToString("N2")
            ftpsman.TBR5.Text = ((tb(0, 5) * 5) / 255).ToString("N2")
        End If

    End Sub


    Private Sub ButSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSave.Click


        ' InputBox returns "" on cancel, so the previous filename is kept.
        stemp = InputBox("Saving Power Strecher Data to file:", "Enter Filename", filesav)
        If stemp <> "" Then filesav = stemp
        stemp = InputBox("Enter Discription Text:", "Discription Text")
        If verb = True Then COMport.Write("v")
        Thread.Sleep(350)
        ' receive the param per map and send it onwards
        initmap = map
        ' The current map is stored in initmap. For maps 2 and 3 a letter is sent here, and the
        ' opposite letter is sent at the end to restore it.
        If map = 2 Then COMport.Write("m")
        If map = 3 Then COMport.Write("M")
        Thread.Sleep(50)
        ' File layout: a revision line, a description line, a column header, then rows 0, 1–3 and
        ' 9–17, each as "index,v1,...,v5". ButLoad reads these back in exactly this order.
        Using sw As New System.IO.StreamWriter(filesav) ' overwrite
            sw.WriteLine("Focus Power Strecher Rev," & Str(calrev))
            sw.WriteLine(stemp)
            sw.WriteLine("MAP, 1, 2, 3, 4, 5")
            COMport.DiscardInBuffer()
            COMport.DiscardOutBuffer()
            b(0) = &H44
            b(1) = 0
            ' Table 0 is requested and binmax bytes are read into the row.
            COMport.Write(b, 0, 2)
            Thread.Sleep(50)
            sw.Write(0)
            For j = 1 To binmax
                ' A failed read leaves " " in that cell, so the row keeps its column count.
                tempstr(j) = " "
                Try
                    tempstr(j) = COMport.ReadByte
                Catch ex As Exception
                    MsgBox("Serial Com Problem @ Map " & Str(0) & " Bin " & Str(j) & vbCr & Err.Description)
                End Try
                sw.Write("," & tempstr(j))
            Next
            sw.WriteLine()
            Thread.Sleep(50)
            COMport.DiscardInBuffer()
            COMport.DiscardOutBuffer()

            For i = 1 To mapmax
                b(0) = &H44
                b(1) = i
                COMport.Write(b, 0, 2)
                Thread.Sleep(50)
                sw.Write(i)
                For j = 1 To binmax
                    tempstr(j) = " "
                    Try
                        tempstr(j) = COMport.ReadByte
                    Catch ex As Exception
                        MsgBox("Serial Com Problem @ Map " & Str(i) & " Bin " & Str(j) & vbCr & Err.Description)
                    End Try
                    sw.Write("," & tempstr(j))
                Next
                sw.WriteLine()
                ' "M" is sent after each of rows 1 to mapmax. ButLoad sends it at the same points.
                COMport.Write("M")
                Thread.Sleep(50)
                COMport.DiscardInBuffer()
                COMport.DiscardOutBuffer()
            Next

            ' Rows 9 to 17 are read without "M" between them.
            For i = 9 To 17
                b(0) = &H44
                b(1) = i
                COMport.Write(b, 0, 2)
                Thread.Sleep(50)
                sw.Write(i)
                For j = 1 To binmax
                    tempstr(j) = " "
                    Try
                        tempstr(j) = COMport.ReadByte
                    Catch ex As Exception
                        MsgBox("Serial Com Problem @ Map " & Str(i) & " Bin " & Str(j) & vbCr & Err.Description)
                    End Try
                    sw.Write("," & tempstr(j))
                Next
                sw.WriteLine()
                Thread.Sleep(50)
                COMport.DiscardInBuffer()
                COMport.DiscardOutBuffer()
            Next
            sw.WriteLine()
        End Using
        ' Restores the map with the letter opposite to the one sent before reading.
        If initmap = 2 Then COMport.Write("M")
        If initmap = 3 Then COMport.Write("m")
        Thread.Sleep(50)
        If verb = True Then COMport.Write("V")
    End Sub

    Private Sub ButLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButLoad.Click
        Dim progload As New OpenFileDialog
        With progload
            .FileName = filesav
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "Select Strecher Calibration File"
            If .ShowDialog() = DialogResult.OK Then
                filesav = .FileName
                If verb = True Then COMport.Write("v")
                Thread.Sleep(350)
                ' receive the param per map and send it onwards
                initmap = map
                If map = 2 Then COMport.Write("m")
                If map = 3 Then COMport.Write("M")
                Thread.Sleep(50)
                Using sw As New System.IO.StreamReader(filesav)
                    ' Skips the revision, description and header lines.
                    sw.ReadLine()
                    sw.ReadLine()
                    sw.ReadLine()
                    b(0) = &H4C
                    ' Val reads only up to the first comma, and Mid drops everything up to it. The
                    ' row "9,10,20,30,40,50" becomes the packet 76, 9, 10, 20, 30, 40, 50. Mid
                    ' returns whatever remains when its length runs past the end.
                    s = sw.ReadLine
                    b(1) = Val(s)
                    s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                    b(2) = Val(s)
                    s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                    b(3) = Val(s)
                    s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                    b(4) = Val(s)
                    s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                    b(5) = Val(s)
                    s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                    b(6) = Val(s)
                    COMport.Write(b, 0, 7)
                    Thread.Sleep(50)
                    For i = 1 To mapmax
                        b(0) = &H4C 'L
                        s = sw.ReadLine
                        b(1) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(2) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(3) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(4) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(5) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(6) = Val(s)
                        COMport.Write(b, 0, 7)
                        Thread.Sleep(50)
                        ' "M" after each row follows the same order the save used, so each row
                        ' goes back in step with how it was read.
                        COMport.Write("M")
                        Thread.Sleep(50)
                    Next

                    For i = 9 To 17
                        b(0) = &H4C
                        s = sw.ReadLine
                        b(1) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(2) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(3) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(4) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(5) = Val(s)
                        s = Mid(s, InStr(s, ",") + 1, Len(s) - 1)
                        b(6) = Val(s)
                        COMport.Write(b, 0, 7)
                        Thread.Sleep(50)
                    Next
                End Using
                If verb = True Then COMport.Write("V")
                If initmap = 2 Then COMport.Write("M")
                If initmap = 3 Then COMport.Write("m")
                Thread.Sleep(50)
                ' map is set back to its starting value and ButRelo is triggered once the writes
                ' finish.
                map = initmap
                ButRelo.PerformClick()
            End If
        End With
    End Sub
    Private Sub Fboost_CloseFb() Handles fboost.closefb
        ' Closing reruns ButBoostFact's click handler.
        ButBoostFact.PerformClick()
    End Sub
    Private Sub Fboost_AbortFb() Handles fboost.abortFb
        If fboost.Visible Then
            fboost.Hide()
            ' Abort hides the window and sends "V" without rerunning the button.
            COMport.Write("V")
            verb = True
        End If
    End Sub


End Class
