Namespace TordaFen
Partial Class frmCmd元
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnAscii80 As Button
    Friend WithEvents btnAscii79 As Button
    Friend WithEvents btnAscii78 As Button
    Friend WithEvents btnAscii77 As Button
    Friend WithEvents btnAscii76 As Button
    Friend WithEvents btnAscii75 As Button
    Friend WithEvents btnAscii74 As Button
    Friend WithEvents btnAscii73 As Button
    Friend WithEvents btnAscii72 As Button
    Friend WithEvents btnAscii71 As Button
    Friend WithEvents btnAscii70 As Button
    Friend WithEvents btnAscii69 As Button
    Friend WithEvents btnAscii68 As Button
    Friend WithEvents btnAscii67 As Button
    Friend WithEvents btnAscii66 As Button
    Friend WithEvents btnAscii65 As Button
    Friend WithEvents btnAscii64 As Button
    Friend WithEvents btnAscii63 As Button
    Friend WithEvents btnAscii62 As Button
    Friend WithEvents btnAscii61 As Button
    Friend WithEvents btnAscii60 As Button
    Friend WithEvents btnAscii59 As Button
    Friend WithEvents btnAscii58 As Button
    Friend WithEvents btnAscii57 As Button
    Friend WithEvents btnAscii56 As Button
    Friend WithEvents btnAscii55 As Button
    Friend WithEvents btnAscii54 As Button
    Friend WithEvents btnAscii53 As Button
    Friend WithEvents btnAscii52 As Button
    Friend WithEvents btnAscii51 As Button
    Friend WithEvents btnAscii50 As Button
    Friend WithEvents btnAscii49 As Button
    Friend WithEvents btnAscii48 As Button
    Friend WithEvents btnAscii47 As Button
    Friend WithEvents btnAscii46 As Button
    Friend WithEvents btnAscii45 As Button
    Friend WithEvents btnAscii44 As Button
    Friend WithEvents btnAscii43 As Button
    Friend WithEvents btnAscii42 As Button
    Friend WithEvents btnAscii41 As Button
    Friend WithEvents btnAscii40 As Button
    Friend WithEvents btnAscii39 As Button
    Friend WithEvents btnAscii38 As Button
    Friend WithEvents btnAscii37 As Button
    Friend WithEvents btnAscii36 As Button
    Friend WithEvents btnAscii35 As Button
End Class
End Namespace
