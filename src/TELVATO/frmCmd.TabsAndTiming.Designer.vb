Namespace TELVATO
Partial Class frmCmd
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnKey114 As System.Windows.Forms.Button
    Friend WithEvents btnKey113 As System.Windows.Forms.Button
    Friend WithEvents btnKey112 As System.Windows.Forms.Button
    Friend WithEvents btnKey111 As System.Windows.Forms.Button
    Friend WithEvents btnKey110 As System.Windows.Forms.Button
    Friend WithEvents btnKey109 As System.Windows.Forms.Button
    Friend WithEvents btnKey108 As System.Windows.Forms.Button
    Friend WithEvents btnKey107 As System.Windows.Forms.Button
    Friend WithEvents btnKey106 As System.Windows.Forms.Button
    Friend WithEvents btnKey105 As System.Windows.Forms.Button
    Friend WithEvents btnKey104 As System.Windows.Forms.Button
    Friend WithEvents btnKey103 As System.Windows.Forms.Button
    Friend WithEvents btnKey102 As System.Windows.Forms.Button
    Friend WithEvents btnKey101 As System.Windows.Forms.Button
    Friend WithEvents btnKey100 As System.Windows.Forms.Button
    Friend WithEvents btnKey99 As System.Windows.Forms.Button
    Friend WithEvents btnKey98 As System.Windows.Forms.Button
    Friend WithEvents btnKey97 As System.Windows.Forms.Button
    Friend WithEvents btnKey90 As System.Windows.Forms.Button
    Friend WithEvents btnKey83 As System.Windows.Forms.Button
    Friend WithEvents btnKey75 As System.Windows.Forms.Button
    Friend WithEvents btnKey69 As System.Windows.Forms.Button
    Friend WithEvents btnKey96 As System.Windows.Forms.Button
    Friend WithEvents btnKey89 As System.Windows.Forms.Button
    Friend WithEvents btnKey82 As System.Windows.Forms.Button
    Friend WithEvents btnKey74 As System.Windows.Forms.Button
    Friend WithEvents btnKey68 As System.Windows.Forms.Button
    Friend WithEvents btnKey95 As System.Windows.Forms.Button
    Friend WithEvents btnKey88 As System.Windows.Forms.Button
    Friend WithEvents btnKey81 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lblIntervalMS As System.Windows.Forms.Label
    Friend WithEvents lblTimeOutMS As System.Windows.Forms.Label
    Friend WithEvents txDary As System.Windows.Forms.NumericUpDown
    Friend WithEvents txInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbRetryCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents txTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkPort6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort3 As System.Windows.Forms.CheckBox
End Class
End Namespace
