Namespace TordaFen
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbParity4B As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDataBit4B As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBps4B As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txGwa14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txGwa13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txGwa12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txGwa11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents txSub14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSub13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txIp14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txSub12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txIp13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSub11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents txIp12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txIp11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txGwa24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txGwa23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txGwa22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txGwa21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents txSub24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txsub23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txIp24 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
