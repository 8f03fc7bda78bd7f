Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoTiming
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoTiming))
        Me.Label113 = New System.Windows.Forms.Label()
        Me.numHTotal = New System.Windows.Forms.NumericUpDown()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numHStart = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numHWide = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numVWide = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numVStart = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnExc = New System.Windows.Forms.Button()
        Me.numTrack = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.grpAnalog = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbKeisoku = New System.Windows.Forms.ComboBox()
        Me.btnAspect = New System.Windows.Forms.Button()
        Me.cmbKnown = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbStart = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.lblInfo = New System.Windows.Forms.Label()
        CType(Me.numHTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHWide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVWide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAnalog.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        '
        'numHTotal
        '
        resources.ApplyResources(Me.numHTotal, "numHTotal")
        Me.numHTotal.Maximum = New Decimal(New Integer() {4125, 0, 0, 0})
        Me.numHTotal.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.numHTotal.Name = "numHTotal"
        Me.numHTotal.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.Name = "Label151"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'numHStart
        '
        resources.ApplyResources(Me.numHStart, "numHStart")
        Me.numHStart.Maximum = New Decimal(New Integer() {2900, 0, 0, 0})
        Me.numHStart.Minimum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.numHStart.Name = "numHStart"
        Me.numHStart.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'numHWide
        '
        resources.ApplyResources(Me.numHWide, "numHWide")
        Me.numHWide.Maximum = New Decimal(New Integer() {2900, 0, 0, 0})
        Me.numHWide.Minimum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.numHWide.Name = "numHWide"
        Me.numHWide.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'numVWide
        '
        resources.ApplyResources(Me.numVWide, "numVWide")
        Me.numVWide.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numVWide.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numVWide.Name = "numVWide"
        Me.numVWide.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'numVStart
        '
        resources.ApplyResources(Me.numVStart, "numVStart")
        Me.numVStart.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numVStart.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numVStart.Name = "numVStart"
        Me.numVStart.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'btnExc
        '
        resources.ApplyResources(Me.btnExc, "btnExc")
        Me.btnExc.Name = "btnExc"
        Me.btnExc.UseVisualStyleBackColor = True
        '
        'numTrack
        '
        resources.ApplyResources(Me.numTrack, "numTrack")
        Me.numTrack.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.numTrack.Name = "numTrack"
        Me.numTrack.Value = New Decimal(New Integer() {63, 0, 0, 0})
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'grpAnalog
        '
        Me.grpAnalog.Controls.Add(Me.GroupBox1)
        Me.grpAnalog.Controls.Add(Me.numTrack)
        Me.grpAnalog.Controls.Add(Me.Label12)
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
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'lblInfo
        '
        Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.Name = "lblInfo"
        '
        'frmVideoTiming
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grpAnalog)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.numVWide)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.numVStart)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.numHWide)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numHStart)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label113)
        Me.Controls.Add(Me.numHTotal)
        Me.Controls.Add(Me.Label151)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoTiming"
        Me.ShowInTaskbar = False
        CType(Me.numHTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHWide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVWide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTrack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAnalog.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label113 As Label
    Friend WithEvents numHTotal As NumericUpDown
    Friend WithEvents Label151 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents numHStart As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents numHWide As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents numVWide As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents numVStart As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents btnExc As Button
    Friend WithEvents numTrack As NumericUpDown
    Friend WithEvents Label12 As Label
    Friend WithEvents grpAnalog As GroupBox
    Friend WithEvents btnAspect As Button
    Friend WithEvents cmbStart As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents cmbKnown As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmbKeisoku As ComboBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents lblInfo As Label
End Class
End Namespace
