Namespace TordaFen
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnOut4OFF As System.Windows.Forms.Button
    Friend WithEvents lblCH8Out4 As System.Windows.Forms.Label
    Friend WithEvents btnOut4Ch2 As System.Windows.Forms.Button
    Friend WithEvents lblCH7Out4 As System.Windows.Forms.Label
    Friend WithEvents btnOut4Ch3 As System.Windows.Forms.Button
    Friend WithEvents lblCH6Out4 As System.Windows.Forms.Label
    Friend WithEvents btnOut4Ch1 As System.Windows.Forms.Button
    Friend WithEvents lblCH5Out4 As System.Windows.Forms.Label
    Friend WithEvents btnOut4Ch4 As System.Windows.Forms.Button
    Friend WithEvents lblCH4Out4 As System.Windows.Forms.Label
    Friend WithEvents btnOut4Ch6 As System.Windows.Forms.Button
    Friend WithEvents btnOut4Ch7 As System.Windows.Forms.Button
    Friend WithEvents lblCH2Out4 As System.Windows.Forms.Label
    Friend WithEvents btnOut4Ch8 As System.Windows.Forms.Button
    Friend WithEvents lblCH1Out4 As System.Windows.Forms.Label
    Friend WithEvents picVCh11Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picAChOFFOut4 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh11Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picVChOFFOut4 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh12Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh18Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh12Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh18Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh13Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh17Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh13Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh17Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh14Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh16Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh14Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh16Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh15Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh15Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOut4Name As System.Windows.Forms.Label
    Friend WithEvents lblOut3Name As System.Windows.Forms.Label
    Friend WithEvents btnCrs9 As System.Windows.Forms.Button
    Friend WithEvents lblCrs9 As System.Windows.Forms.Label
    Friend WithEvents CMCRS9 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMOUT4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMCH9 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tab2 As System.Windows.Forms.TabPage
    Friend WithEvents btnMem1 As System.Windows.Forms.Button
    Friend WithEvents btnMem2 As System.Windows.Forms.Button
    Friend WithEvents btnMem3 As System.Windows.Forms.Button
    Friend WithEvents btnMem4 As System.Windows.Forms.Button
    Friend WithEvents btnMem8 As System.Windows.Forms.Button
    Friend WithEvents btnMem6 As System.Windows.Forms.Button
    Friend WithEvents btnMem5 As System.Windows.Forms.Button
    Friend WithEvents btnMem7 As System.Windows.Forms.Button
    Friend WithEvents lblMem1 As System.Windows.Forms.Label
    Friend WithEvents lblMem8 As System.Windows.Forms.Label
    Friend WithEvents lblMem2 As System.Windows.Forms.Label
    Friend WithEvents lblMem7 As System.Windows.Forms.Label
    Friend WithEvents lblMem3 As System.Windows.Forms.Label
    Friend WithEvents lblMem6 As System.Windows.Forms.Label
    Friend WithEvents lblMem4 As System.Windows.Forms.Label
    Friend WithEvents lblMem5 As System.Windows.Forms.Label
End Class
End Namespace
