' Holds the form's controls as fields (combo boxes, labels, group boxes, a button, a picture box,
' numeric up-downs and radio buttons), together with a few private fields that keep state across
' the form's code.
Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Friend makes each control reachable from anywhere in the assembly, and WithEvents lets
    ''' methods bind to its events with Handles clauses.
    ''' </summary>
    Friend WithEvents ComboBox35 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox36 As System.Windows.Forms.ComboBox
    Friend WithEvents Label315 As System.Windows.Forms.Label
    Friend WithEvents Label316 As System.Windows.Forms.Label
    Friend WithEvents Label317 As System.Windows.Forms.Label
    Friend WithEvents GroupBox83 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label318 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label319 As System.Windows.Forms.Label
    Friend WithEvents GroupBox84 As System.Windows.Forms.GroupBox
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents ComboBox38 As System.Windows.Forms.ComboBox
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents ComboBox41 As System.Windows.Forms.ComboBox
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents ComboBox42 As System.Windows.Forms.ComboBox
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents ComboBox43 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Fields declared with Dim at class level are Private, and LoadFlag starts at 0 until code
    ''' assigns it.
    ''' </summary>
    Dim LoadFlag As Integer
    Dim wMsg As String
    Dim rMsg As String
    ''' <summary>
    ''' A Single field defaults to 0 until first assigned.
    ''' </summary>
    Dim previousValue As Single

    ''' <summary>
    ''' Both arrays are Nothing until assigned or given a size with ReDim, so indexing them earlier
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim stAspactString() As String
    Dim wResolution() As Integer

End Class
End Namespace
