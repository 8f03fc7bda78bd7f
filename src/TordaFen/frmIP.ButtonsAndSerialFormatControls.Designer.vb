Namespace TordaFen
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabNet1 As TabPage
    Friend WithEvents TabNet2 As TabPage
    Friend WithEvents Label139 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents cmbStopBit1 As ComboBox
    Friend WithEvents cmbParity1 As ComboBox
    Friend WithEvents cmbDataBit1 As ComboBox
    Friend WithEvents cmbBps1 As ComboBox
    Friend WithEvents cmbStopBit2 As ComboBox
    Friend WithEvents cmbParity2 As ComboBox
    Friend WithEvents cmbDataBit2 As ComboBox
    Friend WithEvents cmbBps2 As ComboBox
    Friend WithEvents cmbStopBit1B As ComboBox
    Friend WithEvents cmbParity1B As ComboBox
    Friend WithEvents cmbDataBit1B As ComboBox
    Friend WithEvents cmbBps1B As ComboBox
    Friend WithEvents cmbStopBit2B As ComboBox
    Friend WithEvents cmbParity2B As ComboBox
    Friend WithEvents cmbDataBit2B As ComboBox
    Friend WithEvents cmbBps2B As ComboBox
    Friend WithEvents cmbStopBit3B As ComboBox
    Friend WithEvents cmbParity3B As ComboBox
    Friend WithEvents cmbDataBit3B As ComboBox
    Friend WithEvents cmbBps3B As ComboBox
    Friend WithEvents cmbStopBit4B As ComboBox

End Class
End Namespace
