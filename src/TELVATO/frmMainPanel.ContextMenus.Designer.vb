Namespace TELVATO
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents picCmd1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCmd7 As System.Windows.Forms.Button
    Friend WithEvents lblCmd9 As System.Windows.Forms.Label
    Friend WithEvents lblCmd1 As System.Windows.Forms.Label
    Friend WithEvents lblCmd8 As System.Windows.Forms.Label
    Friend WithEvents lblCmd2 As System.Windows.Forms.Label
    Friend WithEvents lblCmd7 As System.Windows.Forms.Label
    Friend WithEvents lblCmd3 As System.Windows.Forms.Label
    Friend WithEvents lblCmd6 As System.Windows.Forms.Label
    Friend WithEvents lblCmd4 As System.Windows.Forms.Label
    Friend WithEvents lblCmd5 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents pnlBG As System.Windows.Forms.Panel
    Friend WithEvents pnlOut1BG As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents btnDisplay2OFF As System.Windows.Forms.Button
    Friend WithEvents btnDisplay2ON As System.Windows.Forms.Button
    Friend WithEvents picDisplay2 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlOut3BG As System.Windows.Forms.Panel
    Friend WithEvents pnlOut2BG As System.Windows.Forms.Panel
    Friend WithEvents CMCH1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 名前を付けるToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCH2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCH3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCH4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCH5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCH6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCH7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCH8 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCH0 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCRS1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCRS2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCRS3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCRS4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCRS5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCRS6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCRS7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCRS8 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCMD1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCMD2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCMD3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
