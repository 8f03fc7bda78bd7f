Namespace TordaFen
Partial Class frmAudioOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents lblSampling9 As Label
    Friend WithEvents lblDigitalOutput9 As Label
    Friend WithEvents cmbDigitalOutput9 As ComboBox
    Friend WithEvents numLipSync9 As NumericUpDown
    Friend WithEvents Label30 As Label
    Friend WithEvents cmbMultiAudio9 As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents cmbSpeeker9 As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents cmdTestTone9 As ComboBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents cmbOutputConnector9 As ComboBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents cmbSamplingFreq9 As ComboBox
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents lblSampling10 As Label
    Friend WithEvents lblDigitalOutput10 As Label
    Friend WithEvents cmbDigitalOutput10 As ComboBox
    Friend WithEvents numLipSync10 As NumericUpDown
    Friend WithEvents Label39 As Label
    Friend WithEvents cmbMultiAudio10 As ComboBox
    Friend WithEvents Label40 As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents cmbSpeeker10 As ComboBox
    Friend WithEvents Label41 As Label
    Friend WithEvents cmdTestTone10 As ComboBox
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents cmbOutputConnector10 As ComboBox
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents cmbSamplingFreq10 As ComboBox
    Friend WithEvents TabPage11 As TabPage
    Friend WithEvents lblSampling11 As Label
    Friend WithEvents lblDigitalOutput11 As Label
    Friend WithEvents cmbDigitalOutput11 As ComboBox
    Friend WithEvents numLipSync11 As NumericUpDown
    Friend WithEvents Label48 As Label
    Friend WithEvents cmbMultiAudio11 As ComboBox
    Friend WithEvents Label49 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents cmbSpeeker11 As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents cmdTestTone11 As ComboBox
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents cmbOutputConnector11 As ComboBox
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents cmbSamplingFreq11 As ComboBox
    Friend WithEvents TabPage12 As TabPage
    Friend WithEvents lblSampling12 As Label
    Friend WithEvents lblDigitalOutput12 As Label
End Class
End Namespace
