Namespace TordaFen
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnMute1 As Button
    Friend WithEvents trkBarOut1 As TrackBar
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents 名称設定NToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 基本設定CToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 終了XToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lblAudio As Label
    Friend WithEvents picDefV As PictureBox
    Friend WithEvents picDefA As PictureBox
    Friend WithEvents lblVideo As Label
    Friend WithEvents データ読込ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents データ書込ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents バージョン情報VToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnDisplay1ON As Button
    Friend WithEvents btnDisplay1OFF As Button
    Friend WithEvents pnlDisplay1 As Panel
    Friend WithEvents picDisplay1 As PictureBox
    Friend WithEvents lblSwitchingMode As Label
    Friend WithEvents lblOut1 As Label
    Friend WithEvents lblNameOut1 As Label
    Friend WithEvents btnMute3 As Button
    Friend WithEvents lblNameOut3 As Label
    Friend WithEvents trkBarOut3 As TrackBar
    Friend WithEvents lblOut3 As Label
    Friend WithEvents btnMute2 As Button
    Friend WithEvents lblNameOut2 As Label
    Friend WithEvents trkBarOut2 As TrackBar
    Friend WithEvents lblOut2 As Label
    Friend WithEvents picMute1 As PictureBox
    Friend WithEvents lblCHOffOut2 As Label
    Friend WithEvents lblCH8Out2 As Label
    Friend WithEvents lblCH7Out2 As Label
    Friend WithEvents lblCH6Out2 As Label
    Friend WithEvents lblCH5Out2 As Label
    Friend WithEvents lblCH4Out2 As Label
    Friend WithEvents lblCH3Out2 As Label
    Friend WithEvents lblCH2Out2 As Label
    Friend WithEvents lblCH1Out2 As Label
    Friend WithEvents picAChOFFOut2 As PictureBox
    Friend WithEvents picVChOFFOut2 As PictureBox
    Friend WithEvents picACh18Out2 As PictureBox
    Friend WithEvents picVCh18Out2 As PictureBox
    Friend WithEvents picACh17Out2 As PictureBox
    Friend WithEvents picVCh17Out2 As PictureBox
    Friend WithEvents picACh16Out2 As PictureBox
    Friend WithEvents picVCh16Out2 As PictureBox
    Friend WithEvents picACh15Out2 As PictureBox
    Friend WithEvents picVCh15Out2 As PictureBox
    Friend WithEvents picACh14Out2 As PictureBox
    Friend WithEvents picVCh14Out2 As PictureBox
    Friend WithEvents picACh13Out2 As PictureBox
    Friend WithEvents picVCh13Out2 As PictureBox
    Friend WithEvents picACh12Out2 As PictureBox
    Friend WithEvents picVCh12Out2 As PictureBox
    Friend WithEvents picACh11Out2 As PictureBox
    Friend WithEvents picVCh11Out2 As PictureBox
    Friend WithEvents btnOut2Ch8 As Button
    Friend WithEvents btnOut2Ch7 As Button
    Friend WithEvents btnOut2Ch6 As Button
    Friend WithEvents btnOut2Ch5 As Button
End Class
End Namespace
