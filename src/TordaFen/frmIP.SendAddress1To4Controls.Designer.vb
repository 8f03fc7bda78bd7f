Namespace TordaFen
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label143 As Label
    Friend WithEvents txSub22 As NumericUpDown
    Friend WithEvents txIp23 As NumericUpDown
    Friend WithEvents txSub21 As NumericUpDown
    Friend WithEvents Label144 As Label
    Friend WithEvents Label145 As Label
    Friend WithEvents txIp22 As NumericUpDown
    Friend WithEvents txIp21 As NumericUpDown
    Friend WithEvents Label146 As Label
    Friend WithEvents Label147 As Label
    Friend WithEvents txSendIp14 As NumericUpDown
    Friend WithEvents txSendIp13 As NumericUpDown
    Friend WithEvents Label149 As Label
    Friend WithEvents txSendIp12 As NumericUpDown
    Friend WithEvents txSendIp11 As NumericUpDown
    Friend WithEvents Label150 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents txSendIp21 As NumericUpDown
    Friend WithEvents lbldot22 As Label
    Friend WithEvents txSendIp24 As NumericUpDown
    Friend WithEvents txSendIp23 As NumericUpDown
    Friend WithEvents lbldot23 As Label
    Friend WithEvents txSendIp22 As NumericUpDown
    Friend WithEvents lbldot21 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txSendIp31 As NumericUpDown
    Friend WithEvents lbldot32 As Label
    Friend WithEvents txSendIp34 As NumericUpDown
    Friend WithEvents txSendIp33 As NumericUpDown
    Friend WithEvents lbldot33 As Label
    Friend WithEvents txSendIp32 As NumericUpDown
    Friend WithEvents lbldot31 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents txSendIp41 As NumericUpDown
    Friend WithEvents lbl42 As Label
    Friend WithEvents txSendIp44 As NumericUpDown
    Friend WithEvents txSendIp43 As NumericUpDown
    Friend WithEvents lbl43 As Label
End Class
End Namespace
