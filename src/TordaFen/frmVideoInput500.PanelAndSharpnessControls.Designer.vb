Namespace TordaFen
Partial Class frmVideoInput500
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label332 As System.Windows.Forms.Label
    Friend WithEvents numBright5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label336 As System.Windows.Forms.Label
    Friend WithEvents numSat5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents Label339 As System.Windows.Forms.Label
    Friend WithEvents Label340 As System.Windows.Forms.Label
    Friend WithEvents numContBlue5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContGreen5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHue5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label341 As System.Windows.Forms.Label
    Friend WithEvents numContRed5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label342 As System.Windows.Forms.Label
    Friend WithEvents Label343 As System.Windows.Forms.Label
    Friend WithEvents pnlAnalog62 As System.Windows.Forms.Panel
    Friend WithEvents pnlAnalog72 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital2 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital3 As System.Windows.Forms.Panel
    Friend WithEvents pnlAnalog7 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlAnalog6 As System.Windows.Forms.GroupBox
    Friend WithEvents numSharpness2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numSharpness3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numSharpness4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numSharpness5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents numBright1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents numSat1 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
