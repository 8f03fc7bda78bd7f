Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IXMETOR701AMPOutputSettingPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPOutputSettingPanel))
        Me.lblWipEffectColor = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.btnWipEffectColor = New System.Windows.Forms.Button()
        Me.picWipeEffectColor = New System.Windows.Forms.PictureBox()
        Me.cmbHDBaseTLongReachMode = New System.Windows.Forms.ComboBox()
        Me.lblHDBaseTLongReachMode = New System.Windows.Forms.Label()
        Me.tabOutoutSettingsConnector = New System.Windows.Forms.TabControl()
        Me.TabTimingOut1 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPOutputConnectorOutputSettingPanel1 = New TordaFen.IXMETOR701AMPOutputConnectorOutputSettingPanel()
        Me.TabTimingOut2 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPOutputConnectorOutputSettingPanel2 = New TordaFen.IXMETOR701AMPOutputConnectorOutputSettingPanel()
        Me.TabTimingOut3 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPOutputConnectorOutputSettingPanel3 = New TordaFen.IXMETOR701AMPOutputConnectorOutputSettingPanel()
        Me.tabPinP = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPMainAndPinPOutputSettingPanel1 = New TordaFen.IXMETOR701AMPMainAndPinPOutputSettingPanel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPMainAndPinPOutputSettingPanel2 = New TordaFen.IXMETOR701AMPMainAndPinPOutputSettingPanel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox14.SuspendLayout()
        CType(Me.picWipeEffectColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOutoutSettingsConnector.SuspendLayout()
        Me.TabTimingOut1.SuspendLayout()
        Me.TabTimingOut2.SuspendLayout()
        Me.TabTimingOut3.SuspendLayout()
        Me.tabPinP.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblWipEffectColor
        '
        Me.lblWipEffectColor.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblWipEffectColor, "lblWipEffectColor")
        Me.lblWipEffectColor.Name = "lblWipEffectColor"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.btnWipEffectColor)
        Me.GroupBox14.Controls.Add(Me.picWipeEffectColor)
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'btnWipEffectColor
        '
        resources.ApplyResources(Me.btnWipEffectColor, "btnWipEffectColor")
        Me.btnWipEffectColor.Name = "btnWipEffectColor"
        Me.btnWipEffectColor.UseVisualStyleBackColor = True
        '
        'picWipeEffectColor
        '
        Me.picWipeEffectColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picWipeEffectColor, "picWipeEffectColor")
        Me.picWipeEffectColor.Name = "picWipeEffectColor"
        Me.picWipeEffectColor.TabStop = False
        '
        'cmbHDBaseTLongReachMode
        '
        Me.cmbHDBaseTLongReachMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDBaseTLongReachMode.FormattingEnabled = True
        Me.cmbHDBaseTLongReachMode.Items.AddRange(New Object() {resources.GetString("cmbHDBaseTLongReachMode.Items"), resources.GetString("cmbHDBaseTLongReachMode.Items1")})
        resources.ApplyResources(Me.cmbHDBaseTLongReachMode, "cmbHDBaseTLongReachMode")
        Me.cmbHDBaseTLongReachMode.Name = "cmbHDBaseTLongReachMode"
        '
        'lblHDBaseTLongReachMode
        '
        resources.ApplyResources(Me.lblHDBaseTLongReachMode, "lblHDBaseTLongReachMode")
        Me.lblHDBaseTLongReachMode.Name = "lblHDBaseTLongReachMode"
        '
        'tabOutoutSettingsConnector
        '
        Me.tabOutoutSettingsConnector.Controls.Add(Me.TabTimingOut1)
        Me.tabOutoutSettingsConnector.Controls.Add(Me.TabTimingOut2)
        Me.tabOutoutSettingsConnector.Controls.Add(Me.TabTimingOut3)
        resources.ApplyResources(Me.tabOutoutSettingsConnector, "tabOutoutSettingsConnector")
        Me.tabOutoutSettingsConnector.Name = "tabOutoutSettingsConnector"
        Me.tabOutoutSettingsConnector.SelectedIndex = 0
        '
        'TabTimingOut1
        '
        Me.TabTimingOut1.Controls.Add(Me.IxmeTor701AMPOutputConnectorOutputSettingPanel1)
        resources.ApplyResources(Me.TabTimingOut1, "TabTimingOut1")
        Me.TabTimingOut1.Name = "TabTimingOut1"
        Me.TabTimingOut1.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPOutputConnectorOutputSettingPanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPOutputConnectorOutputSettingPanel1, "IxmeTor701AMPOutputConnectorOutputSettingPanel1")
        Me.IxmeTor701AMPOutputConnectorOutputSettingPanel1.Name = "IxmeTor701AMPOutputConnectorOutputSettingPanel1"
        Me.IxmeTor701AMPOutputConnectorOutputSettingPanel1.OutputConnector = IXMETOR701AMPOutputConnector.OutA
        '
        'TabTimingOut2
        '
        Me.TabTimingOut2.Controls.Add(Me.IxmeTor701AMPOutputConnectorOutputSettingPanel2)
        resources.ApplyResources(Me.TabTimingOut2, "TabTimingOut2")
        Me.TabTimingOut2.Name = "TabTimingOut2"
        Me.TabTimingOut2.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPOutputConnectorOutputSettingPanel2
        '
        resources.ApplyResources(Me.IxmeTor701AMPOutputConnectorOutputSettingPanel2, "IxmeTor701AMPOutputConnectorOutputSettingPanel2")
        Me.IxmeTor701AMPOutputConnectorOutputSettingPanel2.Name = "IxmeTor701AMPOutputConnectorOutputSettingPanel2"
        Me.IxmeTor701AMPOutputConnectorOutputSettingPanel2.OutputConnector = IXMETOR701AMPOutputConnector.OutB
        '
        'TabTimingOut3
        '
        Me.TabTimingOut3.Controls.Add(Me.IxmeTor701AMPOutputConnectorOutputSettingPanel3)
        resources.ApplyResources(Me.TabTimingOut3, "TabTimingOut3")
        Me.TabTimingOut3.Name = "TabTimingOut3"
        Me.TabTimingOut3.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPOutputConnectorOutputSettingPanel3
        '
        resources.ApplyResources(Me.IxmeTor701AMPOutputConnectorOutputSettingPanel3, "IxmeTor701AMPOutputConnectorOutputSettingPanel3")
        Me.IxmeTor701AMPOutputConnectorOutputSettingPanel3.Name = "IxmeTor701AMPOutputConnectorOutputSettingPanel3"
        Me.IxmeTor701AMPOutputConnectorOutputSettingPanel3.OutputConnector = IXMETOR701AMPOutputConnector.OUtC
        '
        'tabPinP
        '
        Me.tabPinP.Controls.Add(Me.TabPage1)
        Me.tabPinP.Controls.Add(Me.TabPage2)
        resources.ApplyResources(Me.tabPinP, "tabPinP")
        Me.tabPinP.Name = "tabPinP"
        Me.tabPinP.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPMainAndPinPOutputSettingPanel1)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPMainAndPinPOutputSettingPanel1
        '
        Me.IxmeTor701AMPMainAndPinPOutputSettingPanel1.ChannelNumber = 1
        resources.ApplyResources(Me.IxmeTor701AMPMainAndPinPOutputSettingPanel1, "IxmeTor701AMPMainAndPinPOutputSettingPanel1")
        Me.IxmeTor701AMPMainAndPinPOutputSettingPanel1.Name = "IxmeTor701AMPMainAndPinPOutputSettingPanel1"
        Me.IxmeTor701AMPMainAndPinPOutputSettingPanel1.PinPWindow = TordaFen.PinPWindow.Main
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.IxmeTor701AMPMainAndPinPOutputSettingPanel2)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPMainAndPinPOutputSettingPanel2
        '
        Me.IxmeTor701AMPMainAndPinPOutputSettingPanel2.ChannelNumber = 1
        resources.ApplyResources(Me.IxmeTor701AMPMainAndPinPOutputSettingPanel2, "IxmeTor701AMPMainAndPinPOutputSettingPanel2")
        Me.IxmeTor701AMPMainAndPinPOutputSettingPanel2.Name = "IxmeTor701AMPMainAndPinPOutputSettingPanel2"
        Me.IxmeTor701AMPMainAndPinPOutputSettingPanel2.PinPWindow = TordaFen.PinPWindow.PinP
        '
        'IXMETOR701AMPOutputSettingPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabPinP)
        Me.Controls.Add(Me.tabOutoutSettingsConnector)
        Me.Controls.Add(Me.cmbHDBaseTLongReachMode)
        Me.Controls.Add(Me.lblHDBaseTLongReachMode)
        Me.Controls.Add(Me.lblWipEffectColor)
        Me.Controls.Add(Me.GroupBox14)
        Me.Name = "IXMETOR701AMPOutputSettingPanel"
        Me.GroupBox14.ResumeLayout(False)
        CType(Me.picWipeEffectColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOutoutSettingsConnector.ResumeLayout(False)
        Me.TabTimingOut1.ResumeLayout(False)
        Me.TabTimingOut2.ResumeLayout(False)
        Me.TabTimingOut3.ResumeLayout(False)
        Me.tabPinP.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWipEffectColor As Label
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents btnWipEffectColor As Button
    Friend WithEvents picWipeEffectColor As PictureBox
    Friend WithEvents cmbHDBaseTLongReachMode As ComboBox
    Friend WithEvents lblHDBaseTLongReachMode As Label
    Friend WithEvents tabOutoutSettingsConnector As TabControl
    Friend WithEvents TabTimingOut1 As TabPage
    Friend WithEvents TabTimingOut2 As TabPage
    Friend WithEvents TabTimingOut3 As TabPage
    Friend WithEvents tabPinP As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents IxmeTor701AMPMainAndPinPOutputSettingPanel1 As IXMETOR701AMPMainAndPinPOutputSettingPanel
    Friend WithEvents IxmeTor701AMPMainAndPinPOutputSettingPanel2 As IXMETOR701AMPMainAndPinPOutputSettingPanel
    Friend WithEvents IxmeTor701AMPOutputConnectorOutputSettingPanel1 As IXMETOR701AMPOutputConnectorOutputSettingPanel
    Friend WithEvents IxmeTor701AMPOutputConnectorOutputSettingPanel2 As IXMETOR701AMPOutputConnectorOutputSettingPanel
    Friend WithEvents IxmeTor701AMPOutputConnectorOutputSettingPanel3 As IXMETOR701AMPOutputConnectorOutputSettingPanel
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
End Namespace
