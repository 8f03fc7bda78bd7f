Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPConnectorAudioInputPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPConnectorAudioInputPanel))
        Me.grpInput = New System.Windows.Forms.GroupBox()
        Me.HowllingSuppressorPanel1 = New TordaFen.HowllingSuppressorPanel()
        Me.AudioStableWaitPanel1 = New TordaFen.AudioStableWaitPanel()
        Me.AudioInputEqualizerGroupPanel1 = New TordaFen.AudioInputEqualizerGroupPanel()
        Me.cmbReferenceLevel = New System.Windows.Forms.ComboBox()
        Me.lblReferenceLevel = New System.Windows.Forms.Label()
        Me.CompressorPanel1 = New TordaFen.CompressorPanel()
        Me.lblAudioSelect = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblLipSyncUnit = New System.Windows.Forms.Label()
        Me.numLip = New System.Windows.Forms.NumericUpDown()
        Me.lblLipSync = New System.Windows.Forms.Label()
        Me.LabelInputSelect = New System.Windows.Forms.Label()
        Me.lblCH = New System.Windows.Forms.Label()
        Me.lblAudioLevel = New System.Windows.Forms.Label()
        Me.trkAudioLevel = New System.Windows.Forms.TrackBar()
        Me.cmbSource = New System.Windows.Forms.ComboBox()
        Me.grpInput.SuspendLayout()
        CType(Me.numLip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkAudioLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.HowllingSuppressorPanel1)
        Me.grpInput.Controls.Add(Me.AudioStableWaitPanel1)
        Me.grpInput.Controls.Add(Me.AudioInputEqualizerGroupPanel1)
        Me.grpInput.Controls.Add(Me.cmbReferenceLevel)
        Me.grpInput.Controls.Add(Me.lblReferenceLevel)
        Me.grpInput.Controls.Add(Me.CompressorPanel1)
        Me.grpInput.Controls.Add(Me.lblAudioSelect)
        Me.grpInput.Controls.Add(Me.Label10)
        Me.grpInput.Controls.Add(Me.lblLipSyncUnit)
        Me.grpInput.Controls.Add(Me.numLip)
        Me.grpInput.Controls.Add(Me.lblLipSync)
        Me.grpInput.Controls.Add(Me.LabelInputSelect)
        Me.grpInput.Controls.Add(Me.lblCH)
        Me.grpInput.Controls.Add(Me.lblAudioLevel)
        Me.grpInput.Controls.Add(Me.trkAudioLevel)
        Me.grpInput.Controls.Add(Me.cmbSource)
        resources.ApplyResources(Me.grpInput, "grpInput")
        Me.grpInput.Name = "grpInput"
        Me.grpInput.TabStop = False
        '
        'HowllingSuppressorPanel1
        '
        Me.HowllingSuppressorPanel1.Connector = TordaFen.IXMETOR701AMPHowllingSuppressorConnector.Line
        resources.ApplyResources(Me.HowllingSuppressorPanel1, "HowllingSuppressorPanel1")
        Me.HowllingSuppressorPanel1.Name = "HowllingSuppressorPanel1"
        '
        'AudioStableWaitPanel1
        '
        Me.AudioStableWaitPanel1.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.InputChannel1
        resources.ApplyResources(Me.AudioStableWaitPanel1, "AudioStableWaitPanel1")
        Me.AudioStableWaitPanel1.Name = "AudioStableWaitPanel1"
        '
        'AudioInputEqualizerGroupPanel1
        '
        Me.AudioInputEqualizerGroupPanel1.Connector = TordaFen.IXMETOR701AMPCompressorConnector.Line
        resources.ApplyResources(Me.AudioInputEqualizerGroupPanel1, "AudioInputEqualizerGroupPanel1")
        Me.AudioInputEqualizerGroupPanel1.Name = "AudioInputEqualizerGroupPanel1"
        '
        'cmbReferenceLevel
        '
        Me.cmbReferenceLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReferenceLevel.FormattingEnabled = True
        resources.ApplyResources(Me.cmbReferenceLevel, "cmbReferenceLevel")
        Me.cmbReferenceLevel.Name = "cmbReferenceLevel"
        '
        'lblReferenceLevel
        '
        resources.ApplyResources(Me.lblReferenceLevel, "lblReferenceLevel")
        Me.lblReferenceLevel.Name = "lblReferenceLevel"
        '
        'CompressorPanel1
        '
        resources.ApplyResources(Me.CompressorPanel1, "CompressorPanel1")
        Me.CompressorPanel1.Name = "CompressorPanel1"
        '
        'lblAudioSelect
        '
        resources.ApplyResources(Me.lblAudioSelect, "lblAudioSelect")
        Me.lblAudioSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAudioSelect.Name = "lblAudioSelect"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Name = "Label10"
        '
        'lblLipSyncUnit
        '
        resources.ApplyResources(Me.lblLipSyncUnit, "lblLipSyncUnit")
        Me.lblLipSyncUnit.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblLipSyncUnit.Name = "lblLipSyncUnit"
        '
        'numLip
        '
        resources.ApplyResources(Me.numLip, "numLip")
        Me.numLip.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numLip.Name = "numLip"
        '
        'lblLipSync
        '
        resources.ApplyResources(Me.lblLipSync, "lblLipSync")
        Me.lblLipSync.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblLipSync.Name = "lblLipSync"
        '
        'LabelInputSelect
        '
        resources.ApplyResources(Me.LabelInputSelect, "LabelInputSelect")
        Me.LabelInputSelect.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelInputSelect.Name = "LabelInputSelect"
        '
        'lblCH
        '
        Me.lblCH.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblCH, "lblCH")
        Me.lblCH.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCH.Name = "lblCH"
        Me.lblCH.UseMnemonic = False
        '
        'lblAudioLevel
        '
        Me.lblAudioLevel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.lblAudioLevel, "lblAudioLevel")
        Me.lblAudioLevel.Name = "lblAudioLevel"
        '
        'trkAudioLevel
        '
        Me.trkAudioLevel.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.trkAudioLevel, "trkAudioLevel")
        Me.trkAudioLevel.LargeChange = 1
        Me.trkAudioLevel.Minimum = -100
        Me.trkAudioLevel.Name = "trkAudioLevel"
        Me.trkAudioLevel.TickFrequency = 10
        Me.trkAudioLevel.Value = -20
        '
        'cmbSource
        '
        Me.cmbSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource.FormattingEnabled = True
        Me.cmbSource.Items.AddRange(New Object() {resources.GetString("cmbSource.Items"), resources.GetString("cmbSource.Items1"), resources.GetString("cmbSource.Items2"), resources.GetString("cmbSource.Items3")})
        resources.ApplyResources(Me.cmbSource, "cmbSource")
        Me.cmbSource.Name = "cmbSource"
        '
        'IXMETOR701AMPConnectorAudioInputPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpInput)
        Me.Name = "IXMETOR701AMPConnectorAudioInputPanel"
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        CType(Me.numLip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents lblAudioSelect As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblLipSyncUnit As System.Windows.Forms.Label
    Friend WithEvents numLip As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLipSync As System.Windows.Forms.Label
    Friend WithEvents LabelInputSelect As System.Windows.Forms.Label
    Friend WithEvents lblCH As System.Windows.Forms.Label
    Friend WithEvents lblAudioLevel As System.Windows.Forms.Label
    Friend WithEvents trkAudioLevel As System.Windows.Forms.TrackBar
    Friend WithEvents cmbSource As System.Windows.Forms.ComboBox
    Friend WithEvents cmbReferenceLevel As System.Windows.Forms.ComboBox
    Friend WithEvents lblReferenceLevel As System.Windows.Forms.Label
    Friend WithEvents CompressorPanel1 As TordaFen.CompressorPanel
    Friend WithEvents AudioInputEqualizerGroupPanel1 As TordaFen.AudioInputEqualizerGroupPanel
    Friend WithEvents HowllingSuppressorPanel1 As TordaFen.HowllingSuppressorPanel
    Friend WithEvents AudioStableWaitPanel1 As TordaFen.AudioStableWaitPanel
End Class
End Namespace
