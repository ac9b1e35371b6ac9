<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fboost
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.ButAbort = New System.Windows.Forms.Button()
        Me.ButRpmExit = New System.Windows.Forms.Button()
        Me.ButAutoRPM = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TBRF5 = New System.Windows.Forms.TextBox()
        Me.TBRF4 = New System.Windows.Forms.TextBox()
        Me.TBRF3 = New System.Windows.Forms.TextBox()
        Me.TBRF2 = New System.Windows.Forms.TextBox()
        Me.TBRF1 = New System.Windows.Forms.TextBox()
        Me.TBR5 = New System.Windows.Forms.TextBox()
        Me.TBR4 = New System.Windows.Forms.TextBox()
        Me.TBR3 = New System.Windows.Forms.TextBox()
        Me.TBR2 = New System.Windows.Forms.TextBox()
        Me.TBR1 = New System.Windows.Forms.TextBox()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButAbort
        '
        Me.ButAbort.Location = New System.Drawing.Point(440, 208)
        Me.ButAbort.Name = "ButAbort"
        Me.ButAbort.Size = New System.Drawing.Size(40, 22)
        Me.ButAbort.TabIndex = 33
        Me.ButAbort.Text = "Abort"
        Me.ButAbort.UseVisualStyleBackColor = True
        '
        'ButRpmExit
        '
        Me.ButRpmExit.Location = New System.Drawing.Point(491, 208)
        Me.ButRpmExit.Name = "ButRpmExit"
        Me.ButRpmExit.Size = New System.Drawing.Size(40, 22)
        Me.ButRpmExit.TabIndex = 32
        Me.ButRpmExit.Text = "OK"
        Me.ButRpmExit.UseVisualStyleBackColor = True
        '
        'ButAutoRPM
        '
        Me.ButAutoRPM.Location = New System.Drawing.Point(467, 177)
        Me.ButAutoRPM.Name = "ButAutoRPM"
        Me.ButAutoRPM.Size = New System.Drawing.Size(40, 22)
        Me.ButAutoRPM.TabIndex = 31
        Me.ButAutoRPM.Text = "Auto"
        Me.ButAutoRPM.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(106, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(295, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Adjust BOOST bins & Factors (100% = no change) as required."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 210)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "BOOST"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Factor (%)"
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(9, 30)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(510, 129)
        Me.Chart1.TabIndex = 27
        Me.Chart1.Text = "Chart1"
        '
        'TBRF5
        '
        Me.TBRF5.Location = New System.Drawing.Point(379, 176)
        Me.TBRF5.Name = "TBRF5"
        Me.TBRF5.Size = New System.Drawing.Size(48, 20)
        Me.TBRF5.TabIndex = 26
        '
        'TBRF4
        '
        Me.TBRF4.Location = New System.Drawing.Point(302, 176)
        Me.TBRF4.Name = "TBRF4"
        Me.TBRF4.Size = New System.Drawing.Size(48, 20)
        Me.TBRF4.TabIndex = 25
        '
        'TBRF3
        '
        Me.TBRF3.Location = New System.Drawing.Point(226, 176)
        Me.TBRF3.Name = "TBRF3"
        Me.TBRF3.Size = New System.Drawing.Size(48, 20)
        Me.TBRF3.TabIndex = 24
        '
        'TBRF2
        '
        Me.TBRF2.Location = New System.Drawing.Point(148, 176)
        Me.TBRF2.Name = "TBRF2"
        Me.TBRF2.Size = New System.Drawing.Size(50, 20)
        Me.TBRF2.TabIndex = 23
        '
        'TBRF1
        '
        Me.TBRF1.Location = New System.Drawing.Point(71, 176)
        Me.TBRF1.Name = "TBRF1"
        Me.TBRF1.Size = New System.Drawing.Size(51, 20)
        Me.TBRF1.TabIndex = 22
        '
        'TBR5
        '
        Me.TBR5.Location = New System.Drawing.Point(379, 207)
        Me.TBR5.Name = "TBR5"
        Me.TBR5.Size = New System.Drawing.Size(48, 20)
        Me.TBR5.TabIndex = 21
        '
        'TBR4
        '
        Me.TBR4.Location = New System.Drawing.Point(302, 207)
        Me.TBR4.Name = "TBR4"
        Me.TBR4.Size = New System.Drawing.Size(48, 20)
        Me.TBR4.TabIndex = 20
        '
        'TBR3
        '
        Me.TBR3.Location = New System.Drawing.Point(226, 207)
        Me.TBR3.Name = "TBR3"
        Me.TBR3.Size = New System.Drawing.Size(48, 20)
        Me.TBR3.TabIndex = 19
        '
        'TBR2
        '
        Me.TBR2.Location = New System.Drawing.Point(148, 207)
        Me.TBR2.Name = "TBR2"
        Me.TBR2.Size = New System.Drawing.Size(50, 20)
        Me.TBR2.TabIndex = 18
        '
        'TBR1
        '
        Me.TBR1.Location = New System.Drawing.Point(71, 207)
        Me.TBR1.Name = "TBR1"
        Me.TBR1.Size = New System.Drawing.Size(51, 20)
        Me.TBR1.TabIndex = 17
        '
        'Fboost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 237)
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
        Me.Name = "Fboost"
        Me.Text = "Boost Compensation Schedule"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButAbort As System.Windows.Forms.Button
    Friend WithEvents ButRpmExit As System.Windows.Forms.Button
    Friend WithEvents ButAutoRPM As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TBRF5 As System.Windows.Forms.TextBox
    Friend WithEvents TBRF4 As System.Windows.Forms.TextBox
    Friend WithEvents TBRF3 As System.Windows.Forms.TextBox
    Friend WithEvents TBRF2 As System.Windows.Forms.TextBox
    Friend WithEvents TBRF1 As System.Windows.Forms.TextBox
    Friend WithEvents TBR5 As System.Windows.Forms.TextBox
    Friend WithEvents TBR4 As System.Windows.Forms.TextBox
    Friend WithEvents TBR3 As System.Windows.Forms.TextBox
    Friend WithEvents TBR2 As System.Windows.Forms.TextBox
    Friend WithEvents TBR1 As System.Windows.Forms.TextBox
End Class
