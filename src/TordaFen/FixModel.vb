Namespace TordaFen
''' <summary>
''' Models of frmCmd元's CC rows. None is a model of this program (values above 100).
''' </summary>
Public Enum FixModel
    SFD215 = 101
    SFD220
    SFD222V
    SFD222W
    SNH820A
    SNH820B
    SNH822
    SNH870
    SNH82F
End Enum
End Namespace
