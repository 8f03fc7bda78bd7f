Namespace TELVATO
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnMute1 As System.Windows.Forms.Button
    Friend WithEvents trkBarOut1 As System.Windows.Forms.TrackBar
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 名称設定NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 基本設定CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblAudio As System.Windows.Forms.Label
    Friend WithEvents picDefV As System.Windows.Forms.PictureBox
    Friend WithEvents picDefA As System.Windows.Forms.PictureBox
    Friend WithEvents lblVideo As System.Windows.Forms.Label
    Friend WithEvents データ読込ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents データ書込ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDisplay1ON As System.Windows.Forms.Button
    Friend WithEvents btnDisplay1OFF As System.Windows.Forms.Button
    Friend WithEvents pnlDisplay1 As System.Windows.Forms.Panel
    Friend WithEvents picDisplay1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSwitchingMode As System.Windows.Forms.Label
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents lblNameOut1 As System.Windows.Forms.Label
    Friend WithEvents btnMute3 As System.Windows.Forms.Button
    Friend WithEvents lblNameOut3 As System.Windows.Forms.Label
    Friend WithEvents trkBarOut3 As System.Windows.Forms.TrackBar
    Friend WithEvents lblOut3 As System.Windows.Forms.Label
    Friend WithEvents btnMute2 As System.Windows.Forms.Button
    Friend WithEvents lblNameOut2 As System.Windows.Forms.Label
    Friend WithEvents trkBarOut2 As System.Windows.Forms.TrackBar
    Friend WithEvents lblOut2 As System.Windows.Forms.Label
    Friend WithEvents picMute1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCHOffOut2 As System.Windows.Forms.Label
    Friend WithEvents lblCH8Out2 As System.Windows.Forms.Label
    Friend WithEvents lblCH7Out2 As System.Windows.Forms.Label
    Friend WithEvents lblCH6Out2 As System.Windows.Forms.Label
    Friend WithEvents lblCH5Out2 As System.Windows.Forms.Label
    Friend WithEvents lblCH4Out2 As System.Windows.Forms.Label
    Friend WithEvents lblCH3Out2 As System.Windows.Forms.Label
    Friend WithEvents lblCH2Out2 As System.Windows.Forms.Label
    Friend WithEvents lblCH1Out2 As System.Windows.Forms.Label
    Friend WithEvents picACh1OFFOut2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh1OFFOut2 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh18Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh18Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh17Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh17Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh16Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh16Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh15Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh15Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh14Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh14Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh13Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh13Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh12Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh12Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh11Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh11Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOut2Ch8 As System.Windows.Forms.Button
    Friend WithEvents btnOut2Ch7 As System.Windows.Forms.Button
    Friend WithEvents btnOut2Ch6 As System.Windows.Forms.Button
    Friend WithEvents btnOut2Ch5 As System.Windows.Forms.Button
    Friend WithEvents btnOut2Ch4 As System.Windows.Forms.Button
    Friend WithEvents btnOut2Ch1 As System.Windows.Forms.Button
    Friend WithEvents btnOut2Ch3 As System.Windows.Forms.Button
    Friend WithEvents btnOut2Ch2 As System.Windows.Forms.Button
    Friend WithEvents btnOut2OFF As System.Windows.Forms.Button

End Class
End Namespace
