Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelInputSettingOnlyAnalog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelInputSettingOnlyAnalog))
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.cmbKind6 = New System.Windows.Forms.ComboBox()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.GroupBox41.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox41
        '
        resources.ApplyResources(Me.GroupBox41, "GroupBox41")
        Me.GroupBox41.Controls.Add(Me.cmbKind6)
        Me.GroupBox41.Controls.Add(Me.Label285)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.TabStop = False
        '
        'cmbKind6
        '
        resources.ApplyResources(Me.cmbKind6, "cmbKind6")
        Me.cmbKind6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind6.FormattingEnabled = True
        Me.cmbKind6.Items.AddRange(New Object() {resources.GetString("cmbKind6.Items"), resources.GetString("cmbKind6.Items1"), resources.GetString("cmbKind6.Items2"), resources.GetString("cmbKind6.Items3"), resources.GetString("cmbKind6.Items4"), resources.GetString("cmbKind6.Items5")})
        Me.cmbKind6.Name = "cmbKind6"
        '
        'Label285
        '
        resources.ApplyResources(Me.Label285, "Label285")
        Me.Label285.Name = "Label285"
        '
        'PanelInputSettingOnlyAnalog
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox41)
        Me.Name = "PanelInputSettingOnlyAnalog"
        Me.GroupBox41.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox41 As GroupBox
    Friend WithEvents cmbKind6 As ComboBox
    Friend WithEvents Label285 As Label
End Class
End Namespace
