Namespace TordaFen
''' <summary>
''' Models of the 701AMP main/PinP output panel, which only model 26 and the S series open.
''' Values above 100 belong to no model of this program.
''' </summary>
Public Enum MachineType
    IXMETOR60 = IXMETOR_701AMP
    IXMETOR100A = 101
    IXMETOR300A
End Enum
End Namespace
