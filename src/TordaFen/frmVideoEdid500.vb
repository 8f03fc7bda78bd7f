Namespace TordaFen
''' <summary>
''' EDID dialog of types 14 and 15. It is the generic frmVideoEdid (inputs, outputs and commands
''' follow stInputMax, stOutputMax and stMachineType there), opened under its own name.
''' </summary>
Public Class frmVideoEdid500
    Inherits frmVideoEdid
End Class
End Namespace
