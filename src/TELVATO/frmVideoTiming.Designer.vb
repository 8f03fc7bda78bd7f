Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoTiming
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoTiming))
        Me.Label113 = New System.Windows.Forms.Label
        Me.numHTotal = New System.Windows.Forms.NumericUpDown
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.numHStart = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.numHWide = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.numVWide = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.numVStart = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnExc = New System.Windows.Forms.Button
        Me.numTrack = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.grpAnalog = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbKeisoku = New System.Windows.Forms.ComboBox
        Me.btnAspect = New System.Windows.Forms.Button
        Me.cmbKnown = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbStart = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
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
        Me.Label113.AccessibleDescription = Nothing
        Me.Label113.AccessibleName = Nothing
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Font = Nothing
        Me.Label113.Name = "Label113"
        '
        'numHTotal
        '
        Me.numHTotal.AccessibleDescription = Nothing
        Me.numHTotal.AccessibleName = Nothing
        resources.ApplyResources(Me.numHTotal, "numHTotal")
        Me.numHTotal.Font = Nothing
        Me.numHTotal.Maximum = New Decimal(New Integer() {4125, 0, 0, 0})
        Me.numHTotal.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.numHTotal.Name = "numHTotal"
        Me.numHTotal.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label151
        '
        Me.Label151.AccessibleDescription = Nothing
        Me.Label151.AccessibleName = Nothing
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.Font = Nothing
        Me.Label151.Name = "Label151"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'numHStart
        '
        Me.numHStart.AccessibleDescription = Nothing
        Me.numHStart.AccessibleName = Nothing
        resources.ApplyResources(Me.numHStart, "numHStart")
        Me.numHStart.Font = Nothing
        Me.numHStart.Maximum = New Decimal(New Integer() {2900, 0, 0, 0})
        Me.numHStart.Minimum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.numHStart.Name = "numHStart"
        Me.numHStart.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'numHWide
        '
        Me.numHWide.AccessibleDescription = Nothing
        Me.numHWide.AccessibleName = Nothing
        resources.ApplyResources(Me.numHWide, "numHWide")
        Me.numHWide.Font = Nothing
        Me.numHWide.Maximum = New Decimal(New Integer() {2900, 0, 0, 0})
        Me.numHWide.Minimum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.numHWide.Name = "numHWide"
        Me.numHWide.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'numVWide
        '
        Me.numVWide.AccessibleDescription = Nothing
        Me.numVWide.AccessibleName = Nothing
        resources.ApplyResources(Me.numVWide, "numVWide")
        Me.numVWide.Font = Nothing
        Me.numVWide.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numVWide.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numVWide.Name = "numVWide"
        Me.numVWide.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'numVStart
        '
        Me.numVStart.AccessibleDescription = Nothing
        Me.numVStart.AccessibleName = Nothing
        resources.ApplyResources(Me.numVStart, "numVStart")
        Me.numVStart.Font = Nothing
        Me.numVStart.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.numVStart.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numVStart.Name = "numVStart"
        Me.numVStart.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'btnExc
        '
        Me.btnExc.AccessibleDescription = Nothing
        Me.btnExc.AccessibleName = Nothing
        resources.ApplyResources(Me.btnExc, "btnExc")
        Me.btnExc.BackgroundImage = Nothing
        Me.btnExc.Font = Nothing
        Me.btnExc.Name = "btnExc"
        Me.btnExc.UseVisualStyleBackColor = True
        '
        'numTrack
        '
        Me.numTrack.AccessibleDescription = Nothing
        Me.numTrack.AccessibleName = Nothing
        resources.ApplyResources(Me.numTrack, "numTrack")
        Me.numTrack.Font = Nothing
        Me.numTrack.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.numTrack.Name = "numTrack"
        Me.numTrack.Value = New Decimal(New Integer() {63, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'grpAnalog
        '
        Me.grpAnalog.AccessibleDescription = Nothing
        Me.grpAnalog.AccessibleName = Nothing
        resources.ApplyResources(Me.grpAnalog, "grpAnalog")
        Me.grpAnalog.BackgroundImage = Nothing
        Me.grpAnalog.Controls.Add(Me.GroupBox1)
        Me.grpAnalog.Controls.Add(Me.numTrack)
        Me.grpAnalog.Controls.Add(Me.Label12)
        Me.grpAnalog.Controls.Add(Me.cmbKnown)
        Me.grpAnalog.Controls.Add(Me.Label10)
        Me.grpAnalog.Controls.Add(Me.cmbStart)
        Me.grpAnalog.Controls.Add(Me.Label9)
        Me.grpAnalog.Controls.Add(Me.btnExc)
        Me.grpAnalog.Font = Nothing
        Me.grpAnalog.Name = "grpAnalog"
        Me.grpAnalog.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.cmbKeisoku)
        Me.GroupBox1.Controls.Add(Me.btnAspect)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbKeisoku
        '
        Me.cmbKeisoku.AccessibleDescription = Nothing
        Me.cmbKeisoku.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbKeisoku, "cmbKeisoku")
        Me.cmbKeisoku.BackgroundImage = Nothing
        Me.cmbKeisoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeisoku.Font = Nothing
        Me.cmbKeisoku.FormattingEnabled = True
        Me.cmbKeisoku.Items.AddRange(New Object() {resources.GetString("cmbKeisoku.Items"), resources.GetString("cmbKeisoku.Items1"), resources.GetString("cmbKeisoku.Items2"), resources.GetString("cmbKeisoku.Items3"), resources.GetString("cmbKeisoku.Items4"), resources.GetString("cmbKeisoku.Items5")})
        Me.cmbKeisoku.Name = "cmbKeisoku"
        '
        'btnAspect
        '
        Me.btnAspect.AccessibleDescription = Nothing
        Me.btnAspect.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAspect, "btnAspect")
        Me.btnAspect.BackgroundImage = Nothing
        Me.btnAspect.Font = Nothing
        Me.btnAspect.Name = "btnAspect"
        Me.btnAspect.UseVisualStyleBackColor = True
        '
        'cmbKnown
        '
        Me.cmbKnown.AccessibleDescription = Nothing
        Me.cmbKnown.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbKnown, "cmbKnown")
        Me.cmbKnown.BackgroundImage = Nothing
        Me.cmbKnown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKnown.Font = Nothing
        Me.cmbKnown.FormattingEnabled = True
        Me.cmbKnown.Items.AddRange(New Object() {resources.GetString("cmbKnown.Items"), resources.GetString("cmbKnown.Items1")})
        Me.cmbKnown.Name = "cmbKnown"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'cmbStart
        '
        Me.cmbStart.AccessibleDescription = Nothing
        Me.cmbStart.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbStart, "cmbStart")
        Me.cmbStart.BackgroundImage = Nothing
        Me.cmbStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStart.Font = Nothing
        Me.cmbStart.FormattingEnabled = True
        Me.cmbStart.Items.AddRange(New Object() {resources.GetString("cmbStart.Items"), resources.GetString("cmbStart.Items1"), resources.GetString("cmbStart.Items2")})
        Me.cmbStart.Name = "cmbStart"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleDescription = Nothing
        Me.OK_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.BackgroundImage = Nothing
        Me.OK_Button.Font = Nothing
        Me.OK_Button.Name = "OK_Button"
        '
        'frmVideoTiming
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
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
        Me.Font = Nothing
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
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents numHTotal As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numHStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numHWide As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numVWide As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numVStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnExc As System.Windows.Forms.Button
    Friend WithEvents numTrack As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents grpAnalog As System.Windows.Forms.GroupBox
    Friend WithEvents btnAspect As System.Windows.Forms.Button
    Friend WithEvents cmbStart As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbKnown As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbKeisoku As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
End Namespace
