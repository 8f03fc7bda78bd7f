Namespace TordaFen
Partial Module Module1
    ''' <summary>
    ''' Model numbers as stMachineType holds them. Members without a model constant of their own
    ''' take the model whose branch they guard: the 21..24 members page outputs 5-8 and open
    ''' CombinationVideoForm, the 17..24 members are the frmVideoInput2 UHD and 62xx groups,
    ''' IXMETOR_701 opens the EX32 name dialog. Values above 100 belong to no model of this program.
    ''' </summary>
    Public Enum MACHINE_TYPE
        MED_IXMETOR201WX = IXMETOR_804FD
        IXMETOR_701 = IXMETOR_EX32
        IXMETOR7416 = IXMETOR_701UHD
        IXMETOR7420 = IXMETOR_702UHD
        IXMETOR801UHD = IXMETOR_801UHD
        IXMETOR802UHD = IXMETOR_802UHD
        IXMETOR7208 = IXMETOR_6203
        IXMETOR7216 = IXMETOR_6204
        IXMETOR7220 = IXMETOR_6206
        IXMETOR6208 = IXMETOR_6208
        IXMETOR_801 = IXMETOR_6203
        IXMETOR_801A = IXMETOR_6204
        MGP_72_40 = IXMETOR_6206
        MGP_72_41 = IXMETOR_6208
        IXMETOR_701A = IXMETOR_701AMP
        IXMETOR_701AMP_V2A = IXMETOR_701AMP
        MACHINE_MOS_133 = 101
        MACHINE_MOS_247
        MACHINE_LMD_3282
        MACHINE_LMD_4042
    End Enum
End Module
End Namespace
