Namespace TordaFen
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem14 As ToolStripMenuItem
    Friend WithEvents CMCRS6 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem15 As ToolStripMenuItem
    Friend WithEvents CMCRS7 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem16 As ToolStripMenuItem
    Friend WithEvents CMCRS8 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem17 As ToolStripMenuItem
    Friend WithEvents CMCMD1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem18 As ToolStripMenuItem
    Friend WithEvents CMCMD2 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem19 As ToolStripMenuItem
    Friend WithEvents CMCMD3 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem20 As ToolStripMenuItem
    Friend WithEvents CMCMD4 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem21 As ToolStripMenuItem
    Friend WithEvents CMCMD5 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem22 As ToolStripMenuItem
    Friend WithEvents CMCMD6 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem23 As ToolStripMenuItem
    Friend WithEvents CMCMD7 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem24 As ToolStripMenuItem
    Friend WithEvents CMCMD8 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem25 As ToolStripMenuItem
    Friend WithEvents CMCMD9 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem26 As ToolStripMenuItem
    Friend WithEvents CMOUT1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem27 As ToolStripMenuItem
    Friend WithEvents CMOUT2 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem28 As ToolStripMenuItem
    Friend WithEvents CMOUT3 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem29 As ToolStripMenuItem
    Friend WithEvents trkBarOut4 As TrackBar
    Friend WithEvents picMute4 As PictureBox
    Friend WithEvents btnMute4 As Button
    Friend WithEvents lblNameOut4 As Label
    Friend WithEvents lblOut4 As Label
    Friend WithEvents Tab1 As TabPage
    Friend WithEvents btnCrs1 As Button
    Friend WithEvents btnCrs2 As Button
    Friend WithEvents btnCrs3 As Button
    Friend WithEvents btnCrs4 As Button
    Friend WithEvents btnCrs8 As Button
    Friend WithEvents btnCrs6 As Button
    Friend WithEvents btnCrs5 As Button
    Friend WithEvents btnCrs7 As Button
    Friend WithEvents lblCrs1 As Label
    Friend WithEvents lblCrs8 As Label
    Friend WithEvents lblCrs2 As Label
    Friend WithEvents lblCrs7 As Label
    Friend WithEvents lblCrs3 As Label
    Friend WithEvents lblCrs6 As Label
    Friend WithEvents lblCrs4 As Label
    Friend WithEvents lblCrs5 As Label
End Class
End Namespace
