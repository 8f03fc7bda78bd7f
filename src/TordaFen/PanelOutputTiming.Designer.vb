Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelOutputTiming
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOutputTiming))
        Me.grpTestParttern = New System.Windows.Forms.GroupBox()
        Me.cmbTestPattern = New System.Windows.Forms.ComboBox()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.btnAuto = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NumMaskTop = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.NumMaskBottom = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.NumMaskLeft = New System.Windows.Forms.NumericUpDown()
        Me.NumMaskRight = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.NumPosH = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.NumPosV = New System.Windows.Forms.NumericUpDown()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.NumSizeV = New System.Windows.Forms.NumericUpDown()
        Me.NumSizeH = New System.Windows.Forms.NumericUpDown()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.LabelResolution = New System.Windows.Forms.Label()
        Me.cmbResolution = New System.Windows.Forms.ComboBox()
        Me.LabelAspect = New System.Windows.Forms.Label()
        Me.cmbAspect = New System.Windows.Forms.ComboBox()
        Me.lblResolution1 = New System.Windows.Forms.Label()
        Me.lblBackColor = New System.Windows.Forms.Label()
        Me.grpColorSetting = New System.Windows.Forms.GroupBox()
        Me.btnBackColor = New System.Windows.Forms.Button()
        Me.picBackColor1 = New System.Windows.Forms.PictureBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.grpTestParttern.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumMaskTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumPosH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPosV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumSizeV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSizeH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpColorSetting.SuspendLayout()
        CType(Me.picBackColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpTestParttern
        '
        resources.ApplyResources(Me.grpTestParttern, "grpTestParttern")
        Me.grpTestParttern.Controls.Add(Me.cmbTestPattern)
        Me.grpTestParttern.Name = "grpTestParttern"
        Me.grpTestParttern.TabStop = False
        '
        'cmbTestPattern
        '
        resources.ApplyResources(Me.cmbTestPattern, "cmbTestPattern")
        Me.cmbTestPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTestPattern.FormattingEnabled = True
        Me.cmbTestPattern.Items.AddRange(New Object() {resources.GetString("cmbTestPattern.Items"), resources.GetString("cmbTestPattern.Items1"), resources.GetString("cmbTestPattern.Items2"), resources.GetString("cmbTestPattern.Items3"), resources.GetString("cmbTestPattern.Items4"), resources.GetString("cmbTestPattern.Items5"), resources.GetString("cmbTestPattern.Items6"), resources.GetString("cmbTestPattern.Items7"), resources.GetString("cmbTestPattern.Items8"), resources.GetString("cmbTestPattern.Items9"), resources.GetString("cmbTestPattern.Items10")})
        Me.cmbTestPattern.Name = "cmbTestPattern"
        '
        'GroupBox38
        '
        resources.ApplyResources(Me.GroupBox38, "GroupBox38")
        Me.GroupBox38.Controls.Add(Me.btnAuto)
        Me.GroupBox38.Controls.Add(Me.GroupBox2)
        Me.GroupBox38.Controls.Add(Me.GroupBox4)
        Me.GroupBox38.Controls.Add(Me.GroupBox6)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.TabStop = False
        '
        'btnAuto
        '
        resources.ApplyResources(Me.btnAuto, "btnAuto")
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.NumMaskTop)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.NumMaskBottom)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.NumMaskLeft)
        Me.GroupBox2.Controls.Add(Me.NumMaskRight)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'NumMaskTop
        '
        resources.ApplyResources(Me.NumMaskTop, "NumMaskTop")
        Me.NumMaskTop.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskTop.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskTop.Name = "NumMaskTop"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'NumMaskBottom
        '
        resources.ApplyResources(Me.NumMaskBottom, "NumMaskBottom")
        Me.NumMaskBottom.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskBottom.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskBottom.Name = "NumMaskBottom"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'NumMaskLeft
        '
        resources.ApplyResources(Me.NumMaskLeft, "NumMaskLeft")
        Me.NumMaskLeft.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskLeft.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskLeft.Name = "NumMaskLeft"
        '
        'NumMaskRight
        '
        resources.ApplyResources(Me.NumMaskRight, "NumMaskRight")
        Me.NumMaskRight.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskRight.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskRight.Name = "NumMaskRight"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.NumPosH)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.NumPosV)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'NumPosH
        '
        resources.ApplyResources(Me.NumPosH, "NumPosH")
        Me.NumPosH.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosH.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosH.Name = "NumPosH"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'NumPosV
        '
        resources.ApplyResources(Me.NumPosV, "NumPosV")
        Me.NumPosV.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosV.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosV.Name = "NumPosV"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.NumSizeV)
        Me.GroupBox6.Controls.Add(Me.NumSizeH)
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'NumSizeV
        '
        resources.ApplyResources(Me.NumSizeV, "NumSizeV")
        Me.NumSizeV.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeV.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeV.Name = "NumSizeV"
        '
        'NumSizeH
        '
        resources.ApplyResources(Me.NumSizeH, "NumSizeH")
        Me.NumSizeH.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeH.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeH.Name = "NumSizeH"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'LabelResolution
        '
        resources.ApplyResources(Me.LabelResolution, "LabelResolution")
        Me.LabelResolution.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelResolution.Name = "LabelResolution"
        '
        'cmbResolution
        '
        resources.ApplyResources(Me.cmbResolution, "cmbResolution")
        Me.cmbResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResolution.FormattingEnabled = True
        Me.cmbResolution.Items.AddRange(New Object() {resources.GetString("cmbResolution.Items"), resources.GetString("cmbResolution.Items1"), resources.GetString("cmbResolution.Items2"), resources.GetString("cmbResolution.Items3"), resources.GetString("cmbResolution.Items4"), resources.GetString("cmbResolution.Items5"), resources.GetString("cmbResolution.Items6"), resources.GetString("cmbResolution.Items7"), resources.GetString("cmbResolution.Items8"), resources.GetString("cmbResolution.Items9"), resources.GetString("cmbResolution.Items10"), resources.GetString("cmbResolution.Items11"), resources.GetString("cmbResolution.Items12"), resources.GetString("cmbResolution.Items13"), resources.GetString("cmbResolution.Items14"), resources.GetString("cmbResolution.Items15"), resources.GetString("cmbResolution.Items16"), resources.GetString("cmbResolution.Items17"), resources.GetString("cmbResolution.Items18"), resources.GetString("cmbResolution.Items19"), resources.GetString("cmbResolution.Items20"), resources.GetString("cmbResolution.Items21"), resources.GetString("cmbResolution.Items22"), resources.GetString("cmbResolution.Items23"), resources.GetString("cmbResolution.Items24"), resources.GetString("cmbResolution.Items25"), resources.GetString("cmbResolution.Items26"), resources.GetString("cmbResolution.Items27"), resources.GetString("cmbResolution.Items28"), resources.GetString("cmbResolution.Items29"), resources.GetString("cmbResolution.Items30")})
        Me.cmbResolution.Name = "cmbResolution"
        '
        'LabelAspect
        '
        resources.ApplyResources(Me.LabelAspect, "LabelAspect")
        Me.LabelAspect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAspect.Name = "LabelAspect"
        '
        'cmbAspect
        '
        resources.ApplyResources(Me.cmbAspect, "cmbAspect")
        Me.cmbAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAspect.FormattingEnabled = True
        Me.cmbAspect.Items.AddRange(New Object() {resources.GetString("cmbAspect.Items"), resources.GetString("cmbAspect.Items1"), resources.GetString("cmbAspect.Items2"), resources.GetString("cmbAspect.Items3"), resources.GetString("cmbAspect.Items4"), resources.GetString("cmbAspect.Items5")})
        Me.cmbAspect.Name = "cmbAspect"
        '
        'lblResolution1
        '
        resources.ApplyResources(Me.lblResolution1, "lblResolution1")
        Me.lblResolution1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResolution1.Name = "lblResolution1"
        '
        'lblBackColor
        '
        resources.ApplyResources(Me.lblBackColor, "lblBackColor")
        Me.lblBackColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBackColor.Name = "lblBackColor"
        '
        'grpColorSetting
        '
        resources.ApplyResources(Me.grpColorSetting, "grpColorSetting")
        Me.grpColorSetting.Controls.Add(Me.btnBackColor)
        Me.grpColorSetting.Controls.Add(Me.picBackColor1)
        Me.grpColorSetting.Name = "grpColorSetting"
        Me.grpColorSetting.TabStop = False
        '
        'btnBackColor
        '
        resources.ApplyResources(Me.btnBackColor, "btnBackColor")
        Me.btnBackColor.Name = "btnBackColor"
        Me.btnBackColor.UseVisualStyleBackColor = True
        '
        'picBackColor1
        '
        resources.ApplyResources(Me.picBackColor1, "picBackColor1")
        Me.picBackColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBackColor1.Name = "picBackColor1"
        Me.picBackColor1.TabStop = False
        '
        'PanelOutputTiming
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpTestParttern)
        Me.Controls.Add(Me.GroupBox38)
        Me.Controls.Add(Me.LabelResolution)
        Me.Controls.Add(Me.cmbResolution)
        Me.Controls.Add(Me.LabelAspect)
        Me.Controls.Add(Me.cmbAspect)
        Me.Controls.Add(Me.lblResolution1)
        Me.Controls.Add(Me.lblBackColor)
        Me.Controls.Add(Me.grpColorSetting)
        Me.Name = "PanelOutputTiming"
        Me.grpTestParttern.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumMaskTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NumPosH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPosV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumSizeV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSizeH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpColorSetting.ResumeLayout(False)
        CType(Me.picBackColor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpTestParttern As GroupBox
    Friend WithEvents cmbTestPattern As ComboBox
    Friend WithEvents GroupBox38 As GroupBox
    Friend WithEvents btnAuto As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents NumMaskTop As NumericUpDown
    Friend WithEvents Label34 As Label
    Friend WithEvents NumMaskBottom As NumericUpDown
    Friend WithEvents Label35 As Label
    Friend WithEvents NumMaskLeft As NumericUpDown
    Friend WithEvents NumMaskRight As NumericUpDown
    Friend WithEvents Label49 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents NumPosH As NumericUpDown
    Friend WithEvents Label52 As Label
    Friend WithEvents NumPosV As NumericUpDown
    Friend WithEvents Label53 As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents NumSizeV As NumericUpDown
    Friend WithEvents NumSizeH As NumericUpDown
    Friend WithEvents Label54 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents LabelResolution As Label
    Friend WithEvents cmbResolution As ComboBox
    Friend WithEvents LabelAspect As Label
    Friend WithEvents cmbAspect As ComboBox
    Friend WithEvents lblResolution1 As Label
    Friend WithEvents lblBackColor As Label
    Friend WithEvents grpColorSetting As GroupBox
    Friend WithEvents btnBackColor As Button
    Friend WithEvents picBackColor1 As PictureBox
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
End Namespace
