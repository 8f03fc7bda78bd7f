Namespace TordaFen
Partial Class frmBmp
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbO1I8 As ComboBox
    Friend WithEvents cmbO1I7 As ComboBox
    Friend WithEvents cmbO1I6 As ComboBox
    Friend WithEvents cmbO1I5 As ComboBox
    Friend WithEvents cmbO1I4 As ComboBox
    Friend WithEvents cmbO1I3 As ComboBox
    Friend WithEvents cmbO1I2 As ComboBox
    Friend WithEvents cmbO1I1 As ComboBox
    Friend WithEvents grpOut4 As GroupBox
    Friend WithEvents cmbO4I9 As ComboBox
    Friend WithEvents cmbO4I8 As ComboBox
    Friend WithEvents cmbO4I7 As ComboBox
    Friend WithEvents cmbO4I6 As ComboBox
    Friend WithEvents cmbO4I5 As ComboBox
    Friend WithEvents cmbO4I4 As ComboBox
    Friend WithEvents cmbO4I3 As ComboBox
    Friend WithEvents cmbO4I2 As ComboBox
    Friend WithEvents cmbO4I1 As ComboBox
    Friend WithEvents grpOut3 As GroupBox
    Friend WithEvents cmbO3I9 As ComboBox
    Friend WithEvents cmbO3I8 As ComboBox
    Friend WithEvents cmbO3I7 As ComboBox
    Friend WithEvents cmbO3I6 As ComboBox
    Friend WithEvents cmbO3I5 As ComboBox
    Friend WithEvents cmbO3I4 As ComboBox
    Friend WithEvents cmbO3I3 As ComboBox
    Friend WithEvents cmbO3I2 As ComboBox
    Friend WithEvents cmbO3I1 As ComboBox
End Class
End Namespace
