Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelInputTiming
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelInputTiming))
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.grpAnalog = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbKeisoku = New System.Windows.Forms.ComboBox()
        Me.btnAspect = New System.Windows.Forms.Button()
        Me.numTrack = New System.Windows.Forms.NumericUpDown()
        Me.LabelTracking = New System.Windows.Forms.Label()
        Me.cmbKnown = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbStart = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnExc = New System.Windows.Forms.Button()
        Me.LabelLine2 = New System.Windows.Forms.Label()
        Me.numVWide = New System.Windows.Forms.NumericUpDown()
        Me.LabelVDisplay = New System.Windows.Forms.Label()
        Me.LabelLine1 = New System.Windows.Forms.Label()
        Me.numVStart = New System.Windows.Forms.NumericUpDown()
        Me.LabelVStart = New System.Windows.Forms.Label()
        Me.LabelDot3 = New System.Windows.Forms.Label()
        Me.numHWide = New System.Windows.Forms.NumericUpDown()
        Me.LabelHDisplay = New System.Windows.Forms.Label()
        Me.LabelDot2 = New System.Windows.Forms.Label()
        Me.numHStart = New System.Windows.Forms.NumericUpDown()
        Me.LabelHStart = New System.Windows.Forms.Label()
        Me.LabelDot1 = New System.Windows.Forms.Label()
        Me.numHTotal = New System.Windows.Forms.NumericUpDown()
        Me.LabelHTotal = New System.Windows.Forms.Label()
        Me.grpAnalog.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVWide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHWide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.Name = "lblInfo"
        '
        'grpAnalog
        '
        Me.grpAnalog.Controls.Add(Me.GroupBox1)
        Me.grpAnalog.Controls.Add(Me.numTrack)
        Me.grpAnalog.Controls.Add(Me.LabelTracking)
        Me.grpAnalog.Controls.Add(Me.cmbKnown)
        Me.grpAnalog.Controls.Add(Me.Label10)
        Me.grpAnalog.Controls.Add(Me.cmbStart)
        Me.grpAnalog.Controls.Add(Me.Label9)
        Me.grpAnalog.Controls.Add(Me.btnExc)
        resources.ApplyResources(Me.grpAnalog, "grpAnalog")
        Me.grpAnalog.Name = "grpAnalog"
        Me.grpAnalog.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbKeisoku)
        Me.GroupBox1.Controls.Add(Me.btnAspect)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbKeisoku
        '
        Me.cmbKeisoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeisoku.FormattingEnabled = True
        Me.cmbKeisoku.Items.AddRange(New Object() {resources.GetString("cmbKeisoku.Items"), resources.GetString("cmbKeisoku.Items1"), resources.GetString("cmbKeisoku.Items2"), resources.GetString("cmbKeisoku.Items3"), resources.GetString("cmbKeisoku.Items4"), resources.GetString("cmbKeisoku.Items5")})
        resources.ApplyResources(Me.cmbKeisoku, "cmbKeisoku")
        Me.cmbKeisoku.Name = "cmbKeisoku"
        '
        'btnAspect
        '
        resources.ApplyResources(Me.btnAspect, "btnAspect")
        Me.btnAspect.Name = "btnAspect"
        Me.btnAspect.UseVisualStyleBackColor = True
        '
        'numTrack
        '
        resources.ApplyResources(Me.numTrack, "numTrack")
        Me.numTrack.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.numTrack.Name = "numTrack"
        Me.numTrack.Value = New Decimal(New Integer() {63, 0, 0, 0})
        '
        'LabelTracking
        '
        resources.ApplyResources(Me.LabelTracking, "LabelTracking")
        Me.LabelTracking.Name = "LabelTracking"
        '
        'cmbKnown
        '
        Me.cmbKnown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKnown.FormattingEnabled = True
        Me.cmbKnown.Items.AddRange(New Object() {resources.GetString("cmbKnown.Items"), resources.GetString("cmbKnown.Items1")})
        resources.ApplyResources(Me.cmbKnown, "cmbKnown")
        Me.cmbKnown.Name = "cmbKnown"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'cmbStart
        '
        Me.cmbStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStart.FormattingEnabled = True
        Me.cmbStart.Items.AddRange(New Object() {resources.GetString("cmbStart.Items"), resources.GetString("cmbStart.Items1"), resources.GetString("cmbStart.Items2")})
        resources.ApplyResources(Me.cmbStart, "cmbStart")
        Me.cmbStart.Name = "cmbStart"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'btnExc
        '
        resources.ApplyResources(Me.btnExc, "btnExc")
        Me.btnExc.Name = "btnExc"
        Me.btnExc.UseVisualStyleBackColor = True
        '
        'LabelLine2
        '
        resources.ApplyResources(Me.LabelLine2, "LabelLine2")
        Me.LabelLine2.Name = "LabelLine2"
        '
        'numVWide
        '
        resources.ApplyResources(Me.numVWide, "numVWide")
        Me.numVWide.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numVWide.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numVWide.Name = "numVWide"
        Me.numVWide.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'LabelVDisplay
        '
        resources.ApplyResources(Me.LabelVDisplay, "LabelVDisplay")
        Me.LabelVDisplay.Name = "LabelVDisplay"
        '
        'LabelLine1
        '
        resources.ApplyResources(Me.LabelLine1, "LabelLine1")
        Me.LabelLine1.Name = "LabelLine1"
        '
        'numVStart
        '
        resources.ApplyResources(Me.numVStart, "numVStart")
        Me.numVStart.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numVStart.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numVStart.Name = "numVStart"
        Me.numVStart.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'LabelVStart
        '
        resources.ApplyResources(Me.LabelVStart, "LabelVStart")
        Me.LabelVStart.Name = "LabelVStart"
        '
        'LabelDot3
        '
        resources.ApplyResources(Me.LabelDot3, "LabelDot3")
        Me.LabelDot3.Name = "LabelDot3"
        '
        'numHWide
        '
        resources.ApplyResources(Me.numHWide, "numHWide")
        Me.numHWide.Maximum = New Decimal(New Integer() {2900, 0, 0, 0})
        Me.numHWide.Minimum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.numHWide.Name = "numHWide"
        Me.numHWide.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'LabelHDisplay
        '
        resources.ApplyResources(Me.LabelHDisplay, "LabelHDisplay")
        Me.LabelHDisplay.Name = "LabelHDisplay"
        '
        'LabelDot2
        '
        resources.ApplyResources(Me.LabelDot2, "LabelDot2")
        Me.LabelDot2.Name = "LabelDot2"
        '
        'numHStart
        '
        resources.ApplyResources(Me.numHStart, "numHStart")
        Me.numHStart.Maximum = New Decimal(New Integer() {2900, 0, 0, 0})
        Me.numHStart.Minimum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.numHStart.Name = "numHStart"
        Me.numHStart.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'LabelHStart
        '
        resources.ApplyResources(Me.LabelHStart, "LabelHStart")
        Me.LabelHStart.Name = "LabelHStart"
        '
        'LabelDot1
        '
        resources.ApplyResources(Me.LabelDot1, "LabelDot1")
        Me.LabelDot1.Name = "LabelDot1"
        '
        'numHTotal
        '
        resources.ApplyResources(Me.numHTotal, "numHTotal")
        Me.numHTotal.Maximum = New Decimal(New Integer() {4125, 0, 0, 0})
        Me.numHTotal.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.numHTotal.Name = "numHTotal"
        Me.numHTotal.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'LabelHTotal
        '
        resources.ApplyResources(Me.LabelHTotal, "LabelHTotal")
        Me.LabelHTotal.Name = "LabelHTotal"
        '
        'PanelInputTiming
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.grpAnalog)
        Me.Controls.Add(Me.LabelLine2)
        Me.Controls.Add(Me.numVWide)
        Me.Controls.Add(Me.LabelVDisplay)
        Me.Controls.Add(Me.LabelLine1)
        Me.Controls.Add(Me.numVStart)
        Me.Controls.Add(Me.LabelVStart)
        Me.Controls.Add(Me.LabelDot3)
        Me.Controls.Add(Me.numHWide)
        Me.Controls.Add(Me.LabelHDisplay)
        Me.Controls.Add(Me.LabelDot2)
        Me.Controls.Add(Me.numHStart)
        Me.Controls.Add(Me.LabelHStart)
        Me.Controls.Add(Me.LabelDot1)
        Me.Controls.Add(Me.numHTotal)
        Me.Controls.Add(Me.LabelHTotal)
        Me.Name = "PanelInputTiming"
        Me.grpAnalog.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.numTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVWide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHWide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfo As Label
    Friend WithEvents grpAnalog As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmbKeisoku As ComboBox
    Friend WithEvents btnAspect As Button
    Friend WithEvents numTrack As NumericUpDown
    Friend WithEvents LabelTracking As Label
    Friend WithEvents cmbKnown As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cmbStart As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents btnExc As Button
    Friend WithEvents LabelLine2 As Label
    Friend WithEvents numVWide As NumericUpDown
    Friend WithEvents LabelVDisplay As Label
    Friend WithEvents LabelLine1 As Label
    Friend WithEvents numVStart As NumericUpDown
    Friend WithEvents LabelVStart As Label
    Friend WithEvents LabelDot3 As Label
    Friend WithEvents numHWide As NumericUpDown
    Friend WithEvents LabelHDisplay As Label
    Friend WithEvents LabelDot2 As Label
    Friend WithEvents numHStart As NumericUpDown
    Friend WithEvents LabelHStart As Label
    Friend WithEvents LabelDot1 As Label
    Friend WithEvents numHTotal As NumericUpDown
    Friend WithEvents LabelHTotal As Label
End Class
End Namespace
