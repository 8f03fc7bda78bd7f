Namespace TELVATO
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label131 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents cmbPJLink12 As ComboBox
    Friend WithEvents Label133 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents cmbLAN_Func12 As ComboBox
    Friend WithEvents Label138 As Label
    Friend WithEvents TabRS As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents Label91 As Label
    Friend WithEvents cmbRS_Func3 As ComboBox
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents Label94 As Label
    Friend WithEvents cmbRS_Func4 As ComboBox
    Friend WithEvents Label95 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents Label97 As Label
    Friend WithEvents cmbRS_Func5 As ComboBox
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents Label100 As Label
    Friend WithEvents cmbRS_Func6 As ComboBox
    Friend WithEvents Label101 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents TabNet As TabControl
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
    Friend WithEvents cmbStopBit3 As ComboBox
    Friend WithEvents cmbParity3 As ComboBox
    Friend WithEvents cmbDataBit3 As ComboBox
    Friend WithEvents cmbBps3 As ComboBox
    Friend WithEvents cmbStopBit4 As ComboBox
    Friend WithEvents cmbParity4 As ComboBox
    Friend WithEvents cmbDataBit4 As ComboBox
    Friend WithEvents cmbBps4 As ComboBox
End Class
End Namespace
