' Declares the designer-managed fields of a Windows Forms window: video-output check boxes and
' text boxes, labels, two custom naming panels, and an integer load flag.
Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmName
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses, and Friend exposes
    ''' them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents chkVideo2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblVideoOut3 As System.Windows.Forms.Label
    Friend WithEvents txVOut3Up As System.Windows.Forms.TextBox
    Friend WithEvents txVOut2Up As System.Windows.Forms.TextBox
    Friend WithEvents txVOut4Up As System.Windows.Forms.TextBox
    Friend WithEvents chkVideo4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two panels are types from the TordaFen namespace, not standard Windows Forms controls.
    ''' </summary>
    Friend WithEvents PanelAudioOutputNameIXMETOR6208 As TordaFen.PanelAudioOutputName
    Friend WithEvents PanelNamePresetMemory1 As TordaFen.PanelNamePresetMemory

    Private LoadFlag As Integer
End Class
End Namespace
