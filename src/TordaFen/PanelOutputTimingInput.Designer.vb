Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelOutputTimingInput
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOutputTimingInput))
        Me.cmbInputAspect = New System.Windows.Forms.ComboBox()
        Me.btnInAuto = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.numInMaskTop = New System.Windows.Forms.NumericUpDown()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.numInMaskBottom = New System.Windows.Forms.NumericUpDown()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.numInMaskLeft = New System.Windows.Forms.NumericUpDown()
        Me.numInMaskRight = New System.Windows.Forms.NumericUpDown()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.numInPosH = New System.Windows.Forms.NumericUpDown()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.numInPosV = New System.Windows.Forms.NumericUpDown()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.numInSizeV = New System.Windows.Forms.NumericUpDown()
        Me.numInSizeH = New System.Windows.Forms.NumericUpDown()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.cmbAspectProcess = New System.Windows.Forms.ComboBox()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numOverScan = New System.Windows.Forms.NumericUpDown()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        CType(Me.numInMaskTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox36.SuspendLayout()
        CType(Me.numInPosH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox37.SuspendLayout()
        CType(Me.numInSizeV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbInputAspect
        '
        Me.cmbInputAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInputAspect.FormattingEnabled = True
        Me.cmbInputAspect.Items.AddRange(New Object() {resources.GetString("cmbInputAspect.Items"), resources.GetString("cmbInputAspect.Items1"), resources.GetString("cmbInputAspect.Items2"), resources.GetString("cmbInputAspect.Items3"), resources.GetString("cmbInputAspect.Items4"), resources.GetString("cmbInputAspect.Items5"), resources.GetString("cmbInputAspect.Items6"), resources.GetString("cmbInputAspect.Items7"), resources.GetString("cmbInputAspect.Items8"), resources.GetString("cmbInputAspect.Items9"), resources.GetString("cmbInputAspect.Items10")})
        resources.ApplyResources(Me.cmbInputAspect, "cmbInputAspect")
        Me.cmbInputAspect.Name = "cmbInputAspect"
        '
        'btnInAuto
        '
        resources.ApplyResources(Me.btnInAuto, "btnInAuto")
        Me.btnInAuto.Name = "btnInAuto"
        Me.btnInAuto.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox35)
        Me.GroupBox5.Controls.Add(Me.GroupBox36)
        Me.GroupBox5.Controls.Add(Me.GroupBox37)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.numInMaskTop)
        Me.GroupBox35.Controls.Add(Me.Label183)
        Me.GroupBox35.Controls.Add(Me.numInMaskBottom)
        Me.GroupBox35.Controls.Add(Me.Label184)
        Me.GroupBox35.Controls.Add(Me.numInMaskLeft)
        Me.GroupBox35.Controls.Add(Me.numInMaskRight)
        Me.GroupBox35.Controls.Add(Me.Label185)
        Me.GroupBox35.Controls.Add(Me.Label186)
        resources.ApplyResources(Me.GroupBox35, "GroupBox35")
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.TabStop = False
        '
        'numInMaskTop
        '
        resources.ApplyResources(Me.numInMaskTop, "numInMaskTop")
        Me.numInMaskTop.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskTop.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskTop.Name = "numInMaskTop"
        '
        'Label183
        '
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.Name = "Label183"
        '
        'numInMaskBottom
        '
        resources.ApplyResources(Me.numInMaskBottom, "numInMaskBottom")
        Me.numInMaskBottom.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskBottom.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskBottom.Name = "numInMaskBottom"
        '
        'Label184
        '
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.Name = "Label184"
        '
        'numInMaskLeft
        '
        resources.ApplyResources(Me.numInMaskLeft, "numInMaskLeft")
        Me.numInMaskLeft.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskLeft.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskLeft.Name = "numInMaskLeft"
        '
        'numInMaskRight
        '
        resources.ApplyResources(Me.numInMaskRight, "numInMaskRight")
        Me.numInMaskRight.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numInMaskRight.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.numInMaskRight.Name = "numInMaskRight"
        '
        'Label185
        '
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.Name = "Label185"
        '
        'Label186
        '
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.Name = "Label186"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.numInPosH)
        Me.GroupBox36.Controls.Add(Me.Label187)
        Me.GroupBox36.Controls.Add(Me.numInPosV)
        Me.GroupBox36.Controls.Add(Me.Label190)
        resources.ApplyResources(Me.GroupBox36, "GroupBox36")
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.TabStop = False
        '
        'numInPosH
        '
        resources.ApplyResources(Me.numInPosH, "numInPosH")
        Me.numInPosH.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosH.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosH.Name = "numInPosH"
        '
        'Label187
        '
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.Name = "Label187"
        '
        'numInPosV
        '
        resources.ApplyResources(Me.numInPosV, "numInPosV")
        Me.numInPosV.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInPosV.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInPosV.Name = "numInPosV"
        '
        'Label190
        '
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.Name = "Label190"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.numInSizeV)
        Me.GroupBox37.Controls.Add(Me.numInSizeH)
        Me.GroupBox37.Controls.Add(Me.Label191)
        Me.GroupBox37.Controls.Add(Me.Label192)
        resources.ApplyResources(Me.GroupBox37, "GroupBox37")
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.TabStop = False
        '
        'numInSizeV
        '
        resources.ApplyResources(Me.numInSizeV, "numInSizeV")
        Me.numInSizeV.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeV.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeV.Name = "numInSizeV"
        '
        'numInSizeH
        '
        resources.ApplyResources(Me.numInSizeH, "numInSizeH")
        Me.numInSizeH.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numInSizeH.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numInSizeH.Name = "numInSizeH"
        '
        'Label191
        '
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.Name = "Label191"
        '
        'Label192
        '
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.Name = "Label192"
        '
        'cmbAspectProcess
        '
        Me.cmbAspectProcess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAspectProcess.FormattingEnabled = True
        Me.cmbAspectProcess.Items.AddRange(New Object() {resources.GetString("cmbAspectProcess.Items"), resources.GetString("cmbAspectProcess.Items1")})
        resources.ApplyResources(Me.cmbAspectProcess, "cmbAspectProcess")
        Me.cmbAspectProcess.Name = "cmbAspectProcess"
        '
        'Label189
        '
        Me.Label189.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.Name = "Label189"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'numOverScan
        '
        resources.ApplyResources(Me.numOverScan, "numOverScan")
        Me.numOverScan.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numOverScan.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numOverScan.Name = "numOverScan"
        Me.numOverScan.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label188
        '
        Me.Label188.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.Name = "Label188"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'PanelOutputTimingInput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbInputAspect)
        Me.Controls.Add(Me.btnInAuto)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.cmbAspectProcess)
        Me.Controls.Add(Me.Label189)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.numOverScan)
        Me.Controls.Add(Me.Label188)
        Me.Controls.Add(Me.Label8)
        Me.Name = "PanelOutputTimingInput"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        CType(Me.numInMaskTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInMaskRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        CType(Me.numInPosH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInPosV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        CType(Me.numInSizeV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInSizeH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverScan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbInputAspect As ComboBox
    Friend WithEvents btnInAuto As Button
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox35 As GroupBox
    Friend WithEvents numInMaskTop As NumericUpDown
    Friend WithEvents Label183 As Label
    Friend WithEvents numInMaskBottom As NumericUpDown
    Friend WithEvents Label184 As Label
    Friend WithEvents numInMaskLeft As NumericUpDown
    Friend WithEvents numInMaskRight As NumericUpDown
    Friend WithEvents Label185 As Label
    Friend WithEvents Label186 As Label
    Friend WithEvents GroupBox36 As GroupBox
    Friend WithEvents numInPosH As NumericUpDown
    Friend WithEvents Label187 As Label
    Friend WithEvents numInPosV As NumericUpDown
    Friend WithEvents Label190 As Label
    Friend WithEvents GroupBox37 As GroupBox
    Friend WithEvents numInSizeV As NumericUpDown
    Friend WithEvents numInSizeH As NumericUpDown
    Friend WithEvents Label191 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents cmbAspectProcess As ComboBox
    Friend WithEvents Label189 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents numOverScan As NumericUpDown
    Friend WithEvents Label188 As Label
    Friend WithEvents Label8 As Label
End Class
End Namespace
