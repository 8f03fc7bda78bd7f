Namespace TordaFen
''' <summary>
''' EDID dialog of types 12 and 13. It is the generic frmVideoEdid (inputs, outputs and commands
''' follow stInputMax, stOutputMax and stMachineType there), opened under its own name.
''' </summary>
Public Class frmVideoEdid700
    Inherits frmVideoEdid
End Class
End Namespace
