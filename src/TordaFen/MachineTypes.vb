Namespace TordaFen
''' <summary>
''' Models of frmVideoOutput's output-mode channel numbers. None is a model of this program
''' (values above 100).
''' </summary>
Public Enum MachineTypes
    HD4X29 = 101
    HD4X29S
    rHD4X29
    rHD4X29S
End Enum
End Namespace
