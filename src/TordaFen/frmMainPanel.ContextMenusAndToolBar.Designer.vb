Namespace TordaFen
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents CMAudio1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMAudio3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMAudio4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMAudio2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMMEM1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMMEM6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMMEM5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMMEM7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMMEM2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMMEM4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMMEM8 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMMEM3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmMsg As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents ToolStripTConnect As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTVideoOutput As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTVideoInput As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTVideoEdid As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTVideoStatus As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTAudioOutput As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTAudioInput As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTCrsSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTCrsEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTAllSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTPower As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTCmdEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTCmdRecv As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTCmdLink As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTCmdButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTFunctionAssign As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTFunctionAssignInit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTParallelInput As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTBmpEdit As System.Windows.Forms.ToolStripButton
End Class
End Namespace
