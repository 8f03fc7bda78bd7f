Namespace TordaFen
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnAscii67 As System.Windows.Forms.Button
    Friend WithEvents btnAscii66 As System.Windows.Forms.Button
    Friend WithEvents btnAscii65 As System.Windows.Forms.Button
    Friend WithEvents btnAscii64 As System.Windows.Forms.Button
    Friend WithEvents btnAscii63 As System.Windows.Forms.Button
    Friend WithEvents btnAscii62 As System.Windows.Forms.Button
    Friend WithEvents btnAscii61 As System.Windows.Forms.Button
    Friend WithEvents btnAscii60 As System.Windows.Forms.Button
    Friend WithEvents btnAscii59 As System.Windows.Forms.Button
    Friend WithEvents btnAscii58 As System.Windows.Forms.Button
    Friend WithEvents btnAscii57 As System.Windows.Forms.Button
    Friend WithEvents btnAscii56 As System.Windows.Forms.Button
    Friend WithEvents btnAscii55 As System.Windows.Forms.Button
    Friend WithEvents btnAscii54 As System.Windows.Forms.Button
    Friend WithEvents btnAscii53 As System.Windows.Forms.Button
    Friend WithEvents btnAscii52 As System.Windows.Forms.Button
    Friend WithEvents btnAscii51 As System.Windows.Forms.Button
    Friend WithEvents btnAscii50 As System.Windows.Forms.Button
    Friend WithEvents btnAscii49 As System.Windows.Forms.Button
    Friend WithEvents btnAscii48 As System.Windows.Forms.Button
    Friend WithEvents btnAscii47 As System.Windows.Forms.Button
    Friend WithEvents btnAscii46 As System.Windows.Forms.Button
    Friend WithEvents btnAscii45 As System.Windows.Forms.Button
    Friend WithEvents btnAscii44 As System.Windows.Forms.Button
    Friend WithEvents btnAscii43 As System.Windows.Forms.Button
    Friend WithEvents btnAscii42 As System.Windows.Forms.Button
    Friend WithEvents btnAscii41 As System.Windows.Forms.Button
    Friend WithEvents btnAscii40 As System.Windows.Forms.Button
    Friend WithEvents btnAscii39 As System.Windows.Forms.Button
    Friend WithEvents btnAscii38 As System.Windows.Forms.Button
    Friend WithEvents btnAscii37 As System.Windows.Forms.Button
    Friend WithEvents btnAscii36 As System.Windows.Forms.Button
    Friend WithEvents btnAscii35 As System.Windows.Forms.Button
    Friend WithEvents btnAscii34 As System.Windows.Forms.Button
    Friend WithEvents btnAscii33 As System.Windows.Forms.Button
    Friend WithEvents btnAscii32 As System.Windows.Forms.Button
    Friend WithEvents btnAscii31 As System.Windows.Forms.Button
    Friend WithEvents btnAscii30 As System.Windows.Forms.Button
    Friend WithEvents btnAscii29 As System.Windows.Forms.Button
    Friend WithEvents btnAscii28 As System.Windows.Forms.Button
    Friend WithEvents btnAscii27 As System.Windows.Forms.Button
    Friend WithEvents btnAscii26 As System.Windows.Forms.Button
    Friend WithEvents btnAscii25 As System.Windows.Forms.Button
    Friend WithEvents btnAscii24 As System.Windows.Forms.Button
    Friend WithEvents btnAscii23 As System.Windows.Forms.Button
    Friend WithEvents btnAscii22 As System.Windows.Forms.Button
End Class
End Namespace
