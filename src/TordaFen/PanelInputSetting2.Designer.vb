Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelInputSetting2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelInputSetting2))
        Me.pnlDegital1 = New System.Windows.Forms.Panel()
        Me.lblHDBaseTPowerSupply = New System.Windows.Forms.Label()
        Me.cmbHDBaseTPowerSupply = New System.Windows.Forms.ComboBox()
        Me.cmbInputConnector = New System.Windows.Forms.ComboBox()
        Me.lblInputConnector = New System.Windows.Forms.Label()
        Me.PanelInputSettingOnlyAnalog1 = New TordaFen.PanelInputSettingOnlyAnalog()
        Me.PanelInputSettingOnlyDigital1 = New TordaFen.PanelInputSettingOnlyDigital()
        Me.cmbHDBaseTLongReachMode = New System.Windows.Forms.ComboBox()
        Me.lblHDBaseTLongReachMode = New System.Windows.Forms.Label()
        Me.grpInputTableFixed = New System.Windows.Forms.GroupBox()
        Me.lblAudioLevel = New System.Windows.Forms.Label()
        Me.lblAnalogInputType = New System.Windows.Forms.Label()
        Me.lblAspect = New System.Windows.Forms.Label()
        Me.optSelected = New System.Windows.Forms.RadioButton()
        Me.optAllFixed = New System.Windows.Forms.RadioButton()
        Me.cmbAudioLevel = New System.Windows.Forms.ComboBox()
        Me.cmbAnalogtype = New System.Windows.Forms.ComboBox()
        Me.cmbAspect = New System.Windows.Forms.ComboBox()
        Me.cmbSyncOff1 = New System.Windows.Forms.ComboBox()
        Me.lblInputOffCheck1 = New System.Windows.Forms.Label()
        Me.pnlDegital1.SuspendLayout()
        Me.grpInputTableFixed.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDegital1
        '
        Me.pnlDegital1.Controls.Add(Me.lblHDBaseTPowerSupply)
        Me.pnlDegital1.Controls.Add(Me.cmbHDBaseTPowerSupply)
        Me.pnlDegital1.Controls.Add(Me.cmbInputConnector)
        Me.pnlDegital1.Controls.Add(Me.lblInputConnector)
        Me.pnlDegital1.Controls.Add(Me.PanelInputSettingOnlyAnalog1)
        Me.pnlDegital1.Controls.Add(Me.PanelInputSettingOnlyDigital1)
        Me.pnlDegital1.Controls.Add(Me.cmbHDBaseTLongReachMode)
        Me.pnlDegital1.Controls.Add(Me.lblHDBaseTLongReachMode)
        Me.pnlDegital1.Controls.Add(Me.grpInputTableFixed)
        Me.pnlDegital1.Controls.Add(Me.cmbSyncOff1)
        Me.pnlDegital1.Controls.Add(Me.lblInputOffCheck1)
        resources.ApplyResources(Me.pnlDegital1, "pnlDegital1")
        Me.pnlDegital1.Name = "pnlDegital1"
        '
        'lblHDBaseTPowerSupply
        '
        resources.ApplyResources(Me.lblHDBaseTPowerSupply, "lblHDBaseTPowerSupply")
        Me.lblHDBaseTPowerSupply.Name = "lblHDBaseTPowerSupply"
        '
        'cmbHDBaseTPowerSupply
        '
        Me.cmbHDBaseTPowerSupply.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDBaseTPowerSupply.FormattingEnabled = True
        Me.cmbHDBaseTPowerSupply.Items.AddRange(New Object() {resources.GetString("cmbHDBaseTPowerSupply.Items"), resources.GetString("cmbHDBaseTPowerSupply.Items1")})
        resources.ApplyResources(Me.cmbHDBaseTPowerSupply, "cmbHDBaseTPowerSupply")
        Me.cmbHDBaseTPowerSupply.Name = "cmbHDBaseTPowerSupply"
        '
        'cmbInputConnector
        '
        Me.cmbInputConnector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInputConnector.FormattingEnabled = True
        Me.cmbInputConnector.Items.AddRange(New Object() {resources.GetString("cmbInputConnector.Items"), resources.GetString("cmbInputConnector.Items1")})
        resources.ApplyResources(Me.cmbInputConnector, "cmbInputConnector")
        Me.cmbInputConnector.Name = "cmbInputConnector"
        '
        'lblInputConnector
        '
        resources.ApplyResources(Me.lblInputConnector, "lblInputConnector")
        Me.lblInputConnector.Name = "lblInputConnector"
        '
        'PanelInputSettingOnlyAnalog1
        '
        resources.ApplyResources(Me.PanelInputSettingOnlyAnalog1, "PanelInputSettingOnlyAnalog1")
        Me.PanelInputSettingOnlyAnalog1.Name = "PanelInputSettingOnlyAnalog1"
        '
        'PanelInputSettingOnlyDigital1
        '
        resources.ApplyResources(Me.PanelInputSettingOnlyDigital1, "PanelInputSettingOnlyDigital1")
        Me.PanelInputSettingOnlyDigital1.Name = "PanelInputSettingOnlyDigital1"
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
        'grpInputTableFixed
        '
        Me.grpInputTableFixed.Controls.Add(Me.lblAudioLevel)
        Me.grpInputTableFixed.Controls.Add(Me.lblAnalogInputType)
        Me.grpInputTableFixed.Controls.Add(Me.lblAspect)
        Me.grpInputTableFixed.Controls.Add(Me.optSelected)
        Me.grpInputTableFixed.Controls.Add(Me.optAllFixed)
        Me.grpInputTableFixed.Controls.Add(Me.cmbAudioLevel)
        Me.grpInputTableFixed.Controls.Add(Me.cmbAnalogtype)
        Me.grpInputTableFixed.Controls.Add(Me.cmbAspect)
        resources.ApplyResources(Me.grpInputTableFixed, "grpInputTableFixed")
        Me.grpInputTableFixed.Name = "grpInputTableFixed"
        Me.grpInputTableFixed.TabStop = False
        '
        'lblAudioLevel
        '
        resources.ApplyResources(Me.lblAudioLevel, "lblAudioLevel")
        Me.lblAudioLevel.Name = "lblAudioLevel"
        '
        'lblAnalogInputType
        '
        resources.ApplyResources(Me.lblAnalogInputType, "lblAnalogInputType")
        Me.lblAnalogInputType.Name = "lblAnalogInputType"
        '
        'lblAspect
        '
        resources.ApplyResources(Me.lblAspect, "lblAspect")
        Me.lblAspect.Name = "lblAspect"
        '
        'optSelected
        '
        resources.ApplyResources(Me.optSelected, "optSelected")
        Me.optSelected.Name = "optSelected"
        Me.optSelected.TabStop = True
        Me.optSelected.UseVisualStyleBackColor = True
        '
        'optAllFixed
        '
        resources.ApplyResources(Me.optAllFixed, "optAllFixed")
        Me.optAllFixed.Name = "optAllFixed"
        Me.optAllFixed.TabStop = True
        Me.optAllFixed.UseVisualStyleBackColor = True
        '
        'cmbAudioLevel
        '
        Me.cmbAudioLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAudioLevel.FormattingEnabled = True
        Me.cmbAudioLevel.Items.AddRange(New Object() {resources.GetString("cmbAudioLevel.Items"), resources.GetString("cmbAudioLevel.Items1")})
        resources.ApplyResources(Me.cmbAudioLevel, "cmbAudioLevel")
        Me.cmbAudioLevel.Name = "cmbAudioLevel"
        '
        'cmbAnalogtype
        '
        Me.cmbAnalogtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnalogtype.FormattingEnabled = True
        Me.cmbAnalogtype.Items.AddRange(New Object() {resources.GetString("cmbAnalogtype.Items"), resources.GetString("cmbAnalogtype.Items1")})
        resources.ApplyResources(Me.cmbAnalogtype, "cmbAnalogtype")
        Me.cmbAnalogtype.Name = "cmbAnalogtype"
        '
        'cmbAspect
        '
        Me.cmbAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAspect.FormattingEnabled = True
        Me.cmbAspect.Items.AddRange(New Object() {resources.GetString("cmbAspect.Items"), resources.GetString("cmbAspect.Items1")})
        resources.ApplyResources(Me.cmbAspect, "cmbAspect")
        Me.cmbAspect.Name = "cmbAspect"
        '
        'cmbSyncOff1
        '
        Me.cmbSyncOff1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff1.FormattingEnabled = True
        Me.cmbSyncOff1.Items.AddRange(New Object() {resources.GetString("cmbSyncOff1.Items"), resources.GetString("cmbSyncOff1.Items1")})
        resources.ApplyResources(Me.cmbSyncOff1, "cmbSyncOff1")
        Me.cmbSyncOff1.Name = "cmbSyncOff1"
        '
        'lblInputOffCheck1
        '
        resources.ApplyResources(Me.lblInputOffCheck1, "lblInputOffCheck1")
        Me.lblInputOffCheck1.Name = "lblInputOffCheck1"
        '
        'PanelInputSetting2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlDegital1)
        Me.Name = "PanelInputSetting2"
        Me.pnlDegital1.ResumeLayout(False)
        Me.grpInputTableFixed.ResumeLayout(False)
        Me.grpInputTableFixed.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlDegital1 As Panel
    Friend WithEvents cmbSyncOff1 As ComboBox
    Friend WithEvents lblInputOffCheck1 As Label
    Friend WithEvents grpInputTableFixed As GroupBox
    Friend WithEvents lblAudioLevel As Label
    Friend WithEvents lblAnalogInputType As Label
    Friend WithEvents lblAspect As Label
    Friend WithEvents optSelected As RadioButton
    Friend WithEvents optAllFixed As RadioButton
    Friend WithEvents cmbAudioLevel As ComboBox
    Friend WithEvents cmbAnalogtype As ComboBox
    Friend WithEvents cmbAspect As ComboBox
    Friend WithEvents cmbHDBaseTLongReachMode As ComboBox
    Friend WithEvents lblHDBaseTLongReachMode As Label
    Friend WithEvents PanelInputSettingOnlyDigital1 As PanelInputSettingOnlyDigital
    Friend WithEvents PanelInputSettingOnlyAnalog1 As PanelInputSettingOnlyAnalog
    Friend WithEvents lblHDBaseTPowerSupply As Label
    Friend WithEvents cmbHDBaseTPowerSupply As ComboBox
    Friend WithEvents cmbInputConnector As ComboBox
    Friend WithEvents lblInputConnector As Label
End Class
End Namespace
