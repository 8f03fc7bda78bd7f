Namespace TELVATO
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip

End Class
End Namespace
