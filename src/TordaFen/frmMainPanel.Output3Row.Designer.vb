Namespace TordaFen
Partial Class frmMainPanel
    Inherits System.Windows.Forms.Form


    Friend WithEvents btnOut2Ch4 As Button
    Friend WithEvents btnOut2Ch1 As Button
    Friend WithEvents btnOut2Ch3 As Button
    Friend WithEvents btnOut2Ch2 As Button
    Friend WithEvents btnOut2OFF As Button
    Friend WithEvents lblCHOffOut3 As Label
    Friend WithEvents lblCH8Out3 As Label
    Friend WithEvents lblCH7Out3 As Label
    Friend WithEvents lblCH6Out3 As Label
    Friend WithEvents lblCH5Out3 As Label
    Friend WithEvents lblCH4Out3 As Label
    Friend WithEvents lblCH3Out3 As Label
    Friend WithEvents lblCH2Out3 As Label
    Friend WithEvents lblCH1Out3 As Label
    Friend WithEvents picAChOFFOut3 As PictureBox
    Friend WithEvents picVChOFFOut3 As PictureBox
    Friend WithEvents picACh18Out3 As PictureBox
    Friend WithEvents picVCh18Out3 As PictureBox
    Friend WithEvents picACh17Out3 As PictureBox
    Friend WithEvents picVCh17Out3 As PictureBox
    Friend WithEvents picACh16Out3 As PictureBox
    Friend WithEvents picVCh16Out3 As PictureBox
    Friend WithEvents picACh15Out3 As PictureBox
    Friend WithEvents picVCh15Out3 As PictureBox
    Friend WithEvents picACh14Out3 As PictureBox
    Friend WithEvents picVCh14Out3 As PictureBox
    Friend WithEvents picACh13Out3 As PictureBox
    Friend WithEvents picVCh13Out3 As PictureBox
    Friend WithEvents picACh12Out3 As PictureBox
    Friend WithEvents picVCh12Out3 As PictureBox
    Friend WithEvents picACh11Out3 As PictureBox
    Friend WithEvents picVCh11Out3 As PictureBox
    Friend WithEvents btnOut3Ch8 As Button
    Friend WithEvents btnOut3Ch7 As Button
    Friend WithEvents btnOut3Ch6 As Button
    Friend WithEvents btnOut3Ch5 As Button
    Friend WithEvents btnOut3Ch4 As Button
    Friend WithEvents btnOut3Ch1 As Button
    Friend WithEvents btnOut3Ch3 As Button
    Friend WithEvents btnOut3Ch2 As Button
    Friend WithEvents btnOut3OFF As Button
    Friend WithEvents pnlDisplay2 As Panel
    Friend WithEvents picDisplay3 As PictureBox
    Friend WithEvents pnlDisplay3 As Panel
    Friend WithEvents btnDisplay3OFF As Button
    Friend WithEvents btnDisplay3ON As Button
    Friend WithEvents lblCrossPoint As Label
    Friend WithEvents lblDisplay1 As Label
    Friend WithEvents lblDisplay3 As Label
    Friend WithEvents picMute3 As PictureBox
    Friend WithEvents picMute2 As PictureBox
    Friend WithEvents lblOut1Name As Label
    Friend WithEvents lblOut2Name As Label
    Friend WithEvents Tab0 As TabPage
    Friend WithEvents picCmd9 As PictureBox
    Friend WithEvents btnCmd9 As Button
    Friend WithEvents picCmd8 As PictureBox
    Friend WithEvents btnCmd1 As Button
    Friend WithEvents picCmd7 As PictureBox
    Friend WithEvents btnCmd2 As Button
    Friend WithEvents picCmd6 As PictureBox
End Class
End Namespace
