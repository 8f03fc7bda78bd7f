Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPMixingPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPMixingPanel))
        Me.lblMIC = New System.Windows.Forms.Label()
        Me.cmbMIC = New System.Windows.Forms.ComboBox()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.cmbLine = New System.Windows.Forms.ComboBox()
        Me.lblAnalogInput = New System.Windows.Forms.Label()
        Me.cmbAnalogInput = New System.Windows.Forms.ComboBox()
        Me.lblDigitalInput = New System.Windows.Forms.Label()
        Me.cmbDigitalInput = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMIC
        '
        resources.ApplyResources(Me.lblMIC, "lblMIC")
        Me.lblMIC.Name = "lblMIC"
        '
        'cmbMIC
        '
        resources.ApplyResources(Me.cmbMIC, "cmbMIC")
        Me.cmbMIC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMIC.FormattingEnabled = True
        Me.cmbMIC.Items.AddRange(New Object() {resources.GetString("cmbMIC.Items"), resources.GetString("cmbMIC.Items1")})
        Me.cmbMIC.Name = "cmbMIC"
        '
        'lblLine
        '
        resources.ApplyResources(Me.lblLine, "lblLine")
        Me.lblLine.Name = "lblLine"
        '
        'cmbLine
        '
        resources.ApplyResources(Me.cmbLine, "cmbLine")
        Me.cmbLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLine.FormattingEnabled = True
        Me.cmbLine.Items.AddRange(New Object() {resources.GetString("cmbLine.Items"), resources.GetString("cmbLine.Items1")})
        Me.cmbLine.Name = "cmbLine"
        '
        'lblAnalogInput
        '
        resources.ApplyResources(Me.lblAnalogInput, "lblAnalogInput")
        Me.lblAnalogInput.Name = "lblAnalogInput"
        '
        'cmbAnalogInput
        '
        resources.ApplyResources(Me.cmbAnalogInput, "cmbAnalogInput")
        Me.cmbAnalogInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnalogInput.FormattingEnabled = True
        Me.cmbAnalogInput.Items.AddRange(New Object() {resources.GetString("cmbAnalogInput.Items"), resources.GetString("cmbAnalogInput.Items1")})
        Me.cmbAnalogInput.Name = "cmbAnalogInput"
        '
        'lblDigitalInput
        '
        resources.ApplyResources(Me.lblDigitalInput, "lblDigitalInput")
        Me.lblDigitalInput.Name = "lblDigitalInput"
        '
        'cmbDigitalInput
        '
        resources.ApplyResources(Me.cmbDigitalInput, "cmbDigitalInput")
        Me.cmbDigitalInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalInput.FormattingEnabled = True
        Me.cmbDigitalInput.Items.AddRange(New Object() {resources.GetString("cmbDigitalInput.Items"), resources.GetString("cmbDigitalInput.Items1")})
        Me.cmbDigitalInput.Name = "cmbDigitalInput"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.lblDigitalInput)
        Me.GroupBox1.Controls.Add(Me.lblMIC)
        Me.GroupBox1.Controls.Add(Me.cmbDigitalInput)
        Me.GroupBox1.Controls.Add(Me.cmbMIC)
        Me.GroupBox1.Controls.Add(Me.cmbAnalogInput)
        Me.GroupBox1.Controls.Add(Me.lblLine)
        Me.GroupBox1.Controls.Add(Me.lblAnalogInput)
        Me.GroupBox1.Controls.Add(Me.cmbLine)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'IXMETOR701AMPMixingPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "IXMETOR701AMPMixingPanel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblMIC As Label
    Friend WithEvents cmbMIC As ComboBox
    Friend WithEvents lblLine As Label
    Friend WithEvents cmbLine As ComboBox
    Friend WithEvents lblAnalogInput As Label
    Friend WithEvents cmbAnalogInput As ComboBox
    Friend WithEvents lblDigitalInput As Label
    Friend WithEvents cmbDigitalInput As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
End Class
End Namespace
