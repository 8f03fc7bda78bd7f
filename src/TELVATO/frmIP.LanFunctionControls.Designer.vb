Namespace TELVATO
    Partial Class frmIP
        Inherits System.Windows.Forms.Form

        Friend WithEvents cmbLAN_Func5 As System.Windows.Forms.ComboBox
        Friend WithEvents txPass6 As System.Windows.Forms.TextBox
        Friend WithEvents Label64 As System.Windows.Forms.Label
        Friend WithEvents Label65 As System.Windows.Forms.Label
        Friend WithEvents Label66 As System.Windows.Forms.Label
        Friend WithEvents cmbPJLink6 As System.Windows.Forms.ComboBox
        Friend WithEvents Label67 As System.Windows.Forms.Label
        Friend WithEvents Label70 As System.Windows.Forms.Label
        Friend WithEvents cmbLAN_Func6 As System.Windows.Forms.ComboBox
        Friend WithEvents Label72 As System.Windows.Forms.Label
        Friend WithEvents txPass7 As System.Windows.Forms.TextBox
        Friend WithEvents Label73 As System.Windows.Forms.Label
        Friend WithEvents Label74 As System.Windows.Forms.Label
        Friend WithEvents Label75 As System.Windows.Forms.Label
        Friend WithEvents cmbPJLink7 As System.Windows.Forms.ComboBox
        Friend WithEvents Label76 As System.Windows.Forms.Label
        Friend WithEvents Label79 As System.Windows.Forms.Label
        Friend WithEvents cmbLAN_Func7 As System.Windows.Forms.ComboBox
        Friend WithEvents Label81 As System.Windows.Forms.Label
        Friend WithEvents txPass8 As System.Windows.Forms.TextBox
        Friend WithEvents Label82 As System.Windows.Forms.Label
        Friend WithEvents Label83 As System.Windows.Forms.Label
        Friend WithEvents Label84 As System.Windows.Forms.Label
        Friend WithEvents cmbPJLink8 As System.Windows.Forms.ComboBox
        Friend WithEvents Label85 As System.Windows.Forms.Label
        Friend WithEvents Label88 As System.Windows.Forms.Label
        Friend WithEvents cmbLAN_Func8 As System.Windows.Forms.ComboBox
        Friend WithEvents Label90 As System.Windows.Forms.Label
        Friend WithEvents TabPage09 As System.Windows.Forms.TabPage
        Friend WithEvents txPass9 As System.Windows.Forms.TextBox
        Friend WithEvents Label103 As System.Windows.Forms.Label
        Friend WithEvents Label104 As System.Windows.Forms.Label
        Friend WithEvents Label105 As System.Windows.Forms.Label
        Friend WithEvents cmbPJLink9 As System.Windows.Forms.ComboBox
        Friend WithEvents Label106 As System.Windows.Forms.Label
        Friend WithEvents Label109 As System.Windows.Forms.Label
        Friend WithEvents cmbLAN_Func9 As System.Windows.Forms.ComboBox
        Friend WithEvents Label111 As System.Windows.Forms.Label
        Friend WithEvents TabPage0A As System.Windows.Forms.TabPage
        Friend WithEvents txPass10 As System.Windows.Forms.TextBox
        Friend WithEvents Label112 As System.Windows.Forms.Label
        Friend WithEvents Label113 As System.Windows.Forms.Label
        Friend WithEvents Label114 As System.Windows.Forms.Label
        Friend WithEvents cmbPJLink10 As System.Windows.Forms.ComboBox
        Friend WithEvents Label115 As System.Windows.Forms.Label
        Friend WithEvents Label118 As System.Windows.Forms.Label
        Friend WithEvents cmbLAN_Func10 As System.Windows.Forms.ComboBox
        Friend WithEvents Label120 As System.Windows.Forms.Label
        Friend WithEvents TabPage0B As System.Windows.Forms.TabPage
        Friend WithEvents txPass11 As System.Windows.Forms.TextBox
        Friend WithEvents Label121 As System.Windows.Forms.Label
        Friend WithEvents Label122 As System.Windows.Forms.Label
        Friend WithEvents Label123 As System.Windows.Forms.Label
        Friend WithEvents cmbPJLink11 As System.Windows.Forms.ComboBox
        Friend WithEvents Label124 As System.Windows.Forms.Label
        Friend WithEvents Label127 As System.Windows.Forms.Label
        Friend WithEvents cmbLAN_Func11 As System.Windows.Forms.ComboBox
        Friend WithEvents Label129 As System.Windows.Forms.Label
        Friend WithEvents TabPage0C As System.Windows.Forms.TabPage
        Friend WithEvents txPass12 As System.Windows.Forms.TextBox
        Friend WithEvents Label130 As System.Windows.Forms.Label
    End Class
End Namespace
