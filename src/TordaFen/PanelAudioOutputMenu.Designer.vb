Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelAudioOutputMenu
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelAudioOutputMenu))
        Me.lblSampling1 = New System.Windows.Forms.Label()
        Me.grpAudioOutputMenu = New System.Windows.Forms.GroupBox()
        Me.numLipSync = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbMultiAudio = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbSpeeker = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdTestTone = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelSampling = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbSamplingFreq = New System.Windows.Forms.ComboBox()
        Me.grpAudioOutputMenu.SuspendLayout()
        CType(Me.numLipSync, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSampling1
        '
        resources.ApplyResources(Me.lblSampling1, "lblSampling1")
        Me.lblSampling1.Name = "lblSampling1"
        '
        'grpAudioOutputMenu
        '
        resources.ApplyResources(Me.grpAudioOutputMenu, "grpAudioOutputMenu")
        Me.grpAudioOutputMenu.Controls.Add(Me.numLipSync)
        Me.grpAudioOutputMenu.Controls.Add(Me.Label1)
        Me.grpAudioOutputMenu.Controls.Add(Me.cmbMultiAudio)
        Me.grpAudioOutputMenu.Controls.Add(Me.Label2)
        Me.grpAudioOutputMenu.Controls.Add(Me.GroupBox1)
        Me.grpAudioOutputMenu.Controls.Add(Me.Label8)
        Me.grpAudioOutputMenu.Controls.Add(Me.LabelSampling)
        Me.grpAudioOutputMenu.Controls.Add(Me.Label10)
        Me.grpAudioOutputMenu.Controls.Add(Me.cmbSamplingFreq)
        Me.grpAudioOutputMenu.Name = "grpAudioOutputMenu"
        Me.grpAudioOutputMenu.TabStop = False
        '
        'numLipSync
        '
        resources.ApplyResources(Me.numLipSync, "numLipSync")
        Me.numLipSync.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLipSync.Name = "numLipSync"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'cmbMultiAudio
        '
        resources.ApplyResources(Me.cmbMultiAudio, "cmbMultiAudio")
        Me.cmbMultiAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMultiAudio.FormattingEnabled = True
        Me.cmbMultiAudio.Items.AddRange(New Object() {resources.GetString("cmbMultiAudio.Items"), resources.GetString("cmbMultiAudio.Items1"), resources.GetString("cmbMultiAudio.Items2"), resources.GetString("cmbMultiAudio.Items3"), resources.GetString("cmbMultiAudio.Items4"), resources.GetString("cmbMultiAudio.Items5"), resources.GetString("cmbMultiAudio.Items6"), resources.GetString("cmbMultiAudio.Items7"), resources.GetString("cmbMultiAudio.Items8")})
        Me.cmbMultiAudio.Name = "cmbMultiAudio"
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
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        '
        'LabelSampling
        '
        resources.ApplyResources(Me.LabelSampling, "LabelSampling")
        Me.LabelSampling.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSampling.Name = "LabelSampling"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'cmbSamplingFreq
        '
        resources.ApplyResources(Me.cmbSamplingFreq, "cmbSamplingFreq")
        Me.cmbSamplingFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSamplingFreq.FormattingEnabled = True
        Me.cmbSamplingFreq.Items.AddRange(New Object() {resources.GetString("cmbSamplingFreq.Items"), resources.GetString("cmbSamplingFreq.Items1"), resources.GetString("cmbSamplingFreq.Items2"), resources.GetString("cmbSamplingFreq.Items3"), resources.GetString("cmbSamplingFreq.Items4"), resources.GetString("cmbSamplingFreq.Items5")})
        Me.cmbSamplingFreq.Name = "cmbSamplingFreq"
        '
        'PanelAudioOutputMenu
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Controls.Add(Me.lblSampling1)
        Me.Controls.Add(Me.grpAudioOutputMenu)
        Me.Name = "PanelAudioOutputMenu"
        Me.grpAudioOutputMenu.ResumeLayout(False)
        CType(Me.numLipSync, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblSampling1 As Label
    Friend WithEvents grpAudioOutputMenu As GroupBox
    Friend WithEvents numLipSync As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbMultiAudio As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmbSpeeker As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cmdTestTone As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents LabelSampling As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents cmbSamplingFreq As ComboBox
End Class
End Namespace
