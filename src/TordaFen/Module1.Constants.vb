Namespace TordaFen
Partial Module Module1
    ' gStatus.InWearing: board of a group of four inputs, as InputBoard (1 digital, 2 analog).
    Public Const INPUT_DIGITAL = 1
    Public Const INPUT_ANALOG = 2

    ' Model numbers of frmIP.LoadMe, as frmIP's TabDrawingAndLoad, SaveMe and SendMe pieces branch on
    ' them for the same ports and tabs.
    Public Const MACHINE_TYPE_IXMETOR804FD = IXMETOR_804FD
    Public Const MACHINE_TYPE_IXMETOR200 = IXMETOR_801UHD
    Public Const MACHINE_TYPE_IXMETOR300 = IXMETOR_802UHD
    Public Const MACHINE_TYPE_IXMETOR500S = IXMETOR_6203
    Public Const MACHINE_TYPE_IXMETOR700S = IXMETOR_6204
    Public Const MACHINE_TYPE_IXMETOR900S = IXMETOR_6206
    Public Const MACHINE_TYPE_IXMETOR1600S = IXMETOR_6208
    Public Const MACHINE_TYPE_HDBaseT_CONVERTER = IXMETOR_701AMP

    ' stIXMETOR804FDOpt: frmIP's TabDrawingAndLoad, SaveMe and SendMe pieces add ports 9-10 above 0
    ' and ports 11-12 above 2.
    Public Const IXMETOR804FD_OPT_PASS = 0
    Public Const IXMETOR804FD_OPT_KEY = 2

    ' OutBSCIConnect as sent with @SCD: the combo index for models 12-18 (1P2P, 3P4P, 5P6P).
    Public Const SCI_CONNECT_1P2P = 0
    Public Const SCI_CONNECT_3P4P = 1
    Public Const SCI_CONNECT_5P6P = 2
    Public Const SCI_CONNECT_7P8P = 3

    Public Const cStatusStripWaitTime3000 = 3000
End Module
End Namespace
