Namespace TordaFen
Partial Class frmCmd元
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblAscii8 As TextBox
    Friend WithEvents lblAscii7 As TextBox
    Friend WithEvents lblAscii6 As TextBox
    Friend WithEvents lblAscii5 As TextBox
    Friend WithEvents lblAscii4 As TextBox
    Friend WithEvents lblAscii3 As TextBox
    Friend WithEvents lblAscii2 As TextBox
    Friend WithEvents lblAscii1 As TextBox
    Friend WithEvents grpKeyboad As GroupBox
    Friend WithEvents btnKey8 As Button
    Friend WithEvents btnKey7 As Button
    Friend WithEvents btnKey20 As Button
    Friend WithEvents btnKey21 As Button
    Friend WithEvents btnKey23 As Button
    Friend WithEvents btnKey12 As Button
    Friend WithEvents btnKey6 As Button
    Friend WithEvents btnKey9 As Button
    Friend WithEvents btnKey25 As Button
    Friend WithEvents btnKey26 As Button
    Friend WithEvents btnKey19 As Button
    Friend WithEvents btnKey18 As Button
    Friend WithEvents btnKey17 As Button
    Friend WithEvents btnKey16 As Button
    Friend WithEvents btnKey15 As Button
    Friend WithEvents btnKey14 As Button
    Friend WithEvents btnKey13 As Button
    Friend WithEvents btnKey22 As Button
    Friend WithEvents btnKey24 As Button
    Friend WithEvents btnKey11 As Button
    Friend WithEvents btnKey5 As Button
    Friend WithEvents btnKey4 As Button
    Friend WithEvents btnKey3 As Button
    Friend WithEvents btnKey2 As Button
    Friend WithEvents btnKey1 As Button
    Friend WithEvents btnKey10 As Button
    Friend WithEvents btnKey62 As Button
    Friend WithEvents btnKey60 As Button
    Friend WithEvents btnKey59 As Button
    Friend WithEvents btnKey58 As Button
    Friend WithEvents btnKey61 As Button
    Friend WithEvents btnKey57 As Button
    Friend WithEvents btnKey56 As Button
    Friend WithEvents btnKey55 As Button
    Friend WithEvents btnKey54 As Button
    Friend WithEvents btnKey53 As Button
    Friend WithEvents btnKey36 As Button
    Friend WithEvents btnKey34 As Button
    Friend WithEvents btnKey33 As Button
    Friend WithEvents btnKey46 As Button
    Friend WithEvents btnKey47 As Button
    Friend WithEvents btnKey49 As Button
    Friend WithEvents btnKey38 As Button
    Friend WithEvents btnKey32 As Button
    Friend WithEvents btnKey35 As Button
    Friend WithEvents btnKey51 As Button
    Friend WithEvents btnKey52 As Button
    Friend WithEvents btnKey45 As Button
End Class
End Namespace
