<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frpm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TBR1 = New System.Windows.Forms.TextBox()
        Me.TBR2 = New System.Windows.Forms.TextBox()
        Me.TBR3 = New System.Windows.Forms.TextBox()
        Me.TBR4 = New System.Windows.Forms.TextBox()
        Me.TBR5 = New System.Windows.Forms.TextBox()
        Me.TBRF5 = New System.Windows.Forms.TextBox()
        Me.TBRF4 = New System.Windows.Forms.TextBox()
        Me.TBRF3 = New System.Windows.Forms.TextBox()
        Me.TBRF2 = New System.Windows.Forms.TextBox()
        Me.TBRF1 = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButAutoRPM = New System.Windows.Forms.Button()
        Me.ButRpmExit = New System.Windows.Forms.Button()
        Me.ButAbort = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBV5 = New System.Windows.Forms.TextBox()
        Me.TBV4 = New System.Windows.Forms.TextBox()
        Me.TbV3 = New System.Windows.Forms.TextBox()
        Me.TBV2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButAutoRev = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBv1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LAR = New System.Windows.Forms.Label()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBR1
        '
        Me.TBR1.Location = New System.Drawing.Point(75, 210)
        Me.TBR1.Name = "TBR1"
        Me.TBR1.Size = New System.Drawing.Size(51, 20)
        Me.TBR1.TabIndex = 0
        '
        'TBR2
        '
        Me.TBR2.Location = New System.Drawing.Point(152, 210)
        Me.TBR2.Name = "TBR2"
        Me.TBR2.Size = New System.Drawing.Size(50, 20)
        Me.TBR2.TabIndex = 1
        '
        'TBR3
        '
        Me.TBR3.Location = New System.Drawing.Point(230, 210)
        Me.TBR3.Name = "TBR3"
        Me.TBR3.Size = New System.Drawing.Size(48, 20)
        Me.TBR3.TabIndex = 2
        '
        'TBR4
        '
        Me.TBR4.Location = New System.Drawing.Point(306, 210)
        Me.TBR4.Name = "TBR4"
        Me.TBR4.Size = New System.Drawing.Size(48, 20)
        Me.TBR4.TabIndex = 3
        '
        'TBR5
        '
        Me.TBR5.Location = New System.Drawing.Point(383, 210)
        Me.TBR5.Name = "TBR5"
        Me.TBR5.Size = New System.Drawing.Size(48, 20)
        Me.TBR5.TabIndex = 4
        '
        'TBRF5
        '
        Me.TBRF5.Location = New System.Drawing.Point(383, 179)
        Me.TBRF5.Name = "TBRF5"
        Me.TBRF5.Size = New System.Drawing.Size(48, 20)
        Me.TBRF5.TabIndex = 9
        '
        'TBRF4
        '
        Me.TBRF4.Location = New System.Drawing.Point(306, 179)
        Me.TBRF4.Name = "TBRF4"
        Me.TBRF4.Size = New System.Drawing.Size(48, 20)
        Me.TBRF4.TabIndex = 8
        '
        'TBRF3
        '
        Me.TBRF3.Location = New System.Drawing.Point(230, 179)
        Me.TBRF3.Name = "TBRF3"
        Me.TBRF3.Size = New System.Drawing.Size(48, 20)
        Me.TBRF3.TabIndex = 7
        '
        'TBRF2
        '
        Me.TBRF2.Location = New System.Drawing.Point(152, 179)
        Me.TBRF2.Name = "TBRF2"
        Me.TBRF2.Size = New System.Drawing.Size(50, 20)
        Me.TBRF2.TabIndex = 6
        '
        'TBRF1
        '
        Me.TBRF1.Location = New System.Drawing.Point(75, 179)
        Me.TBRF1.Name = "TBRF1"
        Me.TBRF1.Size = New System.Drawing.Size(51, 20)
        Me.TBRF1.TabIndex = 5
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(13, 33)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(510, 129)
        Me.Chart1.TabIndex = 10
        Me.Chart1.Text = "Chart1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 182)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Factor (%)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 213)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "RPM"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(529, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Adjust RPM bins & Factors (100% = no change) as required. Typically adjusted for 1" & _
    "2.5 AFR at WOT, all speeds."
        '
        'ButAutoRPM
        '
        Me.ButAutoRPM.Location = New System.Drawing.Point(471, 180)
        Me.ButAutoRPM.Name = "ButAutoRPM"
        Me.ButAutoRPM.Size = New System.Drawing.Size(40, 22)
        Me.ButAutoRPM.TabIndex = 14
        Me.ButAutoRPM.Text = "Auto"
        Me.ToolTip1.SetToolTip(Me.ButAutoRPM, "Assigns defaults to RPM Factor bins.")
        Me.ButAutoRPM.UseVisualStyleBackColor = True
        '
        'ButRpmExit
        '
        Me.ButRpmExit.Location = New System.Drawing.Point(495, 211)
        Me.ButRpmExit.Name = "ButRpmExit"
        Me.ButRpmExit.Size = New System.Drawing.Size(40, 22)
        Me.ButRpmExit.TabIndex = 15
        Me.ButRpmExit.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.ButRpmExit, "SAVES and exits.")
        Me.ButRpmExit.UseVisualStyleBackColor = True
        '
        'ButAbort
        '
        Me.ButAbort.Location = New System.Drawing.Point(444, 211)
        Me.ButAbort.Name = "ButAbort"
        Me.ButAbort.Size = New System.Drawing.Size(40, 22)
        Me.ButAbort.TabIndex = 16
        Me.ButAbort.Text = "Abort"
        Me.ToolTip1.SetToolTip(Me.ButAbort, "Exists WITHOUT saving data to Strecher.")
        Me.ButAbort.UseVisualStyleBackColor = True
        '
        'TBV5
        '
        Me.TBV5.Location = New System.Drawing.Point(403, 295)
        Me.TBV5.Name = "TBV5"
        Me.TBV5.Size = New System.Drawing.Size(48, 20)
        Me.TBV5.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.TBV5, "The Strecher will ""Simulate"" this engine speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "by injecting fuel at this speed. Se" & _
    "t to 10-20%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "above your expected Fuel Cutoff RPM. ")
        '
        'TBV4
        '
        Me.TBV4.Location = New System.Drawing.Point(326, 295)
        Me.TBV4.Name = "TBV4"
        Me.TBV4.Size = New System.Drawing.Size(48, 20)
        Me.TBV4.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.TBV4, "Typically 100%. You can lean out, or richen up as required.")
        '
        'TbV3
        '
        Me.TbV3.Location = New System.Drawing.Point(250, 295)
        Me.TbV3.Name = "TbV3"
        Me.TbV3.Size = New System.Drawing.Size(48, 20)
        Me.TbV3.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.TbV3, "The Strecher will deliver this Fuel Pulse" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when in ""Fule Cut Bypass"" mode.")
        '
        'TBV2
        '
        Me.TBV2.Location = New System.Drawing.Point(172, 295)
        Me.TBV2.Name = "TBV2"
        Me.TBV2.Size = New System.Drawing.Size(50, 20)
        Me.TBV2.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.TBV2, "This is the speed where your fuel starts to cut off")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(96, 279)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Min TPS"
        Me.ToolTip1.SetToolTip(Me.Label5, "Typically 1/2 of Full Throttle")
        '
        'ButAutoRev
        '
        Me.ButAutoRev.Location = New System.Drawing.Point(26, 293)
        Me.ButAutoRev.Name = "ButAutoRev"
        Me.ButAutoRev.Size = New System.Drawing.Size(40, 22)
        Me.ButAutoRev.TabIndex = 29
        Me.ButAutoRev.Text = "Auto"
        Me.ToolTip1.SetToolTip(Me.ButAutoRev, "Assigns defaults to Fuel Cutoff bins." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You have to rev to Fuel Cutoff to activate." & _
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hold Throttle Wide Open till indicated above. ")
        Me.ButAutoRev.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 255)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(468, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Fuel Cut Rev Limit Factors (OverRev) Below. Adjust factors to continu Fuel Pulse t" & _
    "o Target RPMs."
        '
        'TBv1
        '
        Me.TBv1.Location = New System.Drawing.Point(95, 295)
        Me.TBv1.Name = "TBv1"
        Me.TBv1.Size = New System.Drawing.Size(51, 20)
        Me.TBv1.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(165, 279)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Redline rpm"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(238, 279)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Fuel Pulse (ms)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(321, 279)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Enrichment"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(396, 279)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Target rpm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 319)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(537, 26)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Above the Min TPS and Redline RPM the Strecher will give the target Pulse width a" & _
    "t the simulated Target RPM. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enrichment is less than 100% to lean out hi" & _
    "gh speed, or more than 100% to run rich. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LAR
        '
        Me.LAR.AutoSize = True
        Me.LAR.Location = New System.Drawing.Point(18, 274)
        Me.LAR.Name = "LAR"
        Me.LAR.Size = New System.Drawing.Size(58, 13)
        Me.LAR.TabIndex = 30
        Me.LAR.Text = "STANDBY"
        '
        'Frpm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 352)
        Me.ControlBox = False
        Me.Controls.Add(Me.LAR)
        Me.Controls.Add(Me.ButAutoRev)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBV5)
        Me.Controls.Add(Me.TBV4)
        Me.Controls.Add(Me.TbV3)
        Me.Controls.Add(Me.TBV2)
        Me.Controls.Add(Me.TBv1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButAbort)
        Me.Controls.Add(Me.ButRpmExit)
        Me.Controls.Add(Me.ButAutoRPM)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.TBRF5)
        Me.Controls.Add(Me.TBRF4)
        Me.Controls.Add(Me.TBRF3)
        Me.Controls.Add(Me.TBRF2)
        Me.Controls.Add(Me.TBRF1)
        Me.Controls.Add(Me.TBR5)
        Me.Controls.Add(Me.TBR4)
        Me.Controls.Add(Me.TBR3)
        Me.Controls.Add(Me.TBR2)
        Me.Controls.Add(Me.TBR1)
        Me.Name = "Frpm"
        Me.Text = "RPM FACTOR MAP"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBR1 As System.Windows.Forms.TextBox
    Friend WithEvents TBR2 As System.Windows.Forms.TextBox
    Friend WithEvents TBR3 As System.Windows.Forms.TextBox
    Friend WithEvents TBR4 As System.Windows.Forms.TextBox
    Friend WithEvents TBR5 As System.Windows.Forms.TextBox
    Friend WithEvents TBRF5 As System.Windows.Forms.TextBox
    Friend WithEvents TBRF4 As System.Windows.Forms.TextBox
    Friend WithEvents TBRF3 As System.Windows.Forms.TextBox
    Friend WithEvents TBRF2 As System.Windows.Forms.TextBox
    Friend WithEvents TBRF1 As System.Windows.Forms.TextBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButAutoRPM As System.Windows.Forms.Button
    Friend WithEvents ButRpmExit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ButAbort As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBV5 As System.Windows.Forms.TextBox
    Friend WithEvents TBV4 As System.Windows.Forms.TextBox
    Friend WithEvents TbV3 As System.Windows.Forms.TextBox
    Friend WithEvents TBV2 As System.Windows.Forms.TextBox
    Friend WithEvents TBv1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ButAutoRev As System.Windows.Forms.Button
    Friend WithEvents LAR As System.Windows.Forms.Label
End Class
