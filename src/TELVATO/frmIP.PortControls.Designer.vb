Namespace TELVATO
    Partial Class frmIP
        Inherits System.Windows.Forms.Form

        Friend WithEvents Label117 As System.Windows.Forms.Label
        Friend WithEvents txSendIp102 As System.Windows.Forms.NumericUpDown
        Friend WithEvents Label119 As System.Windows.Forms.Label
        Friend WithEvents Panel12 As System.Windows.Forms.Panel
        Friend WithEvents txSendIp111 As System.Windows.Forms.NumericUpDown
        Friend WithEvents Label125 As System.Windows.Forms.Label
        Friend WithEvents txSendIp114 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txSendIp113 As System.Windows.Forms.NumericUpDown
        Friend WithEvents Label126 As System.Windows.Forms.Label
        Friend WithEvents txSendIp112 As System.Windows.Forms.NumericUpDown
        Friend WithEvents Label128 As System.Windows.Forms.Label
        Friend WithEvents Panel13 As System.Windows.Forms.Panel
        Friend WithEvents txSendIp121 As System.Windows.Forms.NumericUpDown
        Friend WithEvents Label134 As System.Windows.Forms.Label
        Friend WithEvents txSendIp124 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txSendIp123 As System.Windows.Forms.NumericUpDown
        Friend WithEvents Label135 As System.Windows.Forms.Label
        Friend WithEvents txSendIp122 As System.Windows.Forms.NumericUpDown
        Friend WithEvents Label137 As System.Windows.Forms.Label
        Friend WithEvents txPort1 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort2 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort3 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort4 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort5 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort6 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort7 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort8 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort9 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort10 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort11 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txPort12 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txSendPort1 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txSendPort2 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txSendPort3 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txSendPort4 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txSendPort5 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txSendPort6 As System.Windows.Forms.NumericUpDown
        Friend WithEvents txSendPort7 As System.Windows.Forms.NumericUpDown
    End Class
End Namespace
