' Declares the controls and private state of the main panel form: a menu strip and its items,
' toolbar buttons, a timer, audio, display, cross-point and switching-mode panels, memory buttons
' 9 to 12 with their labels, and a status strip. No logic runs here, and every field starts as
' Nothing or zero, so each must be assigned before it is used.
Imports System.Threading

Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer-created components; it stays Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses can bind to their events, and
    ''' assigning a new control to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripManuTally2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuFunctionInitalize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuFunctionAssign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuParallelSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuCmdRecv2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuBmpDisp2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTBmpDisp2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuName As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update controls
    ''' directly without Invoke.
    ''' </summary>
    Friend WithEvents tmExec As System.Windows.Forms.Timer
    Friend WithEvents btnSwitchingMode As System.Windows.Forms.Button
    Friend WithEvents pnlAudio2 As System.Windows.Forms.Panel
    Friend WithEvents PnlAudio1 As System.Windows.Forms.Panel
    Friend WithEvents pnlAudio4 As System.Windows.Forms.Panel
    Friend WithEvents pnlAudio3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents pnlAudio As System.Windows.Forms.Panel
    Friend WithEvents pnlDisplay As System.Windows.Forms.Panel
    Friend WithEvents pnlCrossPoint As System.Windows.Forms.Panel
    Friend WithEvents pnlSwitchingMode As System.Windows.Forms.Panel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents 映像機能ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDisplayPowerSwitching As System.Windows.Forms.Button
    Friend WithEvents btnAudioOutputSwitching As System.Windows.Forms.Button
    Friend WithEvents btnOutputChannelSwitching As System.Windows.Forms.Button
    Friend WithEvents btnMem10 As System.Windows.Forms.Button
    Friend WithEvents lblMem10 As System.Windows.Forms.Label
    Friend WithEvents btnMem9 As System.Windows.Forms.Button
    Friend WithEvents lblMem9 As System.Windows.Forms.Label
    Friend WithEvents btnMem12 As System.Windows.Forms.Button
    Friend WithEvents lblMem12 As System.Windows.Forms.Label
    Friend WithEvents btnMem11 As System.Windows.Forms.Button
    Friend WithEvents lblMem11 As System.Windows.Forms.Label
    Friend WithEvents ToolStripTVideoFunction As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuOverlayBitmap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTOverlayBitmap As System.Windows.Forms.ToolStripButton
    Friend WithEvents FunctionAssignToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTFunctionAssignCommand As ToolStripButton

    '-------------------------------------------------------------------------------
    '	定数定義
    '-------------------------------------------------------------------------------

    Private stMsgFlag As Integer
    ''' <summary>
    ''' These flags are Integer rather than Boolean, so any nonzero value can be stored, and each
    ''' starts at 0.
    ''' </summary>
    Private LoadFlag As Integer
    Private ClentTab As Integer
    ''' <summary>
    ''' Because it is typed Object, it accepts any value, and reading its members needs a cast or
    ''' late binding.
    ''' </summary>
    Dim stContext As Object

    '2018.12.01

    Dim _tabPageManager As TabPageManager

    ''' <summary>
    ''' Both images default to Nothing, and each holds GDI+ resources that are released only when
    ''' Dispose is called on it.
    ''' </summary>
    Dim stImageA As System.Drawing.Image
    Dim stImageB As System.Drawing.Image

    Dim stheight As Integer
    Dim stpnlBGTop As Integer
    ''' <summary>
    ''' Starts at 0 when the form is constructed.
    ''' </summary>
    Dim RetryCount As Integer

    'フォームサイズ保持
    Private stSize As System.Drawing.Size
    ''' <summary>
    ''' Size is a structure, so this field keeps a copy that does not follow later changes to the
    ''' form's size.
    ''' </summary>
    Private stMinimumSize As System.Drawing.Size

    ''' <summary>
    ''' Panel_EX32 is typed PanelIXMETOR_EX32. A call through it throws NullReferenceException until an
    ''' instance is assigned.
    ''' </summary>
    Dim Panel_EX32 As PanelIXMETOR_EX32
    ''' <summary>
    ''' This field shares its name with its type and holds Nothing until an instance is assigned.
    ''' </summary>
    Dim PanelDFS_UHD As PanelDFS_UHD

End Class
End Namespace
