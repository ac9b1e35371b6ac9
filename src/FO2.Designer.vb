<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FO2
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
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TBO2s = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TBwt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBO2p = New System.Windows.Forms.TextBox()
        Me.TBO2h = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBO2l = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBO2d = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LTPSi = New System.Windows.Forms.Label()
        Me.LTPSr = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBTPSr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBTPSi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButAO2 = New System.Windows.Forms.Button()
        Me.ButCO2 = New System.Windows.Forms.Button()
        Me.ButAbort = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.O2DC1 = New System.Windows.Forms.TextBox()
        Me.O2DC2 = New System.Windows.Forms.TextBox()
        Me.O2DC4 = New System.Windows.Forms.TextBox()
        Me.O2DC3 = New System.Windows.Forms.TextBox()
        Me.O2DC5 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.O2T2 = New System.Windows.Forms.Label()
        Me.O2T5 = New System.Windows.Forms.Label()
        Me.O2T4 = New System.Windows.Forms.Label()
        Me.O2T3 = New System.Windows.Forms.Label()
        Me.O2T1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.Panel4.SuspendLayout
        Me.SuspendLayout
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Location = New System.Drawing.Point(89, 66)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "0.6 V"
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Location = New System.Drawing.Point(303, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 13)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "10"
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Location = New System.Drawing.Point(225, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "1500ms"
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Location = New System.Drawing.Point(159, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "0.9 V"
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Location = New System.Drawing.Point(18, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "0.1 V"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.Location = New System.Drawing.Point(31, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(271, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Secondary Synthetic O2 Signal Characteristics"
        '
        'TBO2s
        '
        Me.TBO2s.Location = New System.Drawing.Point(83, 43)
        Me.TBO2s.Name = "TBO2s"
        Me.TBO2s.Size = New System.Drawing.Size(45, 20)
        Me.TBO2s.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.TBO2s, "O2 Sensor Voltage above which we call it Rich"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Typically 0.4 - 0.45V"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Set higher to run richer (eg." & _
        " 0.7V)")
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(68, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Switch Voltage"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(226, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Period"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.TBwt)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.TBO2s)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.TBO2p)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.TBO2h)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.TBO2l)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Location = New System.Drawing.Point(2, 200)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(347, 128)
        Me.Panel3.TabIndex = 39
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Location = New System.Drawing.Point(53, 82)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(242, 39)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "The numbers given are the recomended defaults. "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"These don't usuall"& _ 
    "y require changing.  "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Incorrect numbers ma"& _ 
    "y result in MIL triggering. "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBwt
        '
        Me.TBwt.Location = New System.Drawing.Point(291, 43)
        Me.TBwt.Name = "TBwt"
        Me.TBwt.Size = New System.Drawing.Size(45, 20)
        Me.TBwt.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TBwt, "Most O2 sensors won't come on untill 20-60 seconds have passed after a cold-start")
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Location = New System.Drawing.Point(286, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 26)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Warmup"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Time (sec)"
        '
        'TBO2p
        '
        Me.TBO2p.Location = New System.Drawing.Point(224, 43)
        Me.TBO2p.Name = "TBO2p"
        Me.TBO2p.Size = New System.Drawing.Size(45, 20)
        Me.TBO2p.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.TBO2p, "Typically 1000 to 1500 ms")
        '
        'TBO2h
        '
        Me.TBO2h.Location = New System.Drawing.Point(154, 43)
        Me.TBO2h.Name = "TBO2h"
        Me.TBO2h.Size = New System.Drawing.Size(45, 20)
        Me.TBO2h.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.TBO2h, "Not Used")
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Location = New System.Drawing.Point(155, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "High V"
        '
        'TBO2l
        '
        Me.TBO2l.Location = New System.Drawing.Point(10, 43)
        Me.TBO2l.Name = "TBO2l"
        Me.TBO2l.Size = New System.Drawing.Size(45, 20)
        Me.TBO2l.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.TBO2l, "Not currently Used")
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(13, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Low V"
        '
        'TBO2d
        '
        Me.TBO2d.Location = New System.Drawing.Point(50, 23)
        Me.TBO2d.Name = "TBO2d"
        Me.TBO2d.Size = New System.Drawing.Size(45, 20)
        Me.TBO2d.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.TBO2d, "Typically "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"105 to 110")
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.LTPSi)
        Me.Panel2.Controls.Add(Me.LTPSr)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.TBTPSr)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.TBTPSi)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(2, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(237, 91)
        Me.Panel2.TabIndex = 38
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 13)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "Sensor Following"
        '
        'LTPSi
        '
        Me.LTPSi.AutoSize = true
        Me.LTPSi.Location = New System.Drawing.Point(195, 65)
        Me.LTPSi.Name = "LTPSi"
        Me.LTPSi.Size = New System.Drawing.Size(14, 13)
        Me.LTPSi.TabIndex = 31
        Me.LTPSi.Text = "V"
        '
        'LTPSr
        '
        Me.LTPSr.AutoSize = true
        Me.LTPSr.Location = New System.Drawing.Point(195, 22)
        Me.LTPSr.Name = "LTPSr"
        Me.LTPSr.Size = New System.Drawing.Size(14, 13)
        Me.LTPSr.TabIndex = 30
        Me.LTPSr.Text = "V"
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Location = New System.Drawing.Point(203, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 13)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "V"
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Location = New System.Drawing.Point(6, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(216, 13)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Between these values O2 is synthetic (MAP)"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.Location = New System.Drawing.Point(146, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "TPS %"
        '
        'TBTPSr
        '
        Me.TBTPSr.Location = New System.Drawing.Point(140, 19)
        Me.TBTPSr.Name = "TBTPSr"
        Me.TBTPSr.Size = New System.Drawing.Size(45, 20)
        Me.TBTPSr.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TBTPSr, "Usually set to 80% of Maximum TPS"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Sensor should always be RICH above"& _ 
        " here ")
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(11, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "O2 follows signal ABOVE:"
        '
        'TBTPSi
        '
        Me.TBTPSi.Location = New System.Drawing.Point(140, 62)
        Me.TBTPSi.Name = "TBTPSi"
        Me.TBTPSi.Size = New System.Drawing.Size(45, 20)
        Me.TBTPSi.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TBTPSi, "Set this 5% (0.1V) over Idle TPS"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"This allows O2 compensation to ""Zero"" a"& _ 
        "t idle")
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(8, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "O2 follows signal BELOW:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TBO2d)
        Me.Panel1.Location = New System.Drawing.Point(245, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(152, 92)
        Me.Panel1.TabIndex = 37
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Location = New System.Drawing.Point(11, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(121, 39)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "Below 100 biases LEAN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Above 100 biases RICH"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Range is 80 to 120"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Shift Mode Rich Bias"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(23, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(346, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Set the TPS thresholds for Synthetic O2 signal (Following, Shift, or MAP)"
        '
        'ButAO2
        '
        Me.ButAO2.Location = New System.Drawing.Point(355, 208)
        Me.ButAO2.Name = "ButAO2"
        Me.ButAO2.Size = New System.Drawing.Size(44, 23)
        Me.ButAO2.TabIndex = 36
        Me.ButAO2.Text = "Auto"
        Me.ToolTip1.SetToolTip(Me.ButAO2, "Automatically sets to defaults..")
        Me.ButAO2.UseVisualStyleBackColor = true
        '
        'ButCO2
        '
        Me.ButCO2.Location = New System.Drawing.Point(355, 285)
        Me.ButCO2.Name = "ButCO2"
        Me.ButCO2.Size = New System.Drawing.Size(44, 23)
        Me.ButCO2.TabIndex = 34
        Me.ButCO2.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.ButCO2, "SAVE to Strecher, and exit. ")
        Me.ButCO2.UseVisualStyleBackColor = true
        '
        'ButAbort
        '
        Me.ButAbort.Location = New System.Drawing.Point(355, 246)
        Me.ButAbort.Name = "ButAbort"
        Me.ButAbort.Size = New System.Drawing.Size(44, 23)
        Me.ButAbort.TabIndex = 40
        Me.ButAbort.Text = "Abort"
        Me.ToolTip1.SetToolTip(Me.ButAbort, "Exit WITHOUT saving.")
        Me.ButAbort.UseVisualStyleBackColor = true
        '
        'O2DC1
        '
        Me.O2DC1.Location = New System.Drawing.Point(59, 28)
        Me.O2DC1.Name = "O2DC1"
        Me.O2DC1.Size = New System.Drawing.Size(45, 20)
        Me.O2DC1.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.O2DC1, "Idle Duty: Around 50%")
        '
        'O2DC2
        '
        Me.O2DC2.Location = New System.Drawing.Point(132, 28)
        Me.O2DC2.Name = "O2DC2"
        Me.O2DC2.Size = New System.Drawing.Size(45, 20)
        Me.O2DC2.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.O2DC2, "Low Throttle: Around 50%")
        '
        'O2DC4
        '
        Me.O2DC4.Location = New System.Drawing.Point(272, 28)
        Me.O2DC4.Name = "O2DC4"
        Me.O2DC4.Size = New System.Drawing.Size(45, 20)
        Me.O2DC4.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.O2DC4, "High Throttle: 60-80%")
        '
        'O2DC3
        '
        Me.O2DC3.Location = New System.Drawing.Point(203, 28)
        Me.O2DC3.Name = "O2DC3"
        Me.O2DC3.Size = New System.Drawing.Size(45, 20)
        Me.O2DC3.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.O2DC3, "Mid Throttle: 50%-60%")
        '
        'O2DC5
        '
        Me.O2DC5.Location = New System.Drawing.Point(337, 28)
        Me.O2DC5.Name = "O2DC5"
        Me.O2DC5.Size = New System.Drawing.Size(45, 20)
        Me.O2DC5.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.O2DC5, "WOT: 100%")
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label20.Location = New System.Drawing.Point(88, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(212, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Synthetic O2 Signal Duty Cycle Map"
        Me.ToolTip1.SetToolTip(Me.Label20, "Typically slightly LEAN (eg. 45%) at low throttles"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"STOIK (50%) at inte"& _ 
        "rmediate throttles"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"and RICH (100%) near Wide Open Throttle ")
        '
        'O2T2
        '
        Me.O2T2.AutoSize = true
        Me.O2T2.Location = New System.Drawing.Point(139, 51)
        Me.O2T2.Name = "O2T2"
        Me.O2T2.Size = New System.Drawing.Size(27, 13)
        Me.O2T2.TabIndex = 31
        Me.O2T2.Text = "10%"
        '
        'O2T5
        '
        Me.O2T5.AutoSize = true
        Me.O2T5.Location = New System.Drawing.Point(342, 51)
        Me.O2T5.Name = "O2T5"
        Me.O2T5.Size = New System.Drawing.Size(33, 13)
        Me.O2T5.TabIndex = 30
        Me.O2T5.Text = "WOT"
        '
        'O2T4
        '
        Me.O2T4.AutoSize = true
        Me.O2T4.Location = New System.Drawing.Point(281, 51)
        Me.O2T4.Name = "O2T4"
        Me.O2T4.Size = New System.Drawing.Size(27, 13)
        Me.O2T4.TabIndex = 29
        Me.O2T4.Text = "80%"
        '
        'O2T3
        '
        Me.O2T3.AutoSize = true
        Me.O2T3.Location = New System.Drawing.Point(209, 51)
        Me.O2T3.Name = "O2T3"
        Me.O2T3.Size = New System.Drawing.Size(27, 13)
        Me.O2T3.TabIndex = 28
        Me.O2T3.Text = "30%"
        '
        'O2T1
        '
        Me.O2T1.AutoSize = true
        Me.O2T1.Location = New System.Drawing.Point(60, 51)
        Me.O2T1.Name = "O2T1"
        Me.O2T1.Size = New System.Drawing.Size(39, 13)
        Me.O2T1.TabIndex = 27
        Me.O2T1.Text = "Closed"
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Location = New System.Drawing.Point(10, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(39, 13)
        Me.Label26.TabIndex = 46
        Me.Label26.Text = "TPS %"
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.Label27.Location = New System.Drawing.Point(11, 30)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 13)
        Me.Label27.TabIndex = 47
        Me.Label27.Text = "Duty %"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.O2T2)
        Me.Panel4.Controls.Add(Me.O2T5)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.O2T4)
        Me.Panel4.Controls.Add(Me.O2DC5)
        Me.Panel4.Controls.Add(Me.O2T3)
        Me.Panel4.Controls.Add(Me.O2DC4)
        Me.Panel4.Controls.Add(Me.O2T1)
        Me.Panel4.Controls.Add(Me.O2DC3)
        Me.Panel4.Controls.Add(Me.O2DC2)
        Me.Panel4.Controls.Add(Me.O2DC1)
        Me.Panel4.Location = New System.Drawing.Point(3, 123)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(394, 73)
        Me.Panel4.TabIndex = 48
        '
        'FO2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 330)
        Me.ControlBox = false
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ButAbort)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButAO2)
        Me.Controls.Add(Me.ButCO2)
        Me.Name = "FO2"
        Me.Text = "Synthetic O2 Setup"
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel4.ResumeLayout(false)
        Me.Panel4.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TBO2s As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TBO2d As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBO2p As System.Windows.Forms.TextBox
    Friend WithEvents TBO2h As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBO2l As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBTPSr As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBTPSi As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TBwt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButAO2 As System.Windows.Forms.Button
    Friend WithEvents ButCO2 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ButAbort As System.Windows.Forms.Button
    Friend WithEvents O2DC1 As System.Windows.Forms.TextBox
    Friend WithEvents O2DC2 As System.Windows.Forms.TextBox
    Friend WithEvents O2DC4 As System.Windows.Forms.TextBox
    Friend WithEvents O2DC3 As System.Windows.Forms.TextBox
    Friend WithEvents O2DC5 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents O2T2 As System.Windows.Forms.Label
    Friend WithEvents O2T5 As System.Windows.Forms.Label
    Friend WithEvents O2T4 As System.Windows.Forms.Label
    Friend WithEvents O2T3 As System.Windows.Forms.Label
    Friend WithEvents O2T1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LTPSi As System.Windows.Forms.Label
    Friend WithEvents LTPSr As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
