' Holds one part of a partial Windows Forms window class. It declares the form's controls and a
' few private state fields, and it contains no logic of its own. The compiler joins every Partial
' declaration of frmMainPanel into one class, so these fields are shared by all of its parts.
' Because the controls are declared WithEvents, any method in the class that names one of them in
' a Handles clause is attached when the field is assigned and detached when it is replaced.
Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each ContextMenuStrip here is declared next to one ToolStripMenuItem. The pairing is only in
    ''' the declarations: an item joins a menu only when it is added to that strip's Items
    ''' collection.
    ''' </summary>
    Friend WithEvents CMCMD4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCMD5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCMD6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCMD7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCMD8 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCMD9 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMOUT1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMOUT2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMOUT3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Until one of these WithEvents fields is assigned, it is Nothing and no handler is wired to
    ''' it. Any code that touches it before then gets a NullReferenceException.
    ''' </summary>
    Friend WithEvents trkBarOut4 As System.Windows.Forms.TrackBar
    Friend WithEvents picMute4 As System.Windows.Forms.PictureBox
    Friend WithEvents btnMute4 As System.Windows.Forms.Button
    Friend WithEvents lblNameOut4 As System.Windows.Forms.Label
    Friend WithEvents lblOut4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The tab page shows only after it is added to a TabControl's TabPages collection. Declaring
    ''' it does not place it anywhere.
    ''' </summary>
    Friend WithEvents Tab1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The buttons are declared out of numeric order, but this has no effect on layout or tab
    ''' order. Those come from the Location and TabIndex properties.
    ''' </summary>
    Friend WithEvents btnCrs1 As System.Windows.Forms.Button
    Friend WithEvents btnCrs2 As System.Windows.Forms.Button
    Friend WithEvents btnCrs3 As System.Windows.Forms.Button
    Friend WithEvents btnCrs4 As System.Windows.Forms.Button
    Friend WithEvents btnCrs8 As System.Windows.Forms.Button
    Friend WithEvents btnCrs6 As System.Windows.Forms.Button
    Friend WithEvents btnCrs5 As System.Windows.Forms.Button
    Friend WithEvents btnCrs7 As System.Windows.Forms.Button
    Friend WithEvents lblCrs1 As System.Windows.Forms.Label
    Friend WithEvents lblCrs8 As System.Windows.Forms.Label
    Friend WithEvents lblCrs2 As System.Windows.Forms.Label
    Friend WithEvents lblCrs7 As System.Windows.Forms.Label
    Friend WithEvents lblCrs3 As System.Windows.Forms.Label
    Friend WithEvents lblCrs6 As System.Windows.Forms.Label
    Friend WithEvents lblCrs4 As System.Windows.Forms.Label
    Friend WithEvents lblCrs5 As System.Windows.Forms.Label
    Friend WithEvents pnlDisplay4 As System.Windows.Forms.Panel
    Friend WithEvents btnDisplay4ON As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnDisplay4OFF As System.Windows.Forms.Button
    Friend WithEvents picDisplay4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCH9Out3 As System.Windows.Forms.Label
    Friend WithEvents btnOut3Ch9 As System.Windows.Forms.Button
    Friend WithEvents picACh19Out3 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh19Out3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCH9Out2 As System.Windows.Forms.Label
    Friend WithEvents btnOut2Ch9 As System.Windows.Forms.Button
    Friend WithEvents picACh19Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh19Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCH9Out1 As System.Windows.Forms.Label
    Friend WithEvents btnOut1Ch9 As System.Windows.Forms.Button
    Friend WithEvents picACh19Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh19Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh15Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOut1OFF As System.Windows.Forms.Button
    Friend WithEvents btnOut1Ch2 As System.Windows.Forms.Button
    ''' <summary>
    ''' These are menu entries only. Nothing in this declaration links them to MenuStrip1 or to any
    ''' command, so each one is wired by its own Handles clause or Click subscription.
    ''' </summary>
    Friend WithEvents ToolStripMenuPower As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuCmd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuCmdEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuCmdLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuCmdButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuBmp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuBmpSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuBmpCap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuIP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuKey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuUserInit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuUserCommon As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Visual Basic accepts these Unicode identifiers as they stand. Any Handles clause or
    ''' reference must spell them exactly, with no ASCII substitute.
    ''' </summary>
    Friend WithEvents ヘルプHToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報VToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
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
    ''' A Windows Forms Timer raises Tick on the UI thread and only while Enabled is True. A Tick
    ''' handler can therefore touch the controls above directly, but a long handler blocks the form.
    ''' </summary>
    Friend WithEvents tmExec As System.Windows.Forms.Timer

#Region "変数及び定数"
    ''' <summary>
    ''' Being Public Const, this value is fixed at compile time and can be read by other classes as
    ''' frmMainPanel.TRACKBAR_OFFSET. Code in another assembly that reads it keeps the old value
    ''' until it is rebuilt.
    ''' </summary>
    Public Const TRACKBAR_OFFSET As Integer = 60

    ''' <summary>
    ''' These Integer fields start at 0 when the form is constructed. Any code that tests them sees
    ''' 0 until something assigns them.
    ''' </summary>
    Private stMsgFlag As Integer
    Private LoadFlag As Integer
    Private ClentTab As Integer

    ''' <summary>
    ''' Declared As Object, this field accepts any reference and starts as Nothing. Typed use needs
    ''' a cast, and a wrong cast throws InvalidCastException.
    ''' </summary>
    Private stContext As Object

    ''' <summary>
    ''' The array is Nothing until it is sized with ReDim or assigned. Indexing it before then
    ''' throws a NullReferenceException, and an index past its upper bound throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private wDisplayOutputFlag() As Boolean

    'タブ管理クラス
    Private _tabPageManager As TabPageManager

    ''' <summary>
    ''' Image implements IDisposable. Replacing either field without disposing the old image leaves
    ''' its GDI+ resources held until finalization.
    ''' </summary>
    Private stImageA As Image
    Private stImageB As Image

    'COM-Port Retry 
    Private RetryCount As Integer

#End Region
End Class
End Namespace
