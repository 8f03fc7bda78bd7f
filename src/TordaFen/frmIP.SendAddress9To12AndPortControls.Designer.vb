Namespace TordaFen
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents txSendIp93 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl93 As System.Windows.Forms.Label
    Friend WithEvents txSendIp92 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl91 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp101 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl102 As System.Windows.Forms.Label
    Friend WithEvents txSendIp104 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp103 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl103 As System.Windows.Forms.Label
    Friend WithEvents txSendIp102 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl101 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp111 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl112 As System.Windows.Forms.Label
    Friend WithEvents txSendIp114 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp113 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl113 As System.Windows.Forms.Label
    Friend WithEvents txSendIp112 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl111 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp121 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl122 As System.Windows.Forms.Label
    Friend WithEvents txSendIp124 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp123 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl123 As System.Windows.Forms.Label
    Friend WithEvents txSendIp122 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl121 As System.Windows.Forms.Label
    Friend WithEvents txPort1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort9 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
