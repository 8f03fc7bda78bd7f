Namespace TELVATO
Partial Class frmCmd
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkPort10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort11 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbDisplay As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents cmbDelimiter As System.Windows.Forms.ComboBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txAscii31 As System.Windows.Forms.TextBox
    Friend WithEvents lblInterval As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents lblCEC1 As System.Windows.Forms.Label
    Friend WithEvents cmbCEC1 As System.Windows.Forms.ComboBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpOut4 As System.Windows.Forms.Panel
    Friend WithEvents lblCEC4 As System.Windows.Forms.Label
    Friend WithEvents cmbCEC4 As System.Windows.Forms.ComboBox
    Friend WithEvents grpOut3 As System.Windows.Forms.Panel
    Friend WithEvents lblCEC3 As System.Windows.Forms.Label
    Friend WithEvents cmbCEC3 As System.Windows.Forms.ComboBox
    Friend WithEvents grpOut2 As System.Windows.Forms.Panel
    Friend WithEvents lblCEC2 As System.Windows.Forms.Label
    Friend WithEvents cmbCEC2 As System.Windows.Forms.ComboBox
    Friend WithEvents grpOut1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblAscii31 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii30 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii29 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii28 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii27 As System.Windows.Forms.TextBox
    Friend WithEvents lblAscii26 As System.Windows.Forms.TextBox
End Class
End Namespace
