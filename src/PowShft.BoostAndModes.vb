' Handles the PowShft form's button clicks by sending commands over the serial port COMport. The
' boost button toggles the fboost form. Showing it reads five breakpoints into bb and five factors
' into bf, then plots and displays them. Hiding it parses the text boxes back into bb and bf,
' orders and clamps them, and writes them back. The b buffer is shared by both halves. The other
' handlers send a letter chosen from a flag or cycle a mode counter.
Partial Public Class PowShft

    Private Sub ButBoostFact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButBoostFact.Click
        If fboost.Visible Then
            fboost.Hide()
            ' The text box holds volts from 0 to 5, stored as a byte count. For example, 2.5 V (or
            ' 2,5) times 51 gives 127.5, which rounds to 128 on assignment to Integer.
            bb(1) = Val(Replace(fboost.TBR1.Text, ",", ".")) * 255 / 5
            ' Val returns 0 for text that does not start with a number, so a blank factor becomes
            ' 0.
            bf(1) = Val(fboost.TBRF1.Text)
            bb(2) = Val(Replace(fboost.TBR2.Text, ",", ".")) * 255 / 5
            bf(2) = Val(fboost.TBRF2.Text)
            bb(3) = Val(Replace(fboost.TBR3.Text, ",", ".")) * 255 / 5
            bf(3) = Val(fboost.TBRF3.Text)
            bb(4) = Val(Replace(fboost.TBR4.Text, ",", ".")) * 255 / 5
            bf(4) = Val(fboost.TBRF4.Text)
            bb(5) = Val(Replace(fboost.TBR5.Text, ",", ".")) * 255 / 5
            bf(5) = Val(fboost.TBRF5.Text)
            ' Each breakpoint must be above the previous one, so a lower or equal entry is raised
            ' to the previous value plus one.
            For i = 2 To 5
                ' The loop runs upward, so each raise carries forward: entries 1, 1, 1 become 1,
                ' 2, 3.
                If bb(i) <= bb(i - 1) Then
                    bb(i) = bb(i - 1) + 1
                End If
            Next
            For i = 1 To 5
                ' A breakpoint over 5 V, or one raised past it, is capped at 255 so it fits in one
                ' byte. A negative factor falls back to 100, and anything over 255 is capped at 255.
                If bb(i) > 255 Then bb(i) = 255
                If bf(i) < 0 Then
                    bf(i) = 100
                End If
                If bf(i) > 255 Then
                    bf(i) = 255
                End If
            Next
            ' Each write frame is 7 bytes: 0x4C, a sub-code (0x0E for breakpoints, 0x0F for
            ' factors), then the five values.
            b(0) = &H4C
            b(1) = &HE
            For i = 1 To 5
                b(1 + i) = bb(i) And &HFF
            Next
            COMport.Write(b, 0, 7)
            System.Threading.Thread.Sleep(10)
            b(0) = &H4C
            b(1) = &HF
            For i = 1 To 5
                b(1 + i) = bf(i) And &HFF
            Next
            COMport.Write(b, 0, 7)
            System.Threading.Thread.Sleep(50)
            ' This pairs with the "v" write and verb = False in the show branch.
            COMport.Write("V")
            verb = True
        Else
            fboost.Show()
            fboost.Chart1.Series(0).Points.Clear()
            ' Flushing, pausing 250 ms and flushing again drops bytes already in transit, so they
            ' are not read as table values.
            COMport.DiscardInBuffer()
            COMport.DiscardOutBuffer()
            COMport.Write("v")
            verb = False
            System.Threading.Thread.Sleep(250)
            COMport.DiscardInBuffer()
            b(0) = &H44
            b(1) = &HE
            ' The read request is 0x44 plus the same sub-code. Each ReadByte blocks until a reply
            ' byte arrives or the port's read timeout expires.
            COMport.Write(b, 0, 2)
            For i = 1 To 5
                bb(i) = COMport.ReadByte
            Next

            System.Threading.Thread.Sleep(10)
            COMport.DiscardInBuffer()
            b(0) = &H44
            b(1) = &HF
            COMport.Write(b, 0, 2)
            For i = 1 To 5
                bf(i) = COMport.ReadByte
            Next
            If verb Then COMport.Write("V")
            For i = 1 To 5
                ' The stored byte is converted back to volts, for example 128 gives 5 * 128 / 255
                ' ≈ 2.51.
                fboost.Chart1.Series(0).Points.AddXY(5 * bb(i) / 255, bf(i))
            Next
            ' N2 uses the current culture's decimal separator, which is why the hide branch
            ' replaces commas before Val.
            fboost.TBR1.Text = (5 * bb(1) / 255).ToString("N2")
            fboost.TBRF1.Text = bf(1)
            fboost.TBR2.Text = (5 * bb(2) / 255).ToString("N2")
            fboost.TBRF2.Text = bf(2)
            fboost.TBR3.Text = (5 * bb(3) / 255).ToString("N2")
            fboost.TBRF3.Text = bf(3)
            fboost.TBR4.Text = (5 * bb(4) / 255).ToString("N2")
            fboost.TBRF4.Text = bf(4)
            fboost.TBR5.Text = (5 * bb(5) / 255).ToString("N2")
            fboost.TBRF5.Text = bf(5)

        End If
    End Sub
    Private Sub Frpm_AutoRev() Handles frpm.autoRev
        AutoRev = True
    End Sub

    Private Sub ButOvrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButOvrev.Click
        ' The uppercase or lowercase letter is picked from revon, which this handler only reads.
        If revon = True Then

            COMport.Write("x")
        Else
            COMport.Write("X")
        End If
    End Sub

    Private Sub Bac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bac.Click
        ' Starting resets Tmin to 255 and tmax to 0, so the first sample replaces both. The start
        ' time is kept in tac.
        If autocal Then
            autocal = False
            bac.Text = "Master Autocal"
        Else
            tac = time
            autocal = True
            bac.Text = "ABORT"
            Tmin = 255
            tmax = 0
            RPMRev = 0
            PWRev = 0
        End If
    End Sub

    Private Sub ButEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButEnable.Click
        If shifton = True Then
            COMport.Write("sN")

        Else
            COMport.Write("SN")
        End If
    End Sub

    Private Sub ButO2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButO2.Click
        ' The cycle runs 0 to 1, 1 to 2, and 2 or 3 back to 0. Any other value sends nothing and
        ' stays as it is.
        Select Case o2mode
            Case 0
                o2mode = 1
                COMport.Write("Noh")
            Case 1
                o2mode = 2
                COMport.Write("NO")
            Case 2
                o2mode = 0
                COMport.Write("NoH")
            Case 3
                o2mode = 0
                COMport.Write("NoH")
        End Select

    End Sub

End Class
