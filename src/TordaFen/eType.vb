Namespace TordaFen
''' <summary>
''' Models of frmAudioOutput. IXMETOR_804 has the A/B outputs of the 804FD; values above 100
''' belong to no model of this program.
''' </summary>
Public Enum eType
    IXMETOR_804 = IXMETOR_804FD
    IXMETOR_SHD_001 = 101
    IXMETOR_SHD_001_MR
    IXMETOR_SHD_002
    IXMETOR_SSD_001
    IXMETOR_HD_001
    IXMETOR_HD_001_MR
    IXMETOR_HD_002
    IXMETOR_SD_001
    IXMETOR_SD_002
    IXMETOR_3G_001
End Enum
End Namespace
