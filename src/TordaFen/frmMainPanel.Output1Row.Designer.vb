Namespace TordaFen
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlDisplay4 As System.Windows.Forms.Panel
    Friend WithEvents btnDisplay4ON As System.Windows.Forms.Button
    Friend WithEvents lblDisplay4 As System.Windows.Forms.Label
    Friend WithEvents btnDisplay4OFF As System.Windows.Forms.Button
    Friend WithEvents picDisplay4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCH9Out3 As System.Windows.Forms.Label
    Friend WithEvents btnOut3Ch9 As System.Windows.Forms.Button
    Friend WithEvents picACh19Out3 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh19Out3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCH9Out2 As System.Windows.Forms.Label
    Friend WithEvents btnOut2Ch9 As System.Windows.Forms.Button
    Friend WithEvents picACh19Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh19Out2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCH9Out1 As System.Windows.Forms.Label
    Friend WithEvents btnOut1Ch9 As System.Windows.Forms.Button
    Friend WithEvents picACh19Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh19Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh15Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOut1OFF As System.Windows.Forms.Button
    Friend WithEvents btnOut1Ch2 As System.Windows.Forms.Button
    Friend WithEvents btnOut1Ch3 As System.Windows.Forms.Button
    Friend WithEvents lblCHOffOut1 As System.Windows.Forms.Label
    Friend WithEvents btnOut1Ch1 As System.Windows.Forms.Button
    Friend WithEvents lblCH8Out1 As System.Windows.Forms.Label
    Friend WithEvents btnOut1Ch4 As System.Windows.Forms.Button
    Friend WithEvents lblCH7Out1 As System.Windows.Forms.Label
    Friend WithEvents btnOut1Ch5 As System.Windows.Forms.Button
    Friend WithEvents lblCH6Out1 As System.Windows.Forms.Label
    Friend WithEvents btnOut1Ch6 As System.Windows.Forms.Button
    Friend WithEvents lblCH5Out1 As System.Windows.Forms.Label
    Friend WithEvents btnOut1Ch7 As System.Windows.Forms.Button
    Friend WithEvents lblCH4Out1 As System.Windows.Forms.Label
    Friend WithEvents btnOut1Ch8 As System.Windows.Forms.Button
    Friend WithEvents lblCH3Out1 As System.Windows.Forms.Label
    Friend WithEvents picVCh11Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCH2Out1 As System.Windows.Forms.Label
    Friend WithEvents picACh11Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCH1Out1 As System.Windows.Forms.Label
    Friend WithEvents picVCh12Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picAChOFFOut1 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh12Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVChOFFOut1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh13Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh18Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh13Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh18Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh14Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh17Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh14Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh17Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh16Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picACh15Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh16Out1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlOut4BG As System.Windows.Forms.Panel
    Friend WithEvents lblCH9Out4 As System.Windows.Forms.Label
    Friend WithEvents btnOut4Ch9 As System.Windows.Forms.Button
    Friend WithEvents picACh19Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents picVCh19Out4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCH3Out4 As System.Windows.Forms.Label
    Friend WithEvents btnOut4Ch5 As System.Windows.Forms.Button
    Friend WithEvents lblCHOffOut4 As System.Windows.Forms.Label

End Class
End Namespace
