Namespace TELVATO
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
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
    Friend WithEvents ToolStripTBmpCap As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripVA As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripV As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripA As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents 設定SToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuConnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuSwitchingMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoEDID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuAudio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuAudioOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuAudioInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuMemory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuCrs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuCRSSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuCRSEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuAllSettings As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
