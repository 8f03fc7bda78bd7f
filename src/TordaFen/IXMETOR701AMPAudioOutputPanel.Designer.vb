Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPAudioOutputPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPAudioOutputPanel))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPMixingPanel1 = New TordaFen.IXMETOR701AMPMixingPanel()
        Me.lblOutputSignalOutA = New System.Windows.Forms.Label()
        Me.cmbOutputSignalOutA = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblOutputSignalOutB = New System.Windows.Forms.Label()
        Me.cmbOutputSignalOutB = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblOutputSignal = New System.Windows.Forms.Label()
        Me.cmbOutputSignalOutC = New System.Windows.Forms.ComboBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPMixingPanel2 = New TordaFen.IXMETOR701AMPMixingPanel()
        Me.lblOutputSignalAnalog = New System.Windows.Forms.Label()
        Me.cmbOutputSignalAnalog = New System.Windows.Forms.ComboBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.ToneContolPanelSpeaker1 = New TordaFen.ToneContolPanel()
        Me.IxmeTor701AMPMixingPanel3 = New TordaFen.IXMETOR701AMPMixingPanel()
        Me.lblOutputSignalSpeaker1 = New System.Windows.Forms.Label()
        Me.cmbOutputSignalSpeaker1 = New System.Windows.Forms.ComboBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.ToneContolPanelSpeaker2 = New TordaFen.ToneContolPanel()
        Me.IxmeTor701AMPMixingPanel4 = New TordaFen.IXMETOR701AMPMixingPanel()
        Me.lblOutputSignalSpeaker2 = New System.Windows.Forms.Label()
        Me.cmbOutputSignalSpeaker2 = New System.Windows.Forms.ComboBox()
        Me.cmbDownMix = New System.Windows.Forms.ComboBox()
        Me.lblLipSync = New System.Windows.Forms.Label()
        Me.cmbSamplingFrequency = New System.Windows.Forms.ComboBox()
        Me.lblSamplingFrequency = New System.Windows.Forms.Label()
        Me.lblDownMix = New System.Windows.Forms.Label()
        Me.numLipSync = New System.Windows.Forms.NumericUpDown()
        Me.lblOutputPriority = New System.Windows.Forms.Label()
        Me.cmbOutputPriority = New System.Windows.Forms.ComboBox()
        Me.lblSpeaker2OutSelection = New System.Windows.Forms.Label()
        Me.cmbSpeaker2OutSelection = New System.Windows.Forms.ComboBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdTestTone = New System.Windows.Forms.ComboBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.numLipSync, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPMixingPanel1)
        Me.TabPage1.Controls.Add(Me.lblOutputSignalOutA)
        Me.TabPage1.Controls.Add(Me.cmbOutputSignalOutA)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPMixingPanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPMixingPanel1, "IxmeTor701AMPMixingPanel1")
        Me.IxmeTor701AMPMixingPanel1.MixingConnector = TordaFen.IXMETOR701AMPMixingConnector.Digital
        Me.IxmeTor701AMPMixingPanel1.Name = "IxmeTor701AMPMixingPanel1"
        '
        'lblOutputSignalOutA
        '
        resources.ApplyResources(Me.lblOutputSignalOutA, "lblOutputSignalOutA")
        Me.lblOutputSignalOutA.Name = "lblOutputSignalOutA"
        '
        'cmbOutputSignalOutA
        '
        resources.ApplyResources(Me.cmbOutputSignalOutA, "cmbOutputSignalOutA")
        Me.cmbOutputSignalOutA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputSignalOutA.FormattingEnabled = True
        Me.cmbOutputSignalOutA.Items.AddRange(New Object() {resources.GetString("cmbOutputSignalOutA.Items"), resources.GetString("cmbOutputSignalOutA.Items1")})
        Me.cmbOutputSignalOutA.Name = "cmbOutputSignalOutA"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.lblOutputSignalOutB)
        Me.TabPage2.Controls.Add(Me.cmbOutputSignalOutB)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblOutputSignalOutB
        '
        resources.ApplyResources(Me.lblOutputSignalOutB, "lblOutputSignalOutB")
        Me.lblOutputSignalOutB.Name = "lblOutputSignalOutB"
        '
        'cmbOutputSignalOutB
        '
        resources.ApplyResources(Me.cmbOutputSignalOutB, "cmbOutputSignalOutB")
        Me.cmbOutputSignalOutB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputSignalOutB.FormattingEnabled = True
        Me.cmbOutputSignalOutB.Items.AddRange(New Object() {resources.GetString("cmbOutputSignalOutB.Items"), resources.GetString("cmbOutputSignalOutB.Items1")})
        Me.cmbOutputSignalOutB.Name = "cmbOutputSignalOutB"
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.lblOutputSignal)
        Me.TabPage5.Controls.Add(Me.cmbOutputSignalOutC)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lblOutputSignal
        '
        resources.ApplyResources(Me.lblOutputSignal, "lblOutputSignal")
        Me.lblOutputSignal.Name = "lblOutputSignal"
        '
        'cmbOutputSignalOutC
        '
        resources.ApplyResources(Me.cmbOutputSignalOutC, "cmbOutputSignalOutC")
        Me.cmbOutputSignalOutC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputSignalOutC.FormattingEnabled = True
        Me.cmbOutputSignalOutC.Items.AddRange(New Object() {resources.GetString("cmbOutputSignalOutC.Items"), resources.GetString("cmbOutputSignalOutC.Items1")})
        Me.cmbOutputSignalOutC.Name = "cmbOutputSignalOutC"
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.IxmeTor701AMPMixingPanel2)
        Me.TabPage6.Controls.Add(Me.lblOutputSignalAnalog)
        Me.TabPage6.Controls.Add(Me.cmbOutputSignalAnalog)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPMixingPanel2
        '
        resources.ApplyResources(Me.IxmeTor701AMPMixingPanel2, "IxmeTor701AMPMixingPanel2")
        Me.IxmeTor701AMPMixingPanel2.MixingConnector = TordaFen.IXMETOR701AMPMixingConnector.Digital
        Me.IxmeTor701AMPMixingPanel2.Name = "IxmeTor701AMPMixingPanel2"
        '
        'lblOutputSignalAnalog
        '
        resources.ApplyResources(Me.lblOutputSignalAnalog, "lblOutputSignalAnalog")
        Me.lblOutputSignalAnalog.Name = "lblOutputSignalAnalog"
        '
        'cmbOutputSignalAnalog
        '
        resources.ApplyResources(Me.cmbOutputSignalAnalog, "cmbOutputSignalAnalog")
        Me.cmbOutputSignalAnalog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputSignalAnalog.FormattingEnabled = True
        Me.cmbOutputSignalAnalog.Items.AddRange(New Object() {resources.GetString("cmbOutputSignalAnalog.Items"), resources.GetString("cmbOutputSignalAnalog.Items1")})
        Me.cmbOutputSignalAnalog.Name = "cmbOutputSignalAnalog"
        '
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Controls.Add(Me.ToneContolPanelSpeaker1)
        Me.TabPage7.Controls.Add(Me.IxmeTor701AMPMixingPanel3)
        Me.TabPage7.Controls.Add(Me.lblOutputSignalSpeaker1)
        Me.TabPage7.Controls.Add(Me.cmbOutputSignalSpeaker1)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'ToneContolPanelSpeaker1
        '
        resources.ApplyResources(Me.ToneContolPanelSpeaker1, "ToneContolPanelSpeaker1")
        Me.ToneContolPanelSpeaker1.Name = "ToneContolPanelSpeaker1"
        Me.ToneContolPanelSpeaker1.Speaker = TordaFen.ToneContolSpeaker.Speaker1
        '
        'IxmeTor701AMPMixingPanel3
        '
        resources.ApplyResources(Me.IxmeTor701AMPMixingPanel3, "IxmeTor701AMPMixingPanel3")
        Me.IxmeTor701AMPMixingPanel3.MixingConnector = TordaFen.IXMETOR701AMPMixingConnector.Digital
        Me.IxmeTor701AMPMixingPanel3.Name = "IxmeTor701AMPMixingPanel3"
        '
        'lblOutputSignalSpeaker1
        '
        resources.ApplyResources(Me.lblOutputSignalSpeaker1, "lblOutputSignalSpeaker1")
        Me.lblOutputSignalSpeaker1.Name = "lblOutputSignalSpeaker1"
        '
        'cmbOutputSignalSpeaker1
        '
        resources.ApplyResources(Me.cmbOutputSignalSpeaker1, "cmbOutputSignalSpeaker1")
        Me.cmbOutputSignalSpeaker1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputSignalSpeaker1.FormattingEnabled = True
        Me.cmbOutputSignalSpeaker1.Items.AddRange(New Object() {resources.GetString("cmbOutputSignalSpeaker1.Items"), resources.GetString("cmbOutputSignalSpeaker1.Items1")})
        Me.cmbOutputSignalSpeaker1.Name = "cmbOutputSignalSpeaker1"
        '
        'TabPage8
        '
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Controls.Add(Me.ToneContolPanelSpeaker2)
        Me.TabPage8.Controls.Add(Me.IxmeTor701AMPMixingPanel4)
        Me.TabPage8.Controls.Add(Me.lblOutputSignalSpeaker2)
        Me.TabPage8.Controls.Add(Me.cmbOutputSignalSpeaker2)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'ToneContolPanelSpeaker2
        '
        resources.ApplyResources(Me.ToneContolPanelSpeaker2, "ToneContolPanelSpeaker2")
        Me.ToneContolPanelSpeaker2.Name = "ToneContolPanelSpeaker2"
        Me.ToneContolPanelSpeaker2.Speaker = TordaFen.ToneContolSpeaker.Speaker2
        '
        'IxmeTor701AMPMixingPanel4
        '
        resources.ApplyResources(Me.IxmeTor701AMPMixingPanel4, "IxmeTor701AMPMixingPanel4")
        Me.IxmeTor701AMPMixingPanel4.MixingConnector = TordaFen.IXMETOR701AMPMixingConnector.Digital
        Me.IxmeTor701AMPMixingPanel4.Name = "IxmeTor701AMPMixingPanel4"
        '
        'lblOutputSignalSpeaker2
        '
        resources.ApplyResources(Me.lblOutputSignalSpeaker2, "lblOutputSignalSpeaker2")
        Me.lblOutputSignalSpeaker2.Name = "lblOutputSignalSpeaker2"
        '
        'cmbOutputSignalSpeaker2
        '
        resources.ApplyResources(Me.cmbOutputSignalSpeaker2, "cmbOutputSignalSpeaker2")
        Me.cmbOutputSignalSpeaker2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputSignalSpeaker2.FormattingEnabled = True
        Me.cmbOutputSignalSpeaker2.Items.AddRange(New Object() {resources.GetString("cmbOutputSignalSpeaker2.Items"), resources.GetString("cmbOutputSignalSpeaker2.Items1")})
        Me.cmbOutputSignalSpeaker2.Name = "cmbOutputSignalSpeaker2"
        '
        'cmbDownMix
        '
        resources.ApplyResources(Me.cmbDownMix, "cmbDownMix")
        Me.cmbDownMix.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDownMix.FormattingEnabled = True
        Me.cmbDownMix.Items.AddRange(New Object() {resources.GetString("cmbDownMix.Items"), resources.GetString("cmbDownMix.Items1"), resources.GetString("cmbDownMix.Items2"), resources.GetString("cmbDownMix.Items3"), resources.GetString("cmbDownMix.Items4"), resources.GetString("cmbDownMix.Items5"), resources.GetString("cmbDownMix.Items6"), resources.GetString("cmbDownMix.Items7"), resources.GetString("cmbDownMix.Items8")})
        Me.cmbDownMix.Name = "cmbDownMix"
        '
        'lblLipSync
        '
        resources.ApplyResources(Me.lblLipSync, "lblLipSync")
        Me.lblLipSync.Name = "lblLipSync"
        '
        'cmbSamplingFrequency
        '
        resources.ApplyResources(Me.cmbSamplingFrequency, "cmbSamplingFrequency")
        Me.cmbSamplingFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFrequency.FormattingEnabled = True
        Me.cmbSamplingFrequency.Name = "cmbSamplingFrequency"
        '
        'lblSamplingFrequency
        '
        resources.ApplyResources(Me.lblSamplingFrequency, "lblSamplingFrequency")
        Me.lblSamplingFrequency.Name = "lblSamplingFrequency"
        '
        'lblDownMix
        '
        resources.ApplyResources(Me.lblDownMix, "lblDownMix")
        Me.lblDownMix.Name = "lblDownMix"
        '
        'numLipSync
        '
        resources.ApplyResources(Me.numLipSync, "numLipSync")
        Me.numLipSync.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numLipSync.Name = "numLipSync"
        '
        'lblOutputPriority
        '
        resources.ApplyResources(Me.lblOutputPriority, "lblOutputPriority")
        Me.lblOutputPriority.Name = "lblOutputPriority"
        '
        'cmbOutputPriority
        '
        resources.ApplyResources(Me.cmbOutputPriority, "cmbOutputPriority")
        Me.cmbOutputPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputPriority.FormattingEnabled = True
        Me.cmbOutputPriority.Items.AddRange(New Object() {resources.GetString("cmbOutputPriority.Items"), resources.GetString("cmbOutputPriority.Items1")})
        Me.cmbOutputPriority.Name = "cmbOutputPriority"
        '
        'lblSpeaker2OutSelection
        '
        resources.ApplyResources(Me.lblSpeaker2OutSelection, "lblSpeaker2OutSelection")
        Me.lblSpeaker2OutSelection.Name = "lblSpeaker2OutSelection"
        '
        'cmbSpeaker2OutSelection
        '
        resources.ApplyResources(Me.cmbSpeaker2OutSelection, "cmbSpeaker2OutSelection")
        Me.cmbSpeaker2OutSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeaker2OutSelection.FormattingEnabled = True
        Me.cmbSpeaker2OutSelection.Items.AddRange(New Object() {resources.GetString("cmbSpeaker2OutSelection.Items"), resources.GetString("cmbSpeaker2OutSelection.Items1")})
        Me.cmbSpeaker2OutSelection.Name = "cmbSpeaker2OutSelection"
        '
        'TabPage9
        '
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        '
        'TabPage10
        '
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.cmbSpeeker)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmdTestTone)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbSpeeker
        '
        resources.ApplyResources(Me.cmbSpeeker, "cmbSpeeker")
        Me.cmbSpeeker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeeker.FormattingEnabled = True
        Me.cmbSpeeker.Items.AddRange(New Object() {resources.GetString("cmbSpeeker.Items"), resources.GetString("cmbSpeeker.Items1"), resources.GetString("cmbSpeeker.Items2"), resources.GetString("cmbSpeeker.Items3"), resources.GetString("cmbSpeeker.Items4"), resources.GetString("cmbSpeeker.Items5"), resources.GetString("cmbSpeeker.Items6"), resources.GetString("cmbSpeeker.Items7"), resources.GetString("cmbSpeeker.Items8"), resources.GetString("cmbSpeeker.Items9"), resources.GetString("cmbSpeeker.Items10"), resources.GetString("cmbSpeeker.Items11")})
        Me.cmbSpeeker.Name = "cmbSpeeker"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'cmdTestTone
        '
        resources.ApplyResources(Me.cmdTestTone, "cmdTestTone")
        Me.cmdTestTone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdTestTone.FormattingEnabled = True
        Me.cmdTestTone.Items.AddRange(New Object() {resources.GetString("cmdTestTone.Items"), resources.GetString("cmdTestTone.Items1"), resources.GetString("cmdTestTone.Items2")})
        Me.cmdTestTone.Name = "cmdTestTone"
        '
        'IXMETOR701AMPAudioOutputPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbSpeaker2OutSelection)
        Me.Controls.Add(Me.lblSpeaker2OutSelection)
        Me.Controls.Add(Me.cmbOutputPriority)
        Me.Controls.Add(Me.lblOutputPriority)
        Me.Controls.Add(Me.numLipSync)
        Me.Controls.Add(Me.lblDownMix)
        Me.Controls.Add(Me.cmbSamplingFrequency)
        Me.Controls.Add(Me.lblSamplingFrequency)
        Me.Controls.Add(Me.cmbDownMix)
        Me.Controls.Add(Me.lblLipSync)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "IXMETOR701AMPAudioOutputPanel"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.numLipSync, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents cmbDownMix As System.Windows.Forms.ComboBox
    Friend WithEvents lblLipSync As System.Windows.Forms.Label
    Friend WithEvents cmbSamplingFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents lblSamplingFrequency As System.Windows.Forms.Label
    Friend WithEvents lblDownMix As System.Windows.Forms.Label
    Friend WithEvents numLipSync As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOutputPriority As System.Windows.Forms.Label
    Friend WithEvents cmbOutputPriority As System.Windows.Forms.ComboBox
    Friend WithEvents lblSpeaker2OutSelection As System.Windows.Forms.Label
    Friend WithEvents cmbSpeaker2OutSelection As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents lblOutputSignalOutA As System.Windows.Forms.Label
    Friend WithEvents cmbOutputSignalOutA As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputSignalOutB As System.Windows.Forms.Label
    Friend WithEvents cmbOutputSignalOutB As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputSignal As System.Windows.Forms.Label
    Friend WithEvents cmbOutputSignalOutC As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputSignalAnalog As System.Windows.Forms.Label
    Friend WithEvents cmbOutputSignalAnalog As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputSignalSpeaker1 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputSignalSpeaker1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputSignalSpeaker2 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputSignalSpeaker2 As System.Windows.Forms.ComboBox
    Friend WithEvents IxmeTor701AMPMixingPanel1 As TordaFen.IXMETOR701AMPMixingPanel
    Friend WithEvents IxmeTor701AMPMixingPanel2 As TordaFen.IXMETOR701AMPMixingPanel
    Friend WithEvents IxmeTor701AMPMixingPanel3 As TordaFen.IXMETOR701AMPMixingPanel
    Friend WithEvents IxmeTor701AMPMixingPanel4 As TordaFen.IXMETOR701AMPMixingPanel
    Friend WithEvents ToneContolPanelSpeaker1 As TordaFen.ToneContolPanel
    Friend WithEvents ToneContolPanelSpeaker2 As TordaFen.ToneContolPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSpeeker As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdTestTone As ComboBox
End Class
End Namespace
