Namespace TordaFen
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnCmd3 As Button
    Friend WithEvents picCmd5 As PictureBox
    Friend WithEvents btnCmd4 As Button
    Friend WithEvents picCmd4 As PictureBox
    Friend WithEvents btnCmd8 As Button
    Friend WithEvents picCmd3 As PictureBox
    Friend WithEvents btnCmd6 As Button
    Friend WithEvents picCmd2 As PictureBox
    Friend WithEvents btnCmd5 As Button
    Friend WithEvents picCmd1 As PictureBox
    Friend WithEvents btnCmd7 As Button
    Friend WithEvents lblCmd9 As Label
    Friend WithEvents lblCmd1 As Label
    Friend WithEvents lblCmd8 As Label
    Friend WithEvents lblCmd2 As Label
    Friend WithEvents lblCmd7 As Label
    Friend WithEvents lblCmd3 As Label
    Friend WithEvents lblCmd6 As Label
    Friend WithEvents lblCmd4 As Label
    Friend WithEvents lblCmd5 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents pnlBG As Panel
    Friend WithEvents pnlOut1BG As Panel
    Friend WithEvents lblDisplay2 As Label
    Friend WithEvents btnDisplay2OFF As Button
    Friend WithEvents btnDisplay2ON As Button
    Friend WithEvents picDisplay2 As PictureBox
    Friend WithEvents pnlOut3BG As Panel
    Friend WithEvents pnlOut2BG As Panel
    Friend WithEvents CMCH1 As ContextMenuStrip
    Friend WithEvents 名前を付けるToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CMCH2 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents CMCH3 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents CMCH4 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents CMCH5 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents CMCH6 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents CMCH7 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents CMCH8 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents CMCH0 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem9 As ToolStripMenuItem
    Friend WithEvents CMCRS1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem10 As ToolStripMenuItem
    Friend WithEvents CMCRS2 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem11 As ToolStripMenuItem
    Friend WithEvents CMCRS3 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem12 As ToolStripMenuItem
    Friend WithEvents CMCRS4 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem13 As ToolStripMenuItem
    Friend WithEvents CMCRS5 As ContextMenuStrip
End Class
End Namespace
