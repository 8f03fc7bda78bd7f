Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelAnalogInput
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelAnalogInput))
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.cmbKind = New System.Windows.Forms.ComboBox()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.grpAnalogInput = New System.Windows.Forms.GroupBox()
        Me.GroupBox46.SuspendLayout()
        Me.grpAnalogInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox46
        '
        resources.ApplyResources(Me.GroupBox46, "GroupBox46")
        Me.GroupBox46.Controls.Add(Me.cmbKind)
        Me.GroupBox46.Controls.Add(Me.Label323)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.TabStop = False
        '
        'cmbKind
        '
        resources.ApplyResources(Me.cmbKind, "cmbKind")
        Me.cmbKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind.FormattingEnabled = True
        Me.cmbKind.Items.AddRange(New Object() {resources.GetString("cmbKind.Items"), resources.GetString("cmbKind.Items1"), resources.GetString("cmbKind.Items2"), resources.GetString("cmbKind.Items3"), resources.GetString("cmbKind.Items4"), resources.GetString("cmbKind.Items5")})
        Me.cmbKind.Name = "cmbKind"
        '
        'Label323
        '
        resources.ApplyResources(Me.Label323, "Label323")
        Me.Label323.Name = "Label323"
        '
        'grpAnalogInput
        '
        resources.ApplyResources(Me.grpAnalogInput, "grpAnalogInput")
        Me.grpAnalogInput.Controls.Add(Me.GroupBox46)
        Me.grpAnalogInput.Name = "grpAnalogInput"
        Me.grpAnalogInput.TabStop = False
        '
        'PanelAnalogInput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpAnalogInput)
        Me.Name = "PanelAnalogInput"
        Me.GroupBox46.ResumeLayout(False)
        Me.grpAnalogInput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox46 As GroupBox
    Friend WithEvents cmbKind As ComboBox
    Friend WithEvents Label323 As Label
    Friend WithEvents grpAnalogInput As GroupBox
End Class
End Namespace
