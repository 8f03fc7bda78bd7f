' Declares the controls of an audio output settings form: mostly paired labels and combo boxes,
' plus one numeric up-down box, a group box and a panel. It also holds form-level fields for
' sampling frequencies, a load flag and a message string.
Imports System.IO.Ports
Imports System.Drawing.Text
Imports System.Threading.Thread
Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAudioOutput
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach these controls, and lets methods
    ''' with a Handles clause receive their events.
    ''' </summary>
    Friend WithEvents cmbDigitalOutput12 As ComboBox
    Friend WithEvents numLipSync12 As NumericUpDown
    Friend WithEvents Label57 As Label
    Friend WithEvents cmbMultiAudio12 As ComboBox
    Friend WithEvents Label58 As Label
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents cmbSpeeker12 As ComboBox
    Friend WithEvents Label59 As Label
    Friend WithEvents cmdTestTone12 As ComboBox
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents cmbOutputConnector12 As ComboBox
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents cmbSamplingFreq12 As ComboBox
    Friend WithEvents lblAnalogOutput As Label
    Friend WithEvents cmbAnalogOutput As ComboBox
    Friend WithEvents PanelAnalogOutput As Panel

    ''' <summary>
    ''' Visual Basic bounds give the upper index, so this array has eight elements, indexes 0
    ''' through 7.
    ''' </summary>
    Dim wSamplingFreq(7) As Integer
    ''' <summary>
    ''' Dim at class level makes these fields private to the form.
    ''' </summary>
    Dim LoadFlag As Integer
    Dim wMsg As String
End Class
End Namespace
