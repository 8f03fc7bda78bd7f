Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelVideoInputChangebleType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelVideoInputChangebleType))
        Me.btnTiming1 = New System.Windows.Forms.Button()
        Me.grpDigitalSelect = New System.Windows.Forms.GroupBox()
        Me.optDigital = New System.Windows.Forms.RadioButton()
        Me.optAnalog = New System.Windows.Forms.RadioButton()
        Me.PanelImageEffect1 = New TordaFen.PanelImageEffect()
        Me.PanelInputSetting21 = New TordaFen.PanelInputSetting2()
        Me.grpDigitalSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnTiming1
        '
        resources.ApplyResources(Me.btnTiming1, "btnTiming1")
        Me.btnTiming1.Name = "btnTiming1"
        Me.btnTiming1.UseVisualStyleBackColor = True
        '
        'grpDigitalSelect
        '
        resources.ApplyResources(Me.grpDigitalSelect, "grpDigitalSelect")
        Me.grpDigitalSelect.Controls.Add(Me.optDigital)
        Me.grpDigitalSelect.Controls.Add(Me.optAnalog)
        Me.grpDigitalSelect.Name = "grpDigitalSelect"
        Me.grpDigitalSelect.TabStop = False
        '
        'optDigital
        '
        resources.ApplyResources(Me.optDigital, "optDigital")
        Me.optDigital.Name = "optDigital"
        Me.optDigital.TabStop = True
        Me.optDigital.UseVisualStyleBackColor = True
        '
        'optAnalog
        '
        resources.ApplyResources(Me.optAnalog, "optAnalog")
        Me.optAnalog.Name = "optAnalog"
        Me.optAnalog.TabStop = True
        Me.optAnalog.UseVisualStyleBackColor = True
        '
        'PanelImageEffect1
        '
        resources.ApplyResources(Me.PanelImageEffect1, "PanelImageEffect1")
        Me.PanelImageEffect1.Name = "PanelImageEffect1"
        '
        'PanelInputSetting21
        '
        resources.ApplyResources(Me.PanelInputSetting21, "PanelInputSetting21")
        Me.PanelInputSetting21.Name = "PanelInputSetting21"
        '
        'PanelVideoInputChangebleType
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpDigitalSelect)
        Me.Controls.Add(Me.btnTiming1)
        Me.Controls.Add(Me.PanelImageEffect1)
        Me.Controls.Add(Me.PanelInputSetting21)
        Me.Name = "PanelVideoInputChangebleType"
        Me.grpDigitalSelect.ResumeLayout(False)
        Me.grpDigitalSelect.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTiming1 As Button
    Friend WithEvents PanelImageEffect1 As PanelImageEffect
    Friend WithEvents PanelInputSetting21 As PanelInputSetting2
    Friend WithEvents grpDigitalSelect As GroupBox
    Friend WithEvents optDigital As RadioButton
    Friend WithEvents optAnalog As RadioButton
End Class
End Namespace
