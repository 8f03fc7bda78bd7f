Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AudioInputEqualizerPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AudioInputEqualizerPanel))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbGain = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbFrequency = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbGain)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbFrequency)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbGain
        '
        resources.ApplyResources(Me.cmbGain, "cmbGain")
        Me.cmbGain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGain.FormattingEnabled = True
        Me.cmbGain.Items.AddRange(New Object() {resources.GetString("cmbGain.Items"), resources.GetString("cmbGain.Items1"), resources.GetString("cmbGain.Items2"), resources.GetString("cmbGain.Items3")})
        Me.cmbGain.Name = "cmbGain"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbFrequency
        '
        resources.ApplyResources(Me.cmbFrequency, "cmbFrequency")
        Me.cmbFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFrequency.FormattingEnabled = True
        Me.cmbFrequency.Items.AddRange(New Object() {resources.GetString("cmbFrequency.Items"), resources.GetString("cmbFrequency.Items1"), resources.GetString("cmbFrequency.Items2"), resources.GetString("cmbFrequency.Items3"), resources.GetString("cmbFrequency.Items4"), resources.GetString("cmbFrequency.Items5"), resources.GetString("cmbFrequency.Items6"), resources.GetString("cmbFrequency.Items7"), resources.GetString("cmbFrequency.Items8"), resources.GetString("cmbFrequency.Items9"), resources.GetString("cmbFrequency.Items10"), resources.GetString("cmbFrequency.Items11"), resources.GetString("cmbFrequency.Items12"), resources.GetString("cmbFrequency.Items13"), resources.GetString("cmbFrequency.Items14")})
        Me.cmbFrequency.Name = "cmbFrequency"
        '
        'AudioInputEqualizerPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "AudioInputEqualizerPanel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbFrequency As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbGain As ComboBox
End Class
End Namespace
