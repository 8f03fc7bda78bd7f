Namespace TordaFen
''' <summary>
''' Models of frmVideoOutput's resolution, switching and CEC lists (named apart from the String
''' Module1.MachineName). Values above 100 belong to no model of this program; IXMETOR700ULTRA
''' and IXMETOR500DVI bound the one Case range.
''' </summary>
Public Enum MACHINENAME_TYPE
    IXMETOR502 = IXMETOR_502
    IXMETOR700ULTRA = 101
    IXMETOR500DVI
    IXMETOR500S
    IXMETOR700S
    IXMETOR808S
    IXMETOR304SDI
    IXMETOR808X
    IXMETOR301SDI
    XDIPRO
    GE2
    GE3
    GE4
    IXMETOR202SDI
    IXMETOR1600AV
    IXMETOR304V
    IXMETOR302V
End Enum
End Namespace
