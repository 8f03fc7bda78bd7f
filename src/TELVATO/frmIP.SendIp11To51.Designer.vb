Namespace TELVATO
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents txSub22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txIp23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSub21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents txIp22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txIp21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents txSendIp14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents txSendIp12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txSendIp24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txSendIp22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txSendIp34 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp33 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txSendIp32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp41 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txSendIp44 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp43 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txSendIp42 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp51 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label59 As System.Windows.Forms.Label
End Class
End Namespace
