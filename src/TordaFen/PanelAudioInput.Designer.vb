Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelAudioInput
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

    'メモ: 以下のプロシージャは、Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelAudioInput))
        Me.grpInput = New System.Windows.Forms.GroupBox()
        Me.lblAudioSelect = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.numLip = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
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
        Me.grpInput.Controls.Add(Me.lblAudioSelect)
        Me.grpInput.Controls.Add(Me.Label10)
        Me.grpInput.Controls.Add(Me.Label26)
        Me.grpInput.Controls.Add(Me.numLip)
        Me.grpInput.Controls.Add(Me.Label12)
        Me.grpInput.Controls.Add(Me.LabelInputSelect)
        Me.grpInput.Controls.Add(Me.lblCH)
        Me.grpInput.Controls.Add(Me.lblAudioLevel)
        Me.grpInput.Controls.Add(Me.trkAudioLevel)
        Me.grpInput.Controls.Add(Me.cmbSource)
        resources.ApplyResources(Me.grpInput, "grpInput")
        Me.grpInput.Name = "grpInput"
        Me.grpInput.TabStop = False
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
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label26.Name = "Label26"
        '
        'numLip
        '
        resources.ApplyResources(Me.numLip, "numLip")
        Me.numLip.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLip.Name = "numLip"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Name = "Label12"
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
        Me.trkAudioLevel.Maximum = 0
        Me.trkAudioLevel.Minimum = -60
        Me.trkAudioLevel.Name = "trkAudioLevel"
        Me.trkAudioLevel.TickFrequency = 10
        Me.trkAudioLevel.Value = -20
        '
        'cmbSource
        '
        Me.cmbSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource.FormattingEnabled = True
        Me.cmbSource.Items.AddRange(New Object() {resources.GetString("cmbSource.Items"), resources.GetString("cmbSource.Items1"), resources.GetString("cmbSource.Items2")})
        resources.ApplyResources(Me.cmbSource, "cmbSource")
        Me.cmbSource.Name = "cmbSource"
        '
        'PanelAudioInput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpInput)
        Me.Name = "PanelAudioInput"
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        CType(Me.numLip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkAudioLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents lblAudioSelect As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents numLip As NumericUpDown
    Friend WithEvents Label12 As Label
    Friend WithEvents LabelInputSelect As Label
    Friend WithEvents lblCH As Label
    Friend WithEvents lblAudioLevel As Label
    Friend WithEvents trkAudioLevel As TrackBar
    Friend WithEvents cmbSource As ComboBox
End Class
End Namespace
