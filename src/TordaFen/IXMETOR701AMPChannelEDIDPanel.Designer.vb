Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPChannelEDIDPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPChannelEDIDPanel))
        Me.cmbEDIDSelection = New System.Windows.Forms.ComboBox()
        Me.lblEDIDSelection = New System.Windows.Forms.Label()
        Me.cmbSignalFormat = New System.Windows.Forms.ComboBox()
        Me.lblSignalFormat = New System.Windows.Forms.Label()
        Me.cmbResolution = New System.Windows.Forms.ComboBox()
        Me.lblResolution = New System.Windows.Forms.Label()
        Me.cmbDeepColor = New System.Windows.Forms.ComboBox()
        Me.lblDeepColor = New System.Windows.Forms.Label()
        Me.cmbFrameRate = New System.Windows.Forms.ComboBox()
        Me.lblFrameRate = New System.Windows.Forms.Label()
        Me.AudioFormatPanel1 = New TordaFen.AudioFormatPanel()
        Me.SpeakerPanel1 = New TordaFen.SpeakerPanel()
        Me.SuspendLayout()
        '
        'cmbEDIDSelection
        '
        resources.ApplyResources(Me.cmbEDIDSelection, "cmbEDIDSelection")
        Me.cmbEDIDSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEDIDSelection.FormattingEnabled = True
        Me.cmbEDIDSelection.Items.AddRange(New Object() {resources.GetString("cmbEDIDSelection.Items"), resources.GetString("cmbEDIDSelection.Items1"), resources.GetString("cmbEDIDSelection.Items2"), resources.GetString("cmbEDIDSelection.Items3"), resources.GetString("cmbEDIDSelection.Items4"), resources.GetString("cmbEDIDSelection.Items5"), resources.GetString("cmbEDIDSelection.Items6"), resources.GetString("cmbEDIDSelection.Items7"), resources.GetString("cmbEDIDSelection.Items8"), resources.GetString("cmbEDIDSelection.Items9"), resources.GetString("cmbEDIDSelection.Items10"), resources.GetString("cmbEDIDSelection.Items11")})
        Me.cmbEDIDSelection.Name = "cmbEDIDSelection"
        '
        'lblEDIDSelection
        '
        resources.ApplyResources(Me.lblEDIDSelection, "lblEDIDSelection")
        Me.lblEDIDSelection.Name = "lblEDIDSelection"
        '
        'cmbSignalFormat
        '
        resources.ApplyResources(Me.cmbSignalFormat, "cmbSignalFormat")
        Me.cmbSignalFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSignalFormat.FormattingEnabled = True
        Me.cmbSignalFormat.Items.AddRange(New Object() {resources.GetString("cmbSignalFormat.Items"), resources.GetString("cmbSignalFormat.Items1")})
        Me.cmbSignalFormat.Name = "cmbSignalFormat"
        '
        'lblSignalFormat
        '
        resources.ApplyResources(Me.lblSignalFormat, "lblSignalFormat")
        Me.lblSignalFormat.Name = "lblSignalFormat"
        '
        'cmbResolution
        '
        resources.ApplyResources(Me.cmbResolution, "cmbResolution")
        Me.cmbResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResolution.FormattingEnabled = True
        Me.cmbResolution.Items.AddRange(New Object() {resources.GetString("cmbResolution.Items"), resources.GetString("cmbResolution.Items1"), resources.GetString("cmbResolution.Items2"), resources.GetString("cmbResolution.Items3"), resources.GetString("cmbResolution.Items4"), resources.GetString("cmbResolution.Items5"), resources.GetString("cmbResolution.Items6"), resources.GetString("cmbResolution.Items7"), resources.GetString("cmbResolution.Items8"), resources.GetString("cmbResolution.Items9"), resources.GetString("cmbResolution.Items10"), resources.GetString("cmbResolution.Items11"), resources.GetString("cmbResolution.Items12"), resources.GetString("cmbResolution.Items13"), resources.GetString("cmbResolution.Items14"), resources.GetString("cmbResolution.Items15"), resources.GetString("cmbResolution.Items16"), resources.GetString("cmbResolution.Items17"), resources.GetString("cmbResolution.Items18"), resources.GetString("cmbResolution.Items19")})
        Me.cmbResolution.Name = "cmbResolution"
        '
        'lblResolution
        '
        resources.ApplyResources(Me.lblResolution, "lblResolution")
        Me.lblResolution.Name = "lblResolution"
        '
        'cmbDeepColor
        '
        resources.ApplyResources(Me.cmbDeepColor, "cmbDeepColor")
        Me.cmbDeepColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeepColor.FormattingEnabled = True
        Me.cmbDeepColor.Items.AddRange(New Object() {resources.GetString("cmbDeepColor.Items"), resources.GetString("cmbDeepColor.Items1")})
        Me.cmbDeepColor.Name = "cmbDeepColor"
        '
        'lblDeepColor
        '
        resources.ApplyResources(Me.lblDeepColor, "lblDeepColor")
        Me.lblDeepColor.Name = "lblDeepColor"
        '
        'cmbFrameRate
        '
        resources.ApplyResources(Me.cmbFrameRate, "cmbFrameRate")
        Me.cmbFrameRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFrameRate.FormattingEnabled = True
        Me.cmbFrameRate.Items.AddRange(New Object() {resources.GetString("cmbFrameRate.Items"), resources.GetString("cmbFrameRate.Items1")})
        Me.cmbFrameRate.Name = "cmbFrameRate"
        '
        'lblFrameRate
        '
        resources.ApplyResources(Me.lblFrameRate, "lblFrameRate")
        Me.lblFrameRate.Name = "lblFrameRate"
        '
        'AudioFormatPanel1
        '
        resources.ApplyResources(Me.AudioFormatPanel1, "AudioFormatPanel1")
        Me.AudioFormatPanel1.Channel = 0
        Me.AudioFormatPanel1.Name = "AudioFormatPanel1"
        '
        'SpeakerPanel1
        '
        resources.ApplyResources(Me.SpeakerPanel1, "SpeakerPanel1")
        Me.SpeakerPanel1.Channel = 0
        Me.SpeakerPanel1.Name = "SpeakerPanel1"
        '
        'IXMETOR701AMPChannelEDIDPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AudioFormatPanel1)
        Me.Controls.Add(Me.SpeakerPanel1)
        Me.Controls.Add(Me.cmbFrameRate)
        Me.Controls.Add(Me.lblFrameRate)
        Me.Controls.Add(Me.cmbEDIDSelection)
        Me.Controls.Add(Me.lblEDIDSelection)
        Me.Controls.Add(Me.cmbSignalFormat)
        Me.Controls.Add(Me.lblSignalFormat)
        Me.Controls.Add(Me.cmbResolution)
        Me.Controls.Add(Me.lblResolution)
        Me.Controls.Add(Me.cmbDeepColor)
        Me.Controls.Add(Me.lblDeepColor)
        Me.Name = "IXMETOR701AMPChannelEDIDPanel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbEDIDSelection As ComboBox
    Friend WithEvents lblEDIDSelection As Label
    Friend WithEvents cmbSignalFormat As ComboBox
    Friend WithEvents lblSignalFormat As Label
    Friend WithEvents cmbResolution As ComboBox
    Friend WithEvents lblResolution As Label
    Friend WithEvents cmbDeepColor As ComboBox
    Friend WithEvents lblDeepColor As Label
    Friend WithEvents cmbFrameRate As ComboBox
    Friend WithEvents lblFrameRate As Label
    Friend WithEvents SpeakerPanel1 As SpeakerPanel
    Friend WithEvents AudioFormatPanel1 As AudioFormatPanel
End Class
End Namespace
