Namespace TELVATO
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents txSendIp54 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp53 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txSendIp52 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp61 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txSendIp64 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp63 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txSendIp62 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp71 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txSendIp74 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp73 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txSendIp72 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp81 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents txSendIp84 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp83 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents txSendIp82 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp91 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents txSendIp94 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp93 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents txSendIp92 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp101 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents txSendIp104 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp103 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
