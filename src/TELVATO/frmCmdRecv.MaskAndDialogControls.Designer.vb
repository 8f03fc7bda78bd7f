Namespace TELVATO
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Friend WithEvents txMask6 As System.Windows.Forms.TextBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents txMask5 As System.Windows.Forms.TextBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents txMask4 As System.Windows.Forms.TextBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents txMask3 As System.Windows.Forms.TextBox
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents txMask2 As System.Windows.Forms.TextBox
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents txMask1 As System.Windows.Forms.TextBox
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents pnlPJLink As System.Windows.Forms.Panel
    Friend WithEvents cmbPJLink As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents grpMask As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmbMask As System.Windows.Forms.ComboBox
    Friend WithEvents lblRecvNo As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cmbSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpKeyboard As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnKey63 As System.Windows.Forms.Button
    Friend WithEvents btnKey70 As System.Windows.Forms.Button
    Friend WithEvents btnKey76 As System.Windows.Forms.Button
    Friend WithEvents btnKey84 As System.Windows.Forms.Button
    Friend WithEvents btnKey91 As System.Windows.Forms.Button
    Friend WithEvents btnKey64 As System.Windows.Forms.Button
    Friend WithEvents btnKey77 As System.Windows.Forms.Button
    Friend WithEvents btnKey78 As System.Windows.Forms.Button
    Friend WithEvents btnKey85 As System.Windows.Forms.Button
    Friend WithEvents btnKey92 As System.Windows.Forms.Button
    Friend WithEvents btnKey65 As System.Windows.Forms.Button
    Friend WithEvents btnKey72 As System.Windows.Forms.Button
    Friend WithEvents btnKey71 As System.Windows.Forms.Button
    Friend WithEvents btnKey80 As System.Windows.Forms.Button
    Friend WithEvents btnKey79 As System.Windows.Forms.Button
    Friend WithEvents btnKey87 As System.Windows.Forms.Button
    Friend WithEvents btnKey86 As System.Windows.Forms.Button
    Friend WithEvents btnKey94 As System.Windows.Forms.Button
    Friend WithEvents btnKey93 As System.Windows.Forms.Button
    Friend WithEvents btnKey67 As System.Windows.Forms.Button
    Friend WithEvents btnKey66 As System.Windows.Forms.Button
    Friend WithEvents btnKey73 As System.Windows.Forms.Button
End Class
End Namespace
