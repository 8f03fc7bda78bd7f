Namespace TordaFen
''' <summary>
''' Models of frmCmd元's control-code check. None is a model of this program (values above 100).
''' </summary>
Public Enum EMachine
    MS65B = 101
    MS65B12
    MD65B12
    MD65B126
    MS65B126
    SD040E_D
    SD046E_D
    SA130E_D
    SA135E_D
    MD121CT
    MM121CT
    MM121CT_D
    MM135CT
    MMC1200
    MDX
End Enum
End Namespace
