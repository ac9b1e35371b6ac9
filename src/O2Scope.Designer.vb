<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class O2Scope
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
        Me.ChO2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.ChO2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChO2
        '
        ChartArea1.Name = "ChartArea1"
        Me.ChO2.ChartAreas.Add(ChartArea1)
        Me.ChO2.Location = New System.Drawing.Point(8, 8)
        Me.ChO2.Name = "ChO2"
        Me.ChO2.Size = New System.Drawing.Size(560, 330)
        Me.ChO2.TabIndex = 0
        Me.ChO2.Text = "ChO2"
        '
        'O2Scope
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 346)
        Me.ControlBox = False
        Me.Controls.Add(Me.ChO2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "O2Scope"
        Me.Text = "O2 vs TPS"
        CType(Me.ChO2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChO2 As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
