Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CompressorPanel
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

    'ユーザー コントロール デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはユーザー コントロール デザイナーで必要です。
    'ユーザー コントロール デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompressorPanel))
        Me.grpCompressor = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbExpanderRelease = New System.Windows.Forms.ComboBox()
        Me.cmbCompressorRelease = New System.Windows.Forms.ComboBox()
        Me.cmbExpanderRatio = New System.Windows.Forms.ComboBox()
        Me.cmbCompressorRatio = New System.Windows.Forms.ComboBox()
        Me.cmbThreshold = New System.Windows.Forms.ComboBox()
        Me.grpCompressor.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpCompressor
        '
        resources.ApplyResources(Me.grpCompressor, "grpCompressor")
        Me.grpCompressor.Controls.Add(Me.Label5)
        Me.grpCompressor.Controls.Add(Me.Label4)
        Me.grpCompressor.Controls.Add(Me.Label3)
        Me.grpCompressor.Controls.Add(Me.Label2)
        Me.grpCompressor.Controls.Add(Me.Label1)
        Me.grpCompressor.Controls.Add(Me.cmbExpanderRelease)
        Me.grpCompressor.Controls.Add(Me.cmbCompressorRelease)
        Me.grpCompressor.Controls.Add(Me.cmbExpanderRatio)
        Me.grpCompressor.Controls.Add(Me.cmbCompressorRatio)
        Me.grpCompressor.Controls.Add(Me.cmbThreshold)
        Me.grpCompressor.Name = "grpCompressor"
        Me.grpCompressor.TabStop = False
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbExpanderRelease
        '
        resources.ApplyResources(Me.cmbExpanderRelease, "cmbExpanderRelease")
        Me.cmbExpanderRelease.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExpanderRelease.FormattingEnabled = True
        Me.cmbExpanderRelease.Items.AddRange(New Object() {resources.GetString("cmbExpanderRelease.Items"), resources.GetString("cmbExpanderRelease.Items1"), resources.GetString("cmbExpanderRelease.Items2"), resources.GetString("cmbExpanderRelease.Items3"), resources.GetString("cmbExpanderRelease.Items4"), resources.GetString("cmbExpanderRelease.Items5"), resources.GetString("cmbExpanderRelease.Items6"), resources.GetString("cmbExpanderRelease.Items7"), resources.GetString("cmbExpanderRelease.Items8"), resources.GetString("cmbExpanderRelease.Items9"), resources.GetString("cmbExpanderRelease.Items10")})
        Me.cmbExpanderRelease.Name = "cmbExpanderRelease"
        '
        'cmbCompressorRelease
        '
        resources.ApplyResources(Me.cmbCompressorRelease, "cmbCompressorRelease")
        Me.cmbCompressorRelease.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompressorRelease.FormattingEnabled = True
        Me.cmbCompressorRelease.Items.AddRange(New Object() {resources.GetString("cmbCompressorRelease.Items"), resources.GetString("cmbCompressorRelease.Items1"), resources.GetString("cmbCompressorRelease.Items2"), resources.GetString("cmbCompressorRelease.Items3"), resources.GetString("cmbCompressorRelease.Items4"), resources.GetString("cmbCompressorRelease.Items5"), resources.GetString("cmbCompressorRelease.Items6"), resources.GetString("cmbCompressorRelease.Items7"), resources.GetString("cmbCompressorRelease.Items8"), resources.GetString("cmbCompressorRelease.Items9"), resources.GetString("cmbCompressorRelease.Items10")})
        Me.cmbCompressorRelease.Name = "cmbCompressorRelease"
        '
        'cmbExpanderRatio
        '
        resources.ApplyResources(Me.cmbExpanderRatio, "cmbExpanderRatio")
        Me.cmbExpanderRatio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExpanderRatio.FormattingEnabled = True
        Me.cmbExpanderRatio.Items.AddRange(New Object() {resources.GetString("cmbExpanderRatio.Items"), resources.GetString("cmbExpanderRatio.Items1"), resources.GetString("cmbExpanderRatio.Items2"), resources.GetString("cmbExpanderRatio.Items3"), resources.GetString("cmbExpanderRatio.Items4"), resources.GetString("cmbExpanderRatio.Items5"), resources.GetString("cmbExpanderRatio.Items6"), resources.GetString("cmbExpanderRatio.Items7"), resources.GetString("cmbExpanderRatio.Items8"), resources.GetString("cmbExpanderRatio.Items9")})
        Me.cmbExpanderRatio.Name = "cmbExpanderRatio"
        '
        'cmbCompressorRatio
        '
        resources.ApplyResources(Me.cmbCompressorRatio, "cmbCompressorRatio")
        Me.cmbCompressorRatio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompressorRatio.FormattingEnabled = True
        Me.cmbCompressorRatio.Items.AddRange(New Object() {resources.GetString("cmbCompressorRatio.Items"), resources.GetString("cmbCompressorRatio.Items1"), resources.GetString("cmbCompressorRatio.Items2"), resources.GetString("cmbCompressorRatio.Items3"), resources.GetString("cmbCompressorRatio.Items4"), resources.GetString("cmbCompressorRatio.Items5"), resources.GetString("cmbCompressorRatio.Items6"), resources.GetString("cmbCompressorRatio.Items7"), resources.GetString("cmbCompressorRatio.Items8"), resources.GetString("cmbCompressorRatio.Items9")})
        Me.cmbCompressorRatio.Name = "cmbCompressorRatio"
        '
        'cmbThreshold
        '
        resources.ApplyResources(Me.cmbThreshold, "cmbThreshold")
        Me.cmbThreshold.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbThreshold.FormattingEnabled = True
        Me.cmbThreshold.Items.AddRange(New Object() {resources.GetString("cmbThreshold.Items"), resources.GetString("cmbThreshold.Items1"), resources.GetString("cmbThreshold.Items2"), resources.GetString("cmbThreshold.Items3"), resources.GetString("cmbThreshold.Items4"), resources.GetString("cmbThreshold.Items5"), resources.GetString("cmbThreshold.Items6"), resources.GetString("cmbThreshold.Items7"), resources.GetString("cmbThreshold.Items8"), resources.GetString("cmbThreshold.Items9"), resources.GetString("cmbThreshold.Items10")})
        Me.cmbThreshold.Name = "cmbThreshold"
        '
        'CompressorPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpCompressor)
        Me.Name = "CompressorPanel"
        Me.grpCompressor.ResumeLayout(False)
        Me.grpCompressor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpCompressor As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbExpanderRelease As ComboBox
    Friend WithEvents cmbCompressorRelease As ComboBox
    Friend WithEvents cmbExpanderRatio As ComboBox
    Friend WithEvents cmbCompressorRatio As ComboBox
    Friend WithEvents cmbThreshold As ComboBox
End Class
End Namespace
