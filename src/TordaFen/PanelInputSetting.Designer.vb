Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelInputSetting
    Inherits System.Windows.Forms.UserControl

    'ユーザー コントロールがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelInputSetting))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupImageEffect = New System.Windows.Forms.GroupBox()
        Me.btn = New System.Windows.Forms.Button()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.numBright = New System.Windows.Forms.NumericUpDown()
        Me.numSetup = New System.Windows.Forms.NumericUpDown()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.numSat = New System.Windows.Forms.NumericUpDown()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.numContBlue = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen = New System.Windows.Forms.NumericUpDown()
        Me.numHue = New System.Windows.Forms.NumericUpDown()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.numContRed = New System.Windows.Forms.NumericUpDown()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.pnlDegital = New System.Windows.Forms.Panel()
        Me.grpInputTableFixed = New System.Windows.Forms.GroupBox()
        Me.lblAudioLevel = New System.Windows.Forms.Label()
        Me.lblAnalogInputType = New System.Windows.Forms.Label()
        Me.lblAspect = New System.Windows.Forms.Label()
        Me.optSelected = New System.Windows.Forms.RadioButton()
        Me.optAllFixed = New System.Windows.Forms.RadioButton()
        Me.cmbAudioLevel = New System.Windows.Forms.ComboBox()
        Me.cmbAnalogtype = New System.Windows.Forms.ComboBox()
        Me.cmbAspect = New System.Windows.Forms.ComboBox()
        Me.grpDegital = New System.Windows.Forms.GroupBox()
        Me.cmbEqu = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP = New System.Windows.Forms.ComboBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.optOff = New System.Windows.Forms.RadioButton()
        Me.optOn = New System.Windows.Forms.RadioButton()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.numCount = New System.Windows.Forms.NumericUpDown()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cmbSyncOff = New System.Windows.Forms.ComboBox()
        Me.lblInputOffCheck = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupImageEffect.SuspendLayout()
        CType(Me.numBright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDegital.SuspendLayout()
        Me.grpInputTableFixed.SuspendLayout()
        Me.grpDegital.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupImageEffect)
        Me.Panel1.Controls.Add(Me.pnlDegital)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'GroupImageEffect
        '
        Me.GroupImageEffect.Controls.Add(Me.btn)
        Me.GroupImageEffect.Controls.Add(Me.Label105)
        Me.GroupImageEffect.Controls.Add(Me.Label106)
        Me.GroupImageEffect.Controls.Add(Me.Label107)
        Me.GroupImageEffect.Controls.Add(Me.Label108)
        Me.GroupImageEffect.Controls.Add(Me.Label109)
        Me.GroupImageEffect.Controls.Add(Me.Label110)
        Me.GroupImageEffect.Controls.Add(Me.Label113)
        Me.GroupImageEffect.Controls.Add(Me.numBright)
        Me.GroupImageEffect.Controls.Add(Me.numSetup)
        Me.GroupImageEffect.Controls.Add(Me.Label117)
        Me.GroupImageEffect.Controls.Add(Me.numSat)
        Me.GroupImageEffect.Controls.Add(Me.Label118)
        Me.GroupImageEffect.Controls.Add(Me.Label119)
        Me.GroupImageEffect.Controls.Add(Me.Label120)
        Me.GroupImageEffect.Controls.Add(Me.Label121)
        Me.GroupImageEffect.Controls.Add(Me.numContBlue)
        Me.GroupImageEffect.Controls.Add(Me.numContGreen)
        Me.GroupImageEffect.Controls.Add(Me.numHue)
        Me.GroupImageEffect.Controls.Add(Me.Label122)
        Me.GroupImageEffect.Controls.Add(Me.numContRed)
        Me.GroupImageEffect.Controls.Add(Me.Label150)
        Me.GroupImageEffect.Controls.Add(Me.Label151)
        resources.ApplyResources(Me.GroupImageEffect, "GroupImageEffect")
        Me.GroupImageEffect.Name = "GroupImageEffect"
        Me.GroupImageEffect.TabStop = False
        '
        'btn
        '
        resources.ApplyResources(Me.btn, "btn")
        Me.btn.Name = "btn"
        Me.btn.UseVisualStyleBackColor = True
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Name = "Label105"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Name = "Label106"
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Name = "Label107"
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        '
        'numBright
        '
        resources.ApplyResources(Me.numBright, "numBright")
        Me.numBright.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright.Name = "numBright"
        Me.numBright.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup
        '
        Me.numSetup.DecimalPlaces = 1
        Me.numSetup.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        resources.ApplyResources(Me.numSetup, "numSetup")
        Me.numSetup.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup.Name = "numSetup"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'numSat
        '
        resources.ApplyResources(Me.numSat, "numSat")
        Me.numSat.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat.Name = "numSat"
        Me.numSat.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.Name = "Label118"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Name = "Label119"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.Name = "Label120"
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Name = "Label121"
        '
        'numContBlue
        '
        resources.ApplyResources(Me.numContBlue, "numContBlue")
        Me.numContBlue.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue.Name = "numContBlue"
        Me.numContBlue.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen
        '
        resources.ApplyResources(Me.numContGreen, "numContGreen")
        Me.numContGreen.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen.Name = "numContGreen"
        Me.numContGreen.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue
        '
        resources.ApplyResources(Me.numHue, "numHue")
        Me.numHue.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue.Name = "numHue"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
        '
        'numContRed
        '
        resources.ApplyResources(Me.numContRed, "numContRed")
        Me.numContRed.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed.Name = "numContRed"
        Me.numContRed.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label150
        '
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.Name = "Label150"
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.Name = "Label151"
        '
        'pnlDegital
        '
        Me.pnlDegital.Controls.Add(Me.grpInputTableFixed)
        Me.pnlDegital.Controls.Add(Me.grpDegital)
        Me.pnlDegital.Controls.Add(Me.cmbSyncOff)
        Me.pnlDegital.Controls.Add(Me.lblInputOffCheck)
        resources.ApplyResources(Me.pnlDegital, "pnlDegital")
        Me.pnlDegital.Name = "pnlDegital"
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
        'grpDegital
        '
        Me.grpDegital.Controls.Add(Me.cmbEqu)
        Me.grpDegital.Controls.Add(Me.cmbHDCP)
        Me.grpDegital.Controls.Add(Me.Label101)
        Me.grpDegital.Controls.Add(Me.GroupBox12)
        Me.grpDegital.Controls.Add(Me.Label103)
        resources.ApplyResources(Me.grpDegital, "grpDegital")
        Me.grpDegital.Name = "grpDegital"
        Me.grpDegital.TabStop = False
        '
        'cmbEqu
        '
        Me.cmbEqu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu.FormattingEnabled = True
        Me.cmbEqu.Items.AddRange(New Object() {resources.GetString("cmbEqu.Items"), resources.GetString("cmbEqu.Items1")})
        resources.ApplyResources(Me.cmbEqu, "cmbEqu")
        Me.cmbEqu.Name = "cmbEqu"
        '
        'cmbHDCP
        '
        Me.cmbHDCP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP.FormattingEnabled = True
        Me.cmbHDCP.Items.AddRange(New Object() {resources.GetString("cmbHDCP.Items"), resources.GetString("cmbHDCP.Items1")})
        resources.ApplyResources(Me.cmbHDCP, "cmbHDCP")
        Me.cmbHDCP.Name = "cmbHDCP"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.optOff)
        Me.GroupBox12.Controls.Add(Me.optOn)
        Me.GroupBox12.Controls.Add(Me.Label102)
        Me.GroupBox12.Controls.Add(Me.numCount)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'optOff
        '
        resources.ApplyResources(Me.optOff, "optOff")
        Me.optOff.Name = "optOff"
        Me.optOff.TabStop = True
        Me.optOff.UseVisualStyleBackColor = True
        '
        'optOn
        '
        resources.ApplyResources(Me.optOn, "optOn")
        Me.optOn.Name = "optOn"
        Me.optOn.TabStop = True
        Me.optOn.UseVisualStyleBackColor = True
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'numCount
        '
        Me.numCount.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        resources.ApplyResources(Me.numCount, "numCount")
        Me.numCount.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount.Name = "numCount"
        Me.numCount.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'cmbSyncOff
        '
        Me.cmbSyncOff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyncOff.FormattingEnabled = True
        Me.cmbSyncOff.Items.AddRange(New Object() {resources.GetString("cmbSyncOff.Items"), resources.GetString("cmbSyncOff.Items1")})
        resources.ApplyResources(Me.cmbSyncOff, "cmbSyncOff")
        Me.cmbSyncOff.Name = "cmbSyncOff"
        '
        'lblInputOffCheck
        '
        resources.ApplyResources(Me.lblInputOffCheck, "lblInputOffCheck")
        Me.lblInputOffCheck.Name = "lblInputOffCheck"
        '
        'PanelInputSetting
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "PanelInputSetting"
        Me.Panel1.ResumeLayout(False)
        Me.GroupImageEffect.ResumeLayout(False)
        Me.GroupImageEffect.PerformLayout()
        CType(Me.numBright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDegital.ResumeLayout(False)
        Me.grpInputTableFixed.ResumeLayout(False)
        Me.grpInputTableFixed.PerformLayout()
        Me.grpDegital.ResumeLayout(False)
        Me.grpDegital.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupImageEffect As GroupBox
    Friend WithEvents btn As Button
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents numBright As NumericUpDown
    Friend WithEvents numSetup As NumericUpDown
    Friend WithEvents Label117 As Label
    Friend WithEvents numSat As NumericUpDown
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents numContBlue As NumericUpDown
    Friend WithEvents numContGreen As NumericUpDown
    Friend WithEvents numHue As NumericUpDown
    Friend WithEvents Label122 As Label
    Friend WithEvents numContRed As NumericUpDown
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents pnlDegital As Panel
    Friend WithEvents grpDegital As GroupBox
    Friend WithEvents cmbEqu As ComboBox
    Friend WithEvents cmbHDCP As ComboBox
    Friend WithEvents Label101 As Label
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents optOff As RadioButton
    Friend WithEvents optOn As RadioButton
    Friend WithEvents Label102 As Label
    Friend WithEvents numCount As NumericUpDown
    Friend WithEvents Label103 As Label
    Friend WithEvents cmbSyncOff As ComboBox
    Friend WithEvents lblInputOffCheck As Label
    Friend WithEvents grpInputTableFixed As GroupBox
    Friend WithEvents cmbAspect As ComboBox
    Friend WithEvents optSelected As RadioButton
    Friend WithEvents optAllFixed As RadioButton
    Friend WithEvents cmbAudioLevel As ComboBox
    Friend WithEvents cmbAnalogtype As ComboBox
    Friend WithEvents lblAudioLevel As Label
    Friend WithEvents lblAnalogInputType As Label
    Friend WithEvents lblAspect As Label
End Class
End Namespace
