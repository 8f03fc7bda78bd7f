' Holds the form's lookup tables and releases its designer components on disposal. stBox and
' stSpeekers index the speaker controls by input, wEdidNo maps EDID combo positions to codes, and
' stDefSpeakers holds default speaker layouts.
Namespace TordaFen
Partial Public Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    Dim stCounter As Integer = 1
    Dim stBox(8, 10) As System.Windows.Forms.CheckBox
    Dim stSpeekers(8) As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Seventeen slots (0-16), which is the longest list SetEDID builds. Unused slots keep 0, which
    ''' GetEDID never reaches because index 0 always holds code 0.
    ''' </summary>
    Dim wEdidNo() As Integer = New Integer(16) {}
    Dim stDefSpeakers(8, 10) As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the designer created no components, so the check avoids a
            ' null call; the base Dispose still runs in Finally if this throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
