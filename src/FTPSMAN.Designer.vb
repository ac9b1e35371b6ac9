<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPSMAN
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
        Me.butTabort = New System.Windows.Forms.Button()
        Me.ButTExit = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBR5 = New System.Windows.Forms.TextBox()
        Me.TBR4 = New System.Windows.Forms.TextBox()
        Me.TBR3 = New System.Windows.Forms.TextBox()
        Me.TBR2 = New System.Windows.Forms.TextBox()
        Me.TBR1 = New System.Windows.Forms.TextBox()
        Me.LCTPS = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'butTabort
        '
        Me.butTabort.Location = New System.Drawing.Point(189, 73)
        Me.butTabort.Name = "butTabort"
        Me.butTabort.Size = New System.Drawing.Size(40, 22)
        Me.butTabort.TabIndex = 24
        Me.butTabort.Text = "Abort"
        Me.butTabort.UseVisualStyleBackColor = True
        '
        'ButTExit
        '
        Me.ButTExit.Location = New System.Drawing.Point(249, 74)
        Me.ButTExit.Name = "ButTExit"
        Me.ButTExit.Size = New System.Drawing.Size(40, 22)
        Me.ButTExit.TabIndex = 23
        Me.ButTExit.Text = "OK"
        Me.ButTExit.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "CURRENT TPS:"
        '
        'TBR5
        '
        Me.TBR5.Location = New System.Drawing.Point(246, 45)
        Me.TBR5.Name = "TBR5"
        Me.TBR5.Size = New System.Drawing.Size(40, 20)
        Me.TBR5.TabIndex = 21
        '
        'TBR4
        '
        Me.TBR4.Location = New System.Drawing.Point(186, 45)
        Me.TBR4.Name = "TBR4"
        Me.TBR4.Size = New System.Drawing.Size(40, 20)
        Me.TBR4.TabIndex = 20
        '
        'TBR3
        '
        Me.TBR3.Location = New System.Drawing.Point(129, 45)
        Me.TBR3.Name = "TBR3"
        Me.TBR3.Size = New System.Drawing.Size(40, 20)
        Me.TBR3.TabIndex = 19
        '
        'TBR2
        '
        Me.TBR2.Location = New System.Drawing.Point(74, 45)
        Me.TBR2.Name = "TBR2"
        Me.TBR2.Size = New System.Drawing.Size(40, 20)
        Me.TBR2.TabIndex = 18
        '
        'TBR1
        '
        Me.TBR1.Location = New System.Drawing.Point(13, 45)
        Me.TBR1.Name = "TBR1"
        Me.TBR1.Size = New System.Drawing.Size(40, 20)
        Me.TBR1.TabIndex = 17
        '
        'LCTPS
        '
        Me.LCTPS.AutoSize = True
        Me.LCTPS.Location = New System.Drawing.Point(111, 77)
        Me.LCTPS.Name = "LCTPS"
        Me.LCTPS.Size = New System.Drawing.Size(22, 13)
        Me.LCTPS.TabIndex = 25
        Me.LCTPS.Text = "NA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(89, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(143, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(257, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(199, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(296, 13)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Assign TPS Bins from Idle (1), incrementing to Wide Open (5) "
        '
        'FTPSMAN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(303, 106)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LCTPS)
        Me.Controls.Add(Me.butTabort)
        Me.Controls.Add(Me.ButTExit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBR5)
        Me.Controls.Add(Me.TBR4)
        Me.Controls.Add(Me.TBR3)
        Me.Controls.Add(Me.TBR2)
        Me.Controls.Add(Me.TBR1)
        Me.Name = "FTPSMAN"
        Me.Text = "TPS Manual Calibration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butTabort As System.Windows.Forms.Button
    Friend WithEvents ButTExit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBR5 As System.Windows.Forms.TextBox
    Friend WithEvents TBR4 As System.Windows.Forms.TextBox
    Friend WithEvents TBR3 As System.Windows.Forms.TextBox
    Friend WithEvents TBR2 As System.Windows.Forms.TextBox
    Friend WithEvents TBR1 As System.Windows.Forms.TextBox
    Friend WithEvents LCTPS As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
