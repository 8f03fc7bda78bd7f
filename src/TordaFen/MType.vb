Namespace TordaFen
''' <summary>
''' Models of frmIP: the EV members give the SCI connect lists that frmIP.TabDrawingAndLoad and
''' frmIP.SaveMe use for models 17-20, the others the 62xx models (21-24) that get the IN6 handlers,
''' NR10 the model 26 whose baud and parity lists frmIP.TabDrawingAndLoad sets.
''' </summary>
Public Enum MType
    ATL00IXMETOR8304EV = IXMETOR_701UHD
    ATL00IXMETOR8306EV = IXMETOR_702UHD
    ATL00IXMETOR8308EV = IXMETOR_801UHD
    ATL00IXMETOR8310EV = IXMETOR_802UHD
    IXMETOR8304 = IXMETOR_6203
    IXMETOR8306 = IXMETOR_6204
    IXMETOR8308 = IXMETOR_6206
    IXMETOR8310 = IXMETOR_6208
    NR10 = IXMETOR_701AMP
End Enum
End Namespace
