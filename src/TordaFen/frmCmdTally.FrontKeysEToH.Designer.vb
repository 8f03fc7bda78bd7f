Namespace TordaFen
    Partial Class frmCmdTally
        Inherits System.Windows.Forms.Form

        Friend WithEvents optSetD As System.Windows.Forms.RadioButton
        Friend WithEvents FrontE As System.Windows.Forms.TabPage
        Friend WithEvents cmbExcE As System.Windows.Forms.ComboBox
        Friend WithEvents grpFlashTimeCommandE As System.Windows.Forms.GroupBox
        Friend WithEvents optBlinkTimeE As System.Windows.Forms.RadioButton
        Friend WithEvents Label55 As System.Windows.Forms.Label
        Friend WithEvents numTimeE As System.Windows.Forms.NumericUpDown
        Friend WithEvents optNoneE As System.Windows.Forms.RadioButton
        Friend WithEvents optBlinkE As System.Windows.Forms.RadioButton
        Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
        Friend WithEvents optExeE As System.Windows.Forms.RadioButton
        Friend WithEvents optSetE As System.Windows.Forms.RadioButton
        Friend WithEvents Label13 As System.Windows.Forms.Label
        Friend WithEvents Label14 As System.Windows.Forms.Label
        Friend WithEvents numNonOperation As System.Windows.Forms.NumericUpDown
        Friend WithEvents GrpOn As System.Windows.Forms.GroupBox
        Friend WithEvents Label12 As System.Windows.Forms.Label
        Friend WithEvents cmbExcI As System.Windows.Forms.ComboBox
        Friend WithEvents Label15 As System.Windows.Forms.Label
        Friend WithEvents Label16 As System.Windows.Forms.Label
        Friend WithEvents cmbExcH As System.Windows.Forms.ComboBox
        Friend WithEvents cmbExcG As System.Windows.Forms.ComboBox
        Friend WithEvents Label11 As System.Windows.Forms.Label
        Friend WithEvents cmbExcF As System.Windows.Forms.ComboBox
        Friend WithEvents Label10 As System.Windows.Forms.Label
        Friend WithEvents Label9 As System.Windows.Forms.Label
        Friend WithEvents Label8 As System.Windows.Forms.Label
        Friend WithEvents Label7 As System.Windows.Forms.Label
        Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents btnApply As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents FrontF As TabPage
        Friend WithEvents grpFlashTimeCommandF As GroupBox
        Friend WithEvents optBlinkTimeF As RadioButton
        Friend WithEvents Label17 As Label
        Friend WithEvents numTimeF As NumericUpDown
        Friend WithEvents optNoneF As RadioButton
        Friend WithEvents optBlinkF As RadioButton
        Friend WithEvents FrontG As TabPage
        Friend WithEvents grpFlashTimeCommandG As GroupBox
        Friend WithEvents optBlinkTimeG As RadioButton
        Friend WithEvents Label18 As Label
        Friend WithEvents numTimeG As NumericUpDown
        Friend WithEvents optNoneG As RadioButton
        Friend WithEvents optBlinkG As RadioButton
        Friend WithEvents FrontH As TabPage
        Friend WithEvents grpFlashTimeCommandH As GroupBox
    End Class
End Namespace
