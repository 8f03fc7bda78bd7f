Namespace TordaFen
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label375 As System.Windows.Forms.Label
    Friend WithEvents Label376 As System.Windows.Forms.Label
    Friend WithEvents Label377 As System.Windows.Forms.Label
    Friend WithEvents Label378 As System.Windows.Forms.Label
    Friend WithEvents numContBlue8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContGreen8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHue8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label379 As System.Windows.Forms.Label
    Friend WithEvents numContRed8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label380 As System.Windows.Forms.Label
    Friend WithEvents Label381 As System.Windows.Forms.Label
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents btnTiming9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox56 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbKind9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label399 As System.Windows.Forms.Label
    Friend WithEvents GroupBox57 As System.Windows.Forms.GroupBox
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents Label400 As System.Windows.Forms.Label
    Friend WithEvents Label401 As System.Windows.Forms.Label
    Friend WithEvents Label402 As System.Windows.Forms.Label
    Friend WithEvents Label403 As System.Windows.Forms.Label
    Friend WithEvents Label404 As System.Windows.Forms.Label
    Friend WithEvents Label405 As System.Windows.Forms.Label
    Friend WithEvents Label408 As System.Windows.Forms.Label
    Friend WithEvents numBright9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label412 As System.Windows.Forms.Label
    Friend WithEvents numSat9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label413 As System.Windows.Forms.Label
    Friend WithEvents Label414 As System.Windows.Forms.Label
    Friend WithEvents Label415 As System.Windows.Forms.Label
    Friend WithEvents Label416 As System.Windows.Forms.Label
    Friend WithEvents numContBlue9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContGreen9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHue9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label417 As System.Windows.Forms.Label
    Friend WithEvents numContRed9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label418 As System.Windows.Forms.Label
    Friend WithEvents Label419 As System.Windows.Forms.Label
    Friend WithEvents pnlDegital5 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital6 As System.Windows.Forms.Panel
    Friend WithEvents cmbSyncOff6_2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck6 As System.Windows.Forms.Label
End Class
End Namespace
