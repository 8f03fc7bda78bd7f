Namespace TordaFen
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripTBmpCap As ToolStripButton
    Friend WithEvents ToolStripVA As ToolStripButton
    Friend WithEvents ToolStripM As ToolStrip
    Friend WithEvents 設定SToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuConnect As ToolStripMenuItem
    Friend WithEvents ToolStripMenuSwitchingMode As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents 終了ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideo As ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoOutput As ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoInput As ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoEDID As ToolStripMenuItem
    Friend WithEvents ToolStripMenuVideoStatus As ToolStripMenuItem
    Friend WithEvents ToolStripMenuAudio As ToolStripMenuItem
    Friend WithEvents ToolStripMenuAudioOutput As ToolStripMenuItem
    Friend WithEvents ToolStripMenuAudioInput As ToolStripMenuItem
    Friend WithEvents ToolStripMenuMemory As ToolStripMenuItem
    Friend WithEvents ToolStripMenuCrs As ToolStripMenuItem
    Friend WithEvents ToolStripMenuCRSSave As ToolStripMenuItem
    Friend WithEvents ToolStripMenuCRSEdit As ToolStripMenuItem
    Friend WithEvents ToolStripMenuAllSettings As ToolStripMenuItem
    Friend WithEvents ToolStripMenuPower As ToolStripMenuItem
    Friend WithEvents ToolStripMenuCmd As ToolStripMenuItem
    Friend WithEvents ToolStripMenuCmdEdit As ToolStripMenuItem
    Friend WithEvents ToolStripMenuCmdLink As ToolStripMenuItem
    Friend WithEvents ToolStripMenuCmdButton As ToolStripMenuItem
    Friend WithEvents ToolStripMenuBmp As ToolStripMenuItem
    Friend WithEvents ToolStripMenuBmpSet As ToolStripMenuItem
    Friend WithEvents ToolStripMenuBmpCap As ToolStripMenuItem
    Friend WithEvents ToolStripMenuSet As ToolStripMenuItem
    Friend WithEvents ToolStripMenuIP As ToolStripMenuItem
    Friend WithEvents ToolStripMenuKey As ToolStripMenuItem
    Friend WithEvents ToolStripMenuData As ToolStripMenuItem
    Friend WithEvents ToolStripMenuBackup As ToolStripMenuItem
    Friend WithEvents ToolStripMenuRestore As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem45 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuOption As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem46 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents ToolStripMenuUserInit As ToolStripMenuItem
    Friend WithEvents ToolStripMenuUserCommon As ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents バージョン情報VToolStripMenuItem1 As ToolStripMenuItem
End Class
End Namespace
