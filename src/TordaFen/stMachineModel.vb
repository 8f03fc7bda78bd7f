Namespace TordaFen
''' <summary>
''' Models with five CEC inputs. Neither is a model of this program (values above 100).
''' </summary>
Public Enum stMachineModel
    MVPS2_8MDGv3_XX = 101
    MVPS2_8GMDGv3_XX
End Enum
End Namespace
