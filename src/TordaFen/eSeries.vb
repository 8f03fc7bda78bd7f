Namespace TordaFen
''' <summary>
''' Models of frmVideoTiming. Values above 100 belong to no model of this program.
''' </summary>
Public Enum eSeries
    IXMETOR801UHD = IXMETOR_801UHD
    IXMETOR301UHD = 101
    IXMETOR501SS
    IXMETOR701SS
    IXMETOR501UHD
    IXMETOR200
    IXMETOR441
    IXMETOR442
    IXMETOR441IP
    IXMETOR442IP
    IXMETOR441IPA
    IXMETOR442IPA
    IXMETOR431
    IXMETOR432
    IXMETOR881S
    IXMETOR882S
    IXMETOR421K
    IXMETOR281K
    IXMETOR422K
    IXMETOR282K
End Enum
End Namespace
