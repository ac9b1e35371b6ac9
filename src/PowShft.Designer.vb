Partial Class PowShft
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PowShft))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComBox = New System.Windows.Forms.TextBox()
        Me.Ltime = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Sbox = New System.Windows.Forms.TextBox()
        Me.Verbose = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lport = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lbaud = New System.Windows.Forms.Label()
        Me.Buttend = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PBTPS = New System.Windows.Forms.ProgressBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PBO22 = New System.Windows.Forms.ProgressBar()
        Me.Ltps = New System.Windows.Forms.Label()
        Me.Lo2 = New System.Windows.Forms.Label()
        Me.Lpw = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PBPW = New System.Windows.Forms.ProgressBar()
        Me.Lstr = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PBSTR = New System.Windows.Forms.ProgressBar()
        Me.Lvb = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PBO2 = New System.Windows.Forms.ProgressBar()
        Me.ButPort = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PBO2S = New System.Windows.Forms.PictureBox()
        Me.PBO2A = New System.Windows.Forms.PictureBox()
        Me.ButTPSCal = New System.Windows.Forms.Button()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.VScrollBar2 = New System.Windows.Forms.VScrollBar()
        Me.VScrollBar3 = New System.Windows.Forms.VScrollBar()
        Me.VScrollBar4 = New System.Windows.Forms.VScrollBar()
        Me.VScrollBar5 = New System.Windows.Forms.VScrollBar()
        Me.ButTPSMan = New System.Windows.Forms.Button()
        Me.LT1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LT2 = New System.Windows.Forms.Label()
        Me.LT3 = New System.Windows.Forms.Label()
        Me.LT4 = New System.Windows.Forms.Label()
        Me.LT5 = New System.Windows.Forms.Label()
        Me.LAC = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ButRelo = New System.Windows.Forms.Button()
        Me.ButM = New System.Windows.Forms.Button()
        Me.ButPlus = New System.Windows.Forms.Button()
        Me.LS5 = New System.Windows.Forms.Label()
        Me.LS4 = New System.Windows.Forms.Label()
        Me.LS3 = New System.Windows.Forms.Label()
        Me.LS2 = New System.Windows.Forms.Label()
        Me.LS1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PBT5 = New System.Windows.Forms.PictureBox()
        Me.PBT2 = New System.Windows.Forms.PictureBox()
        Me.PBT1 = New System.Windows.Forms.PictureBox()
        Me.PBT3 = New System.Windows.Forms.PictureBox()
        Me.PBT4 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButEnable = New System.Windows.Forms.Button()
        Me.ButRPM = New System.Windows.Forms.Button()
        Me.ButBoost = New System.Windows.Forms.Button()
        Me.ButO2Scope = New System.Windows.Forms.Button()
        Me.ButScope = New System.Windows.Forms.Button()
        Me.ButDelphi = New System.Windows.Forms.Button()
        Me.ButRPMFact = New System.Windows.Forms.Button()
        Me.BBut = New System.Windows.Forms.Button()
        Me.ButBoostFact = New System.Windows.Forms.Button()
        Me.ButO2F = New System.Windows.Forms.Button()
        Me.ButRpmF = New System.Windows.Forms.Button()
        Me.ButSave = New System.Windows.Forms.Button()
        Me.ButLoad = New System.Windows.Forms.Button()
        Me.CBLog = New System.Windows.Forms.CheckBox()
        Me.ButOvrev = New System.Windows.Forms.Button()
        Me.bac = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CBautoPort = New System.Windows.Forms.CheckBox()
        Me.ButO2 = New System.Windows.Forms.Button()
        Me.LEnab = New System.Windows.Forms.Label()
        Me.LRPMStat = New System.Windows.Forms.Label()
        Me.LBoostStat = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LDelphi = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Lmap = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ButMapDn = New System.Windows.Forms.Button()
        Me.ButMapUp = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Lrpm = New System.Windows.Forms.Label()
        Me.Lboost = New System.Windows.Forms.Label()
        Me.LOR = New System.Windows.Forms.Label()
        Me.LMAC = New System.Windows.Forms.Label()
        Me.PBRPM = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Lo22 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Lo2On = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PBO2S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBO2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PBRPM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(188, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "  FAT POWER STRECHER " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Calibration Interface Program"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ComBox
        '
        Me.ComBox.Location = New System.Drawing.Point(50, 469)
        Me.ComBox.Multiline = True
        Me.ComBox.Name = "ComBox"
        Me.ComBox.Size = New System.Drawing.Size(475, 196)
        Me.ComBox.TabIndex = 2
        '
        'Ltime
        '
        Me.Ltime.AutoSize = True
        Me.Ltime.Location = New System.Drawing.Point(483, 414)
        Me.Ltime.Name = "Ltime"
        Me.Ltime.Size = New System.Drawing.Size(39, 13)
        Me.Ltime.TabIndex = 3
        Me.Ltime.Text = "Ltime"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(449, 414)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Time:"
        '
        'Sbox
        '
        Me.Sbox.Location = New System.Drawing.Point(360, 444)
        Me.Sbox.Name = "Sbox"
        Me.Sbox.Size = New System.Drawing.Size(33, 20)
        Me.Sbox.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Sbox, "Used to send text comands to Strecher")
        '
        'Verbose
        '
        Me.Verbose.Location = New System.Drawing.Point(7, 443)
        Me.Verbose.Name = "Verbose"
        Me.Verbose.Size = New System.Drawing.Size(59, 23)
        Me.Verbose.TabIndex = 6
        Me.Verbose.Text = "Verbose"
        Me.ToolTip1.SetToolTip(Me.Verbose, "Turns Verbose mode ON/OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click if your not getting any coms")
        Me.Verbose.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(193, 449)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Port:"
        '
        'Lport
        '
        Me.Lport.AutoSize = True
        Me.Lport.Location = New System.Drawing.Point(221, 449)
        Me.Lport.Name = "Lport"
        Me.Lport.Size = New System.Drawing.Size(13, 13)
        Me.Lport.TabIndex = 7
        Me.Lport.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(239, 449)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Baud:"
        '
        'Lbaud
        '
        Me.Lbaud.AutoSize = True
        Me.Lbaud.Location = New System.Drawing.Point(273, 449)
        Me.Lbaud.Name = "Lbaud"
        Me.Lbaud.Size = New System.Drawing.Size(31, 13)
        Me.Lbaud.TabIndex = 9
        Me.Lbaud.Text = "9600"
        '
        'Buttend
        '
        Me.Buttend.Location = New System.Drawing.Point(530, 408)
        Me.Buttend.Name = "Buttend"
        Me.Buttend.Size = New System.Drawing.Size(40, 23)
        Me.Buttend.TabIndex = 11
        Me.Buttend.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.Buttend, "Exists the Serial Com Program")
        Me.Buttend.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(32, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "TPS"
        '
        'PBTPS
        '
        Me.PBTPS.Location = New System.Drawing.Point(113, 190)
        Me.PBTPS.Name = "PBTPS"
        Me.PBTPS.Size = New System.Drawing.Size(288, 15)
        Me.PBTPS.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBTPS.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.PBTPS, "TPS: 0 to 100%,BLUE = Normal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RED if voltage is below Min TPS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " or above TPS M" & _
                "aximim" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Requires Re-Calibration)")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(25, 263)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "#1 O2"
        '
        'PBO22
        '
        Me.PBO22.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.PBO22.Location = New System.Drawing.Point(113, 280)
        Me.PBO22.Name = "PBO22"
        Me.PBO22.Size = New System.Drawing.Size(288, 15)
        Me.PBO22.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBO22.TabIndex = 15
        '
        'Ltps
        '
        Me.Ltps.AutoSize = True
        Me.Ltps.Location = New System.Drawing.Point(68, 192)
        Me.Ltps.Name = "Ltps"
        Me.Ltps.Size = New System.Drawing.Size(22, 13)
        Me.Ltps.TabIndex = 18
        Me.Ltps.Text = "NA"
        Me.ToolTip1.SetToolTip(Me.Ltps, "TPS in %")
        '
        'Lo2
        '
        Me.Lo2.AutoSize = True
        Me.Lo2.Location = New System.Drawing.Point(71, 262)
        Me.Lo2.Name = "Lo2"
        Me.Lo2.Size = New System.Drawing.Size(22, 13)
        Me.Lo2.TabIndex = 19
        Me.Lo2.Text = "NA"
        '
        'Lpw
        '
        Me.Lpw.AutoSize = True
        Me.Lpw.Location = New System.Drawing.Point(69, 215)
        Me.Lpw.Name = "Lpw"
        Me.Lpw.Size = New System.Drawing.Size(22, 13)
        Me.Lpw.TabIndex = 22
        Me.Lpw.Text = "NA"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(33, 215)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "PW"
        '
        'PBPW
        '
        Me.PBPW.Location = New System.Drawing.Point(114, 213)
        Me.PBPW.Name = "PBPW"
        Me.PBPW.Size = New System.Drawing.Size(288, 15)
        Me.PBPW.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBPW.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.PBPW, "Stock Pulse Width in µsec")
        '
        'Lstr
        '
        Me.Lstr.AutoSize = True
        Me.Lstr.Location = New System.Drawing.Point(69, 237)
        Me.Lstr.Name = "Lstr"
        Me.Lstr.Size = New System.Drawing.Size(22, 13)
        Me.Lstr.TabIndex = 25
        Me.Lstr.Text = "NA"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(26, 237)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Strech"
        '
        'PBSTR
        '
        Me.PBSTR.Location = New System.Drawing.Point(113, 235)
        Me.PBSTR.Name = "PBSTR"
        Me.PBSTR.Size = New System.Drawing.Size(288, 15)
        Me.PBSTR.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBSTR.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.PBSTR, "Strech in µsec")
        '
        'Lvb
        '
        Me.Lvb.AutoSize = True
        Me.Lvb.Location = New System.Drawing.Point(60, 303)
        Me.Lvb.Name = "Lvb"
        Me.Lvb.Size = New System.Drawing.Size(22, 13)
        Me.Lvb.TabIndex = 28
        Me.Lvb.Text = "NA"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(24, 303)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Vbat"
        '
        'PBO2
        '
        Me.PBO2.Location = New System.Drawing.Point(113, 260)
        Me.PBO2.Name = "PBO2"
        Me.PBO2.Size = New System.Drawing.Size(288, 15)
        Me.PBO2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBO2.TabIndex = 26
        '
        'ButPort
        '
        Me.ButPort.Location = New System.Drawing.Point(134, 444)
        Me.ButPort.Margin = New System.Windows.Forms.Padding(3, 3, 1, 1)
        Me.ButPort.Name = "ButPort"
        Me.ButPort.Size = New System.Drawing.Size(52, 22)
        Me.ButPort.TabIndex = 29
        Me.ButPort.Text = "Change"
        Me.ToolTip1.SetToolTip(Me.ButPort, "Alows you to change the Com Port and Speed")
        Me.ButPort.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(315, 447)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "SEND:"
        Me.ToolTip1.SetToolTip(Me.Label9, "Allows individual comands" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to be sent to the Strecher")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(52, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "O2"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.PBO2S)
        Me.Panel1.Controls.Add(Me.PBO2A)
        Me.Panel1.Location = New System.Drawing.Point(435, 164)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(133, 55)
        Me.Panel1.TabIndex = 36
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(79, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 13)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "Synth"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "Real"
        '
        'PBO2S
        '
        Me.PBO2S.InitialImage = My.Resources.Resources.GREEN_LED
        Me.PBO2S.Location = New System.Drawing.Point(85, 5)
        Me.PBO2S.Name = "PBO2S"
        Me.PBO2S.Size = New System.Drawing.Size(27, 29)
        Me.PBO2S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBO2S.TabIndex = 34
        Me.PBO2S.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBO2S, "Synthetic O2 signal goes to ECU")
        '
        'PBO2A
        '
        Me.PBO2A.InitialImage = My.Resources.Resources.RED_LED
        Me.PBO2A.Location = New System.Drawing.Point(14, 5)
        Me.PBO2A.Name = "PBO2A"
        Me.PBO2A.Size = New System.Drawing.Size(27, 29)
        Me.PBO2A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBO2A.TabIndex = 33
        Me.PBO2A.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBO2A, "  Red is LEAN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Green is RICH")
        '
        'ButTPSCal
        '
        Me.ButTPSCal.Location = New System.Drawing.Point(411, 107)
        Me.ButTPSCal.Name = "ButTPSCal"
        Me.ButTPSCal.Size = New System.Drawing.Size(87, 23)
        Me.ButTPSCal.TabIndex = 38
        Me.ButTPSCal.Text = "TPS Auto Cal"
        Me.ToolTip1.SetToolTip(Me.ButTPSCal, "Gives you 5 seconds to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calibrate Idle and WOT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "creates auto TPS bins")
        Me.ButTPSCal.UseVisualStyleBackColor = True
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(93, 22)
        Me.VScrollBar1.Maximum = 255
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(16, 94)
        Me.VScrollBar1.TabIndex = 39
        '
        'VScrollBar2
        '
        Me.VScrollBar2.Location = New System.Drawing.Point(129, 22)
        Me.VScrollBar2.Maximum = 255
        Me.VScrollBar2.Name = "VScrollBar2"
        Me.VScrollBar2.Size = New System.Drawing.Size(16, 94)
        Me.VScrollBar2.TabIndex = 40
        '
        'VScrollBar3
        '
        Me.VScrollBar3.Location = New System.Drawing.Point(167, 22)
        Me.VScrollBar3.Maximum = 255
        Me.VScrollBar3.Name = "VScrollBar3"
        Me.VScrollBar3.Size = New System.Drawing.Size(16, 94)
        Me.VScrollBar3.TabIndex = 41
        '
        'VScrollBar4
        '
        Me.VScrollBar4.Location = New System.Drawing.Point(205, 22)
        Me.VScrollBar4.Maximum = 255
        Me.VScrollBar4.Name = "VScrollBar4"
        Me.VScrollBar4.Size = New System.Drawing.Size(16, 94)
        Me.VScrollBar4.TabIndex = 42
        '
        'VScrollBar5
        '
        Me.VScrollBar5.Location = New System.Drawing.Point(243, 22)
        Me.VScrollBar5.Maximum = 255
        Me.VScrollBar5.Name = "VScrollBar5"
        Me.VScrollBar5.Size = New System.Drawing.Size(16, 94)
        Me.VScrollBar5.TabIndex = 43
        '
        'ButTPSMan
        '
        Me.ButTPSMan.Location = New System.Drawing.Point(430, 134)
        Me.ButTPSMan.Name = "ButTPSMan"
        Me.ButTPSMan.Size = New System.Drawing.Size(111, 23)
        Me.ButTPSMan.TabIndex = 44
        Me.ButTPSMan.Text = "TPS Manual Cal"
        Me.ToolTip1.SetToolTip(Me.ButTPSMan, "Allows manual adjustment of TPS bins")
        Me.ButTPSMan.UseVisualStyleBackColor = True
        '
        'LT1
        '
        Me.LT1.AutoSize = True
        Me.LT1.Location = New System.Drawing.Point(89, 118)
        Me.LT1.Name = "LT1"
        Me.LT1.Size = New System.Drawing.Size(22, 13)
        Me.LT1.TabIndex = 48
        Me.LT1.Text = "NA"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(13, 117)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(68, 13)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "% Throttle:"
        '
        'LT2
        '
        Me.LT2.AutoSize = True
        Me.LT2.Location = New System.Drawing.Point(126, 118)
        Me.LT2.Name = "LT2"
        Me.LT2.Size = New System.Drawing.Size(22, 13)
        Me.LT2.TabIndex = 49
        Me.LT2.Text = "NA"
        '
        'LT3
        '
        Me.LT3.AutoSize = True
        Me.LT3.Location = New System.Drawing.Point(164, 118)
        Me.LT3.Name = "LT3"
        Me.LT3.Size = New System.Drawing.Size(22, 13)
        Me.LT3.TabIndex = 50
        Me.LT3.Text = "NA"
        '
        'LT4
        '
        Me.LT4.AutoSize = True
        Me.LT4.Location = New System.Drawing.Point(202, 118)
        Me.LT4.Name = "LT4"
        Me.LT4.Size = New System.Drawing.Size(22, 13)
        Me.LT4.TabIndex = 51
        Me.LT4.Text = "NA"
        '
        'LT5
        '
        Me.LT5.AutoSize = True
        Me.LT5.Location = New System.Drawing.Point(238, 118)
        Me.LT5.Name = "LT5"
        Me.LT5.Size = New System.Drawing.Size(22, 13)
        Me.LT5.TabIndex = 52
        Me.LT5.Text = "NA"
        '
        'LAC
        '
        Me.LAC.AutoSize = True
        Me.LAC.Location = New System.Drawing.Point(513, 112)
        Me.LAC.Name = "LAC"
        Me.LAC.Size = New System.Drawing.Size(22, 13)
        Me.LAC.TabIndex = 53
        Me.LAC.Text = "NA"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "STRETCH:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.ButRelo)
        Me.Panel2.Controls.Add(Me.ButM)
        Me.Panel2.Controls.Add(Me.ButPlus)
        Me.Panel2.Controls.Add(Me.LS5)
        Me.Panel2.Controls.Add(Me.LS4)
        Me.Panel2.Controls.Add(Me.LS3)
        Me.Panel2.Controls.Add(Me.LS2)
        Me.Panel2.Controls.Add(Me.LS1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.LT5)
        Me.Panel2.Controls.Add(Me.LT4)
        Me.Panel2.Controls.Add(Me.LT3)
        Me.Panel2.Controls.Add(Me.LT2)
        Me.Panel2.Controls.Add(Me.LT1)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.VScrollBar5)
        Me.Panel2.Controls.Add(Me.VScrollBar4)
        Me.Panel2.Controls.Add(Me.VScrollBar3)
        Me.Panel2.Controls.Add(Me.VScrollBar2)
        Me.Panel2.Controls.Add(Me.VScrollBar1)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.PBT5)
        Me.Panel2.Controls.Add(Me.PBT2)
        Me.Panel2.Controls.Add(Me.PBT1)
        Me.Panel2.Controls.Add(Me.PBT3)
        Me.Panel2.Controls.Add(Me.PBT4)
        Me.Panel2.Location = New System.Drawing.Point(104, 301)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(276, 137)
        Me.Panel2.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.Panel2, "For Interactive Display:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Strech Bottom of Window down")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 34)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 13)
        Me.Label23.TabIndex = 80
        Me.Label23.Text = "INSTANT"
        '
        'ButRelo
        '
        Me.ButRelo.Location = New System.Drawing.Point(20, 87)
        Me.ButRelo.Name = "ButRelo"
        Me.ButRelo.Size = New System.Drawing.Size(52, 23)
        Me.ButRelo.TabIndex = 79
        Me.ButRelo.Text = "Reload"
        Me.ToolTip1.SetToolTip(Me.ButRelo, "Reloads TPS bins" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Strech values")
        Me.ButRelo.UseVisualStyleBackColor = True
        '
        'ButM
        '
        Me.ButM.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButM.Image = My.Resources.Resources.minus1
        Me.ButM.Location = New System.Drawing.Point(51, 51)
        Me.ButM.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.ButM.Name = "ButM"
        Me.ButM.Size = New System.Drawing.Size(27, 23)
        Me.ButM.TabIndex = 78
        Me.ButM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButM.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ToolTip1.SetToolTip(Me.ButM, "Increase fueling 1 tick")
        Me.ButM.UseVisualStyleBackColor = True
        '
        'ButPlus
        '
        Me.ButPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButPlus.Image = My.Resources.Resources.plus1
        Me.ButPlus.Location = New System.Drawing.Point(7, 51)
        Me.ButPlus.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.ButPlus.Name = "ButPlus"
        Me.ButPlus.Size = New System.Drawing.Size(27, 23)
        Me.ButPlus.TabIndex = 77
        Me.ButPlus.Text = "+"
        Me.ButPlus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.ButPlus, "Decrease Fueling 1 tick")
        Me.ButPlus.UseVisualStyleBackColor = True
        '
        'LS5
        '
        Me.LS5.AutoSize = True
        Me.LS5.Location = New System.Drawing.Point(236, 6)
        Me.LS5.Name = "LS5"
        Me.LS5.Size = New System.Drawing.Size(22, 13)
        Me.LS5.TabIndex = 63
        Me.LS5.Text = "NA"
        '
        'LS4
        '
        Me.LS4.AutoSize = True
        Me.LS4.Location = New System.Drawing.Point(199, 6)
        Me.LS4.Name = "LS4"
        Me.LS4.Size = New System.Drawing.Size(22, 13)
        Me.LS4.TabIndex = 62
        Me.LS4.Text = "NA"
        '
        'LS3
        '
        Me.LS3.AutoSize = True
        Me.LS3.Location = New System.Drawing.Point(162, 6)
        Me.LS3.Name = "LS3"
        Me.LS3.Size = New System.Drawing.Size(22, 13)
        Me.LS3.TabIndex = 61
        Me.LS3.Text = "NA"
        '
        'LS2
        '
        Me.LS2.AutoSize = True
        Me.LS2.Location = New System.Drawing.Point(124, 6)
        Me.LS2.Name = "LS2"
        Me.LS2.Size = New System.Drawing.Size(22, 13)
        Me.LS2.TabIndex = 60
        Me.LS2.Text = "NA"
        '
        'LS1
        '
        Me.LS1.AutoSize = True
        Me.LS1.Location = New System.Drawing.Point(86, 6)
        Me.LS1.Name = "LS1"
        Me.LS1.Size = New System.Drawing.Size(22, 13)
        Me.LS1.TabIndex = 59
        Me.LS1.Text = "NA"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(85, 77)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(182, 2)
        Me.PictureBox3.TabIndex = 58
        Me.PictureBox3.TabStop = False
        '
        'PBT5
        '
        Me.PBT5.Image = My.Resources.Resources.ScrollHighlite
        Me.PBT5.InitialImage = CType(resources.GetObject("PBT5.InitialImage"), System.Drawing.Image)
        Me.PBT5.Location = New System.Drawing.Point(237, 2)
        Me.PBT5.Name = "PBT5"
        Me.PBT5.Size = New System.Drawing.Size(28, 131)
        Me.PBT5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBT5.TabIndex = 81
        Me.PBT5.TabStop = False
        '
        'PBT2
        '
        Me.PBT2.Image = My.Resources.Resources.ScrollHighlite
        Me.PBT2.InitialImage = CType(resources.GetObject("PBT2.InitialImage"), System.Drawing.Image)
        Me.PBT2.Location = New System.Drawing.Point(123, 2)
        Me.PBT2.Name = "PBT2"
        Me.PBT2.Size = New System.Drawing.Size(28, 131)
        Me.PBT2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBT2.TabIndex = 82
        Me.PBT2.TabStop = False
        '
        'PBT1
        '
        Me.PBT1.Image = My.Resources.Resources.ScrollHighlite
        Me.PBT1.InitialImage = CType(resources.GetObject("PBT1.InitialImage"), System.Drawing.Image)
        Me.PBT1.Location = New System.Drawing.Point(87, 2)
        Me.PBT1.Name = "PBT1"
        Me.PBT1.Size = New System.Drawing.Size(28, 131)
        Me.PBT1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBT1.TabIndex = 83
        Me.PBT1.TabStop = False
        '
        'PBT3
        '
        Me.PBT3.Image = My.Resources.Resources.ScrollHighlite
        Me.PBT3.InitialImage = CType(resources.GetObject("PBT3.InitialImage"), System.Drawing.Image)
        Me.PBT3.Location = New System.Drawing.Point(161, 2)
        Me.PBT3.Name = "PBT3"
        Me.PBT3.Size = New System.Drawing.Size(28, 131)
        Me.PBT3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBT3.TabIndex = 84
        Me.PBT3.TabStop = False
        '
        'PBT4
        '
        Me.PBT4.Image = My.Resources.Resources.ScrollHighlite
        Me.PBT4.InitialImage = CType(resources.GetObject("PBT4.InitialImage"), System.Drawing.Image)
        Me.PBT4.Location = New System.Drawing.Point(198, 2)
        Me.PBT4.Name = "PBT4"
        Me.PBT4.Size = New System.Drawing.Size(30, 131)
        Me.PBT4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBT4.TabIndex = 85
        Me.PBT4.TabStop = False
        '
        'ButEnable
        '
        Me.ButEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButEnable.Location = New System.Drawing.Point(19, 321)
        Me.ButEnable.Name = "ButEnable"
        Me.ButEnable.Size = New System.Drawing.Size(59, 23)
        Me.ButEnable.TabIndex = 56
        Me.ButEnable.Text = "Strech"
        Me.ToolTip1.SetToolTip(Me.ButEnable, "Turns Power Strech ON/OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& toggles O2 control ON/OFF")
        Me.ButEnable.UseVisualStyleBackColor = True
        '
        'ButRPM
        '
        Me.ButRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButRPM.Location = New System.Drawing.Point(6, 103)
        Me.ButRPM.Name = "ButRPM"
        Me.ButRPM.Size = New System.Drawing.Size(59, 23)
        Me.ButRPM.TabIndex = 58
        Me.ButRPM.Text = "RPM"
        Me.ToolTip1.SetToolTip(Me.ButRPM, "Turns RPM Compensation ON/OFF")
        Me.ButRPM.UseVisualStyleBackColor = True
        '
        'ButBoost
        '
        Me.ButBoost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButBoost.Location = New System.Drawing.Point(6, 132)
        Me.ButBoost.Name = "ButBoost"
        Me.ButBoost.Size = New System.Drawing.Size(59, 23)
        Me.ButBoost.TabIndex = 60
        Me.ButBoost.Text = "BOOST"
        Me.ToolTip1.SetToolTip(Me.ButBoost, "Turns Boost Compensation ON/OFF")
        Me.ButBoost.UseVisualStyleBackColor = True
        '
        'ButO2Scope
        '
        Me.ButO2Scope.Location = New System.Drawing.Point(501, 442)
        Me.ButO2Scope.Name = "ButO2Scope"
        Me.ButO2Scope.Size = New System.Drawing.Size(69, 23)
        Me.ButO2Scope.TabIndex = 68
        Me.ButO2Scope.Text = "O2 Graph"
        Me.ToolTip1.SetToolTip(Me.ButO2Scope, "Display Actual O2 vs TPS." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Used to determine O2 Cutoff TPS.")
        Me.ButO2Scope.UseVisualStyleBackColor = True
        '
        'ButScope
        '
        Me.ButScope.Location = New System.Drawing.Point(411, 442)
        Me.ButScope.Name = "ButScope"
        Me.ButScope.Size = New System.Drawing.Size(80, 23)
        Me.ButScope.TabIndex = 69
        Me.ButScope.Text = "Scope View"
        Me.ToolTip1.SetToolTip(Me.ButScope, "Gives a ""trend graph"" of the important values")
        Me.ButScope.UseVisualStyleBackColor = True
        '
        'ButDelphi
        '
        Me.ButDelphi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButDelphi.Location = New System.Drawing.Point(438, 253)
        Me.ButDelphi.Name = "ButDelphi"
        Me.ButDelphi.Size = New System.Drawing.Size(59, 23)
        Me.ButDelphi.TabIndex = 70
        Me.ButDelphi.Text = "Delphi"
        Me.ToolTip1.SetToolTip(Me.ButDelphi, "Turns Delphi O2 Driver ON/OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ON: for use with Delphi O2 sensors" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OFF: if u" & _
                "sing Zirconia O2 sensors")
        Me.ButDelphi.UseVisualStyleBackColor = True
        '
        'ButRPMFact
        '
        Me.ButRPMFact.Location = New System.Drawing.Point(440, 289)
        Me.ButRPMFact.Name = "ButRPMFact"
        Me.ButRPMFact.Size = New System.Drawing.Size(88, 23)
        Me.ButRPMFact.TabIndex = 73
        Me.ButRPMFact.Text = "RPM FACT"
        Me.ToolTip1.SetToolTip(Me.ButRPMFact, "Alows you to edit the RPM " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Fuel Cutoff Bypass Factors." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Used to REDUCE FUEL" & _
                "at high RPM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and continue injection above redline" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when stock EFI controller shu" & _
                "ts off. ")
        Me.ButRPMFact.UseVisualStyleBackColor = True
        '
        'BBut
        '
        Me.BBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BBut.ForeColor = System.Drawing.Color.Red
        Me.BBut.Location = New System.Drawing.Point(388, 407)
        Me.BBut.Name = "BBut"
        Me.BBut.Size = New System.Drawing.Size(52, 23)
        Me.BBut.TabIndex = 62
        Me.BBut.Text = "BURN"
        Me.ToolTip1.SetToolTip(Me.BBut, "Burns the current configuration to memory.")
        Me.BBut.UseVisualStyleBackColor = True
        '
        'ButBoostFact
        '
        Me.ButBoostFact.Location = New System.Drawing.Point(458, 319)
        Me.ButBoostFact.Name = "ButBoostFact"
        Me.ButBoostFact.Size = New System.Drawing.Size(88, 23)
        Me.ButBoostFact.TabIndex = 74
        Me.ButBoostFact.Text = "BOOST FACT"
        Me.ToolTip1.SetToolTip(Me.ButBoostFact, "Allows modification of the BOOST bins" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and factors. Used with Turbos/similar.")
        Me.ButBoostFact.UseVisualStyleBackColor = True
        '
        'ButO2F
        '
        Me.ButO2F.Location = New System.Drawing.Point(451, 224)
        Me.ButO2F.Name = "ButO2F"
        Me.ButO2F.Size = New System.Drawing.Size(69, 23)
        Me.ButO2F.TabIndex = 75
        Me.ButO2F.Text = "O2 Setup"
        Me.ToolTip1.SetToolTip(Me.ButO2F, "Sets up the various Synthetic O2 factors:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Duty Cycle, Voltages, TPS trigger levels")
        Me.ButO2F.UseVisualStyleBackColor = True
        '
        'ButRpmF
        '
        Me.ButRpmF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButRpmF.Location = New System.Drawing.Point(118, 152)
        Me.ButRpmF.Name = "ButRpmF"
        Me.ButRpmF.Size = New System.Drawing.Size(49, 25)
        Me.ButRpmF.TabIndex = 80
        Me.ButRpmF.Text = "RPM"
        Me.ToolTip1.SetToolTip(Me.ButRpmF, "Clicking this adjusts the RPM factor")
        Me.ButRpmF.UseVisualStyleBackColor = True
        '
        'ButSave
        '
        Me.ButSave.Location = New System.Drawing.Point(393, 373)
        Me.ButSave.Name = "ButSave"
        Me.ButSave.Size = New System.Drawing.Size(45, 23)
        Me.ButSave.TabIndex = 81
        Me.ButSave.Text = "SAVE"
        Me.ToolTip1.SetToolTip(Me.ButSave, "Save Shifter Configuration to a file")
        Me.ButSave.UseVisualStyleBackColor = True
        '
        'ButLoad
        '
        Me.ButLoad.Location = New System.Drawing.Point(517, 373)
        Me.ButLoad.Name = "ButLoad"
        Me.ButLoad.Size = New System.Drawing.Size(51, 23)
        Me.ButLoad.TabIndex = 82
        Me.ButLoad.Text = "LOAD"
        Me.ToolTip1.SetToolTip(Me.ButLoad, "Loads a Configuration from a file")
        Me.ButLoad.UseVisualStyleBackColor = True
        '
        'CBLog
        '
        Me.CBLog.AutoSize = True
        Me.CBLog.Location = New System.Drawing.Point(453, 378)
        Me.CBLog.Name = "CBLog"
        Me.CBLog.Size = New System.Drawing.Size(48, 17)
        Me.CBLog.TabIndex = 86
        Me.CBLog.Text = "LOG"
        Me.ToolTip1.SetToolTip(Me.CBLog, "Logs Strecher Data to a file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " for Analysis/Tuning.")
        Me.CBLog.UseVisualStyleBackColor = True
        '
        'ButOvrev
        '
        Me.ButOvrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButOvrev.Location = New System.Drawing.Point(6, 161)
        Me.ButOvrev.Name = "ButOvrev"
        Me.ButOvrev.Size = New System.Drawing.Size(59, 23)
        Me.ButOvrev.TabIndex = 89
        Me.ButOvrev.Text = "OVREV"
        Me.ToolTip1.SetToolTip(Me.ButOvrev, "Over Rev: Turns Fuel Cut Bypass ON/OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ButOvrev.UseVisualStyleBackColor = True
        '
        'bac
        '
        Me.bac.Location = New System.Drawing.Point(411, 78)
        Me.bac.Name = "bac"
        Me.bac.Size = New System.Drawing.Size(87, 23)
        Me.bac.TabIndex = 91
        Me.bac.Text = "Master Autocal"
        Me.ToolTip1.SetToolTip(Me.bac, "Autocalibrates TPS, O2, RPM and Boost factors.")
        Me.bac.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Logo
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(4, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(176, 61)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "For More Information Visit:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "www.strecher-tools.example")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.FAT_Power
        Me.PictureBox1.Location = New System.Drawing.Point(483, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(89, 75)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "FAT POWER: You can also use this" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to REDUCE fueling for cost savings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and to power altern" & _
                "ative fuel (LPG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CNG) injection systems. ")
        '
        'CBautoPort
        '
        Me.CBautoPort.AutoSize = True
        Me.CBautoPort.Location = New System.Drawing.Point(83, 447)
        Me.CBautoPort.Name = "CBautoPort"
        Me.CBautoPort.Size = New System.Drawing.Size(48, 17)
        Me.CBautoPort.TabIndex = 94
        Me.CBautoPort.Text = "Auto"
        Me.ToolTip1.SetToolTip(Me.CBautoPort, "Automatically Selects previous Coms Port at startup." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This supresses the ""Select Coms Port"" box")
        Me.CBautoPort.UseVisualStyleBackColor = True
        '
        'ButO2
        '
        Me.ButO2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButO2.Location = New System.Drawing.Point(6, 73)
        Me.ButO2.Name = "ButO2"
        Me.ButO2.Size = New System.Drawing.Size(59, 23)
        Me.ButO2.TabIndex = 87
        Me.ButO2.Text = "O2"
        Me.ToolTip1.SetToolTip(Me.ButO2, "Toggles O2 Mode:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OFF Follows actual O2 signal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SHIFT Shifts Rich or Lean" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MAP follows O2 map ")
        Me.ButO2.UseVisualStyleBackColor = True
        '
        'LEnab
        '
        Me.LEnab.AutoSize = True
        Me.LEnab.Location = New System.Drawing.Point(39, 350)
        Me.LEnab.Name = "LEnab"
        Me.LEnab.Size = New System.Drawing.Size(22, 13)
        Me.LEnab.TabIndex = 57
        Me.LEnab.Text = "NA"
        '
        'LRPMStat
        '
        Me.LRPMStat.AutoSize = True
        Me.LRPMStat.Location = New System.Drawing.Point(71, 108)
        Me.LRPMStat.Name = "LRPMStat"
        Me.LRPMStat.Size = New System.Drawing.Size(22, 13)
        Me.LRPMStat.TabIndex = 59
        Me.LRPMStat.Text = "NA"
        '
        'LBoostStat
        '
        Me.LBoostStat.AutoSize = True
        Me.LBoostStat.Location = New System.Drawing.Point(71, 137)
        Me.LBoostStat.Name = "LBoostStat"
        Me.LBoostStat.Size = New System.Drawing.Size(22, 13)
        Me.LBoostStat.TabIndex = 61
        Me.LBoostStat.Text = "NA"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(403, 262)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 13)
        Me.Label18.TabIndex = 67
        Me.Label18.Text = "V"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(403, 237)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 13)
        Me.Label19.TabIndex = 66
        Me.Label19.Text = "%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(403, 215)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 13)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "µs"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(403, 281)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 13)
        Me.Label21.TabIndex = 64
        Me.Label21.Text = "V"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(403, 192)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 13)
        Me.Label22.TabIndex = 63
        Me.Label22.Text = "%"
        '
        'LDelphi
        '
        Me.LDelphi.AutoSize = True
        Me.LDelphi.Location = New System.Drawing.Point(503, 258)
        Me.LDelphi.Name = "LDelphi"
        Me.LDelphi.Size = New System.Drawing.Size(22, 13)
        Me.LDelphi.TabIndex = 71
        Me.LDelphi.Text = "NA"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Lmap)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.ButMapDn)
        Me.Panel3.Controls.Add(Me.ButMapUp)
        Me.Panel3.Location = New System.Drawing.Point(5, 376)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(81, 60)
        Me.Panel3.TabIndex = 79
        '
        'Lmap
        '
        Me.Lmap.AutoSize = True
        Me.Lmap.Location = New System.Drawing.Point(7, 26)
        Me.Lmap.Name = "Lmap"
        Me.Lmap.Size = New System.Drawing.Size(22, 13)
        Me.Lmap.TabIndex = 60
        Me.Lmap.Text = "NA"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(2, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "MAP"
        '
        'ButMapDn
        '
        Me.ButMapDn.Location = New System.Drawing.Point(46, 32)
        Me.ButMapDn.Name = "ButMapDn"
        Me.ButMapDn.Size = New System.Drawing.Size(32, 23)
        Me.ButMapDn.TabIndex = 58
        Me.ButMapDn.Text = "DN"
        Me.ButMapDn.UseVisualStyleBackColor = True
        '
        'ButMapUp
        '
        Me.ButMapUp.Location = New System.Drawing.Point(46, 5)
        Me.ButMapUp.Name = "ButMapUp"
        Me.ButMapUp.Size = New System.Drawing.Size(32, 23)
        Me.ButMapUp.TabIndex = 57
        Me.ButMapUp.Text = "UP"
        Me.ButMapUp.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(432, 358)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(92, 13)
        Me.Label24.TabIndex = 83
        Me.Label24.Text = "Computer Storage"
        '
        'Lrpm
        '
        Me.Lrpm.AutoSize = True
        Me.Lrpm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lrpm.Location = New System.Drawing.Point(233, 150)
        Me.Lrpm.Name = "Lrpm"
        Me.Lrpm.Size = New System.Drawing.Size(47, 20)
        Me.Lrpm.TabIndex = 84
        Me.Lrpm.Text = "RPM"
        '
        'Lboost
        '
        Me.Lboost.AutoSize = True
        Me.Lboost.Location = New System.Drawing.Point(406, 324)
        Me.Lboost.Name = "Lboost"
        Me.Lboost.Size = New System.Drawing.Size(22, 13)
        Me.Lboost.TabIndex = 85
        Me.Lboost.Text = "NA"
        '
        'LOR
        '
        Me.LOR.AutoSize = True
        Me.LOR.Location = New System.Drawing.Point(71, 166)
        Me.LOR.Name = "LOR"
        Me.LOR.Size = New System.Drawing.Size(22, 13)
        Me.LOR.TabIndex = 90
        Me.LOR.Text = "NA"
        '
        'LMAC
        '
        Me.LMAC.AutoSize = True
        Me.LMAC.Location = New System.Drawing.Point(505, 83)
        Me.LMAC.Name = "LMAC"
        Me.LMAC.Size = New System.Drawing.Size(22, 13)
        Me.LMAC.TabIndex = 92
        Me.LMAC.Text = "NA"
        '
        'PBRPM
        '
        Me.PBRPM.Image = My.Resources.Resources.Picture11
        Me.PBRPM.InitialImage = My.Resources.Resources.Picture11
        Me.PBRPM.Location = New System.Drawing.Point(114, 72)
        Me.PBRPM.Name = "PBRPM"
        Me.PBRPM.Size = New System.Drawing.Size(280, 109)
        Me.PBRPM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBRPM.TabIndex = 37
        Me.PBRPM.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(429, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 93
        Me.Label25.Text = "Ver 25"
        '
        'Lo22
        '
        Me.Lo22.AutoSize = True
        Me.Lo22.Location = New System.Drawing.Point(71, 281)
        Me.Lo22.Name = "Lo22"
        Me.Lo22.Size = New System.Drawing.Size(22, 13)
        Me.Lo22.TabIndex = 96
        Me.Lo22.Text = "NA"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(26, 282)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 13)
        Me.Label27.TabIndex = 95
        Me.Label27.Text = "#2 O2"
        '
        'Lo2On
        '
        Me.Lo2On.AutoSize = True
        Me.Lo2On.Location = New System.Drawing.Point(71, 78)
        Me.Lo2On.Name = "Lo2On"
        Me.Lo2On.Size = New System.Drawing.Size(22, 13)
        Me.Lo2On.TabIndex = 88
        Me.Lo2On.Text = "NA"
        '
        'PowShft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 485)
        Me.Controls.Add(Me.Lo2On)
        Me.Controls.Add(Me.ButO2)
        Me.Controls.Add(Me.Lo22)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.CBautoPort)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.LMAC)
        Me.Controls.Add(Me.bac)
        Me.Controls.Add(Me.LOR)
        Me.Controls.Add(Me.ButOvrev)
        Me.Controls.Add(Me.CBLog)
        Me.Controls.Add(Me.Lboost)
        Me.Controls.Add(Me.Lrpm)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.ButLoad)
        Me.Controls.Add(Me.ButSave)
        Me.Controls.Add(Me.ButRpmF)
        Me.Controls.Add(Me.ButO2F)
        Me.Controls.Add(Me.ButBoostFact)
        Me.Controls.Add(Me.ButRPMFact)
        Me.Controls.Add(Me.LDelphi)
        Me.Controls.Add(Me.ButDelphi)
        Me.Controls.Add(Me.ButScope)
        Me.Controls.Add(Me.ButO2Scope)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.BBut)
        Me.Controls.Add(Me.LBoostStat)
        Me.Controls.Add(Me.ButBoost)
        Me.Controls.Add(Me.LRPMStat)
        Me.Controls.Add(Me.ButRPM)
        Me.Controls.Add(Me.LEnab)
        Me.Controls.Add(Me.ButEnable)
        Me.Controls.Add(Me.LAC)
        Me.Controls.Add(Me.ButTPSMan)
        Me.Controls.Add(Me.ButTPSCal)
        Me.Controls.Add(Me.PBRPM)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ButPort)
        Me.Controls.Add(Me.Lvb)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.PBO2)
        Me.Controls.Add(Me.Lstr)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PBSTR)
        Me.Controls.Add(Me.Lpw)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PBPW)
        Me.Controls.Add(Me.Lo2)
        Me.Controls.Add(Me.Ltps)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PBO22)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PBTPS)
        Me.Controls.Add(Me.Buttend)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Lbaud)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lport)
        Me.Controls.Add(Me.Verbose)
        Me.Controls.Add(Me.Sbox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Ltime)
        Me.Controls.Add(Me.ComBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PowShft"
        Me.Text = "FAT Power Strecher (FW2.0) Ver 25"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PBO2S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBO2A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBT5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PBRPM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
