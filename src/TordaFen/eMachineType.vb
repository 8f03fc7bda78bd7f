Namespace TordaFen
''' <summary>
''' Models of frmCmdTally's command and tally read-out. Values above 100 belong to no model of
''' this program.
''' </summary>
Public Enum eMachineType
    EX32 = IXMETOR_EX32
    IXMETOR501 = IXMETOR_501
    MSDISO = 101
    IXMETOR
    IXMETOR508UHD
    IXMETOR2800
    IXMETOR2800UHD
    IXMETOR4808
    IXMETOR4814
    IXMETOR4808UHD
    IXMETOR4814UHD
    EX4
    EX8
    EX4UHD
    EX8UHD
    IXMETOR1610
    IXMETOR2410
    IXMETOR4810
    IXMETOR4810UHD
    IXMETOR401
    IXMETOR401UHD
    IXMETOR402
    IXMETOR402UHD
End Enum
End Namespace
