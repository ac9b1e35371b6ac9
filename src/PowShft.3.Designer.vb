Partial Class PowShft
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lboost As Label
    Friend WithEvents CBLog As System.Windows.Forms.CheckBox
    Friend WithEvents LOR As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LMAC As System.Windows.Forms.Label
    Friend WithEvents bac As System.Windows.Forms.Button
    Friend WithEvents PBT5 As System.Windows.Forms.PictureBox
    Friend WithEvents PBT2 As System.Windows.Forms.PictureBox
    Friend WithEvents PBT1 As System.Windows.Forms.PictureBox
    Friend WithEvents PBT3 As System.Windows.Forms.PictureBox
    Friend WithEvents PBT4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CBautoPort As System.Windows.Forms.CheckBox
    Friend WithEvents Lo22 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ButO2 As System.Windows.Forms.Button
    Friend WithEvents Lo2On As System.Windows.Forms.Label
End Class
