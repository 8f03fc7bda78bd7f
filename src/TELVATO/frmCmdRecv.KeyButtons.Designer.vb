Namespace TELVATO
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnKey56 As System.Windows.Forms.Button
    Friend WithEvents btnKey55 As System.Windows.Forms.Button
    Friend WithEvents btnKey54 As System.Windows.Forms.Button
    Friend WithEvents btnKey53 As System.Windows.Forms.Button
    Friend WithEvents btnKey36 As System.Windows.Forms.Button
    Friend WithEvents btnKey1 As System.Windows.Forms.Button
    Friend WithEvents btnKey23 As System.Windows.Forms.Button
    Friend WithEvents btnKey34 As System.Windows.Forms.Button
    Friend WithEvents btnKey21 As System.Windows.Forms.Button
    Friend WithEvents btnKey12 As System.Windows.Forms.Button
    Friend WithEvents btnKey33 As System.Windows.Forms.Button
    Friend WithEvents btnKey20 As System.Windows.Forms.Button
    Friend WithEvents btnKey6 As System.Windows.Forms.Button
    Friend WithEvents btnKey46 As System.Windows.Forms.Button
    Friend WithEvents btnKey7 As System.Windows.Forms.Button
    Friend WithEvents btnKey9 As System.Windows.Forms.Button
    Friend WithEvents btnKey47 As System.Windows.Forms.Button
    Friend WithEvents btnKey8 As System.Windows.Forms.Button
    Friend WithEvents btnKey25 As System.Windows.Forms.Button
    Friend WithEvents btnKey49 As System.Windows.Forms.Button
    Friend WithEvents btnKey10 As System.Windows.Forms.Button
    Friend WithEvents btnKey26 As System.Windows.Forms.Button
    Friend WithEvents btnKey38 As System.Windows.Forms.Button
    Friend WithEvents btnKey27 As System.Windows.Forms.Button
    Friend WithEvents btnKey19 As System.Windows.Forms.Button
    Friend WithEvents btnKey32 As System.Windows.Forms.Button
    Friend WithEvents btnKey28 As System.Windows.Forms.Button
    Friend WithEvents btnKey18 As System.Windows.Forms.Button
    Friend WithEvents btnKey35 As System.Windows.Forms.Button
    Friend WithEvents btnKey29 As System.Windows.Forms.Button
    Friend WithEvents btnKey17 As System.Windows.Forms.Button
    Friend WithEvents btnKey51 As System.Windows.Forms.Button
    Friend WithEvents btnKey30 As System.Windows.Forms.Button
    Friend WithEvents btnKey16 As System.Windows.Forms.Button
    Friend WithEvents btnKey52 As System.Windows.Forms.Button
    Friend WithEvents btnKey31 As System.Windows.Forms.Button
    Friend WithEvents btnKey15 As System.Windows.Forms.Button
    Friend WithEvents btnKey45 As System.Windows.Forms.Button
    Friend WithEvents btnKey37 As System.Windows.Forms.Button
    Friend WithEvents btnKey2 As System.Windows.Forms.Button
    Friend WithEvents btnKey14 As System.Windows.Forms.Button
    Friend WithEvents btnKey44 As System.Windows.Forms.Button
    Friend WithEvents btnKey50 As System.Windows.Forms.Button
    Friend WithEvents btnKey3 As System.Windows.Forms.Button
    Friend WithEvents btnKey13 As System.Windows.Forms.Button
    Friend WithEvents btnKey43 As System.Windows.Forms.Button
    Friend WithEvents btnKey48 As System.Windows.Forms.Button
    Friend WithEvents btnKey4 As System.Windows.Forms.Button
    Friend WithEvents btnKey22 As System.Windows.Forms.Button
    Friend WithEvents btnKey42 As System.Windows.Forms.Button
End Class
End Namespace
