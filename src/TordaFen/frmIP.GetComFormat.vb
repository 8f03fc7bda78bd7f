' Unpacks a port's single stored Format number into its baud-rate, data-bit, parity and stop-bit
' fields.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form
    Private Function GetComFormat(port As Integer) As tagComFormat
        GetComFormat = New tagComFormat
        Dim temp As Integer

        ' Port is 1-based, and Format packs Bps*12 + DataBit*6 + Parity*2 + StopBit; for example,
        ' 29 gives Bps 2, DataBit 0, Parity 2, StopBit 1.
        temp = Math.Floor(gPortConfigTBL(port - 1).Format / 12)
        GetComFormat.Bps = temp


        temp = Math.Floor((gPortConfigTBL(port - 1).Format Mod 12) / 6)
        GetComFormat.DataBit = temp

        temp = Math.Floor(((gPortConfigTBL(port - 1).Format Mod 12) Mod 6) / 2)
        GetComFormat.Parity = temp

        temp = ((gPortConfigTBL(port - 1).Format Mod 12) Mod 6) Mod 2
        GetComFormat.StopBit = temp
    End Function

End Class
End Namespace
