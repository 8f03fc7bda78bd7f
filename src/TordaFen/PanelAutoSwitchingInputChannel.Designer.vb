Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelAutoSwitchingInputChannel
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelAutoSwitchingInputChannel))
        Me.Label80 = New System.Windows.Forms.Label()
        Me.numMaskTime22 = New System.Windows.Forms.NumericUpDown()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numOutIn8 = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.numOut2In7 = New System.Windows.Forms.NumericUpDown()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.numOut2In6 = New System.Windows.Forms.NumericUpDown()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.numOut2In5 = New System.Windows.Forms.NumericUpDown()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.numOut2In4 = New System.Windows.Forms.NumericUpDown()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.numOut2In3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.numOut2In2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.numOut2In1 = New System.Windows.Forms.NumericUpDown()
        Me.numMaskTime21 = New System.Windows.Forms.NumericUpDown()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.lblAutoSwitchingMode = New System.Windows.Forms.Label()
        Me.cmbAutoSwitchingMode = New System.Windows.Forms.ComboBox()
        CType(Me.numMaskTime22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.numOutIn8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.numOut2In7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.numOut2In6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.numOut2In5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.numOut2In4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.numOut2In3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.numOut2In2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.numOut2In1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaskTime21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        '
        'numMaskTime22
        '
        resources.ApplyResources(Me.numMaskTime22, "numMaskTime22")
        Me.numMaskTime22.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime22.Name = "numMaskTime22"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Controls.Add(Me.Panel6)
        Me.GroupBox4.Controls.Add(Me.Panel7)
        Me.GroupBox4.Controls.Add(Me.Panel8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.numOutIn8)
        Me.Panel2.Name = "Panel2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'numOutIn8
        '
        resources.ApplyResources(Me.numOutIn8, "numOutIn8")
        Me.numOutIn8.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numOutIn8.Name = "numOutIn8"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.numOut2In7)
        Me.Panel1.Name = "Panel1"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        '
        'numOut2In7
        '
        resources.ApplyResources(Me.numOut2In7, "numOut2In7")
        Me.numOut2In7.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numOut2In7.Name = "numOut2In7"
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.Label71)
        Me.Panel3.Controls.Add(Me.numOut2In6)
        Me.Panel3.Name = "Panel3"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        '
        'numOut2In6
        '
        resources.ApplyResources(Me.numOut2In6, "numOut2In6")
        Me.numOut2In6.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numOut2In6.Name = "numOut2In6"
        '
        'Panel4
        '
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Controls.Add(Me.Label72)
        Me.Panel4.Controls.Add(Me.numOut2In5)
        Me.Panel4.Name = "Panel4"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'numOut2In5
        '
        resources.ApplyResources(Me.numOut2In5, "numOut2In5")
        Me.numOut2In5.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numOut2In5.Name = "numOut2In5"
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Controls.Add(Me.Label73)
        Me.Panel5.Controls.Add(Me.numOut2In4)
        Me.Panel5.Name = "Panel5"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'numOut2In4
        '
        resources.ApplyResources(Me.numOut2In4, "numOut2In4")
        Me.numOut2In4.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numOut2In4.Name = "numOut2In4"
        '
        'Panel6
        '
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Controls.Add(Me.Label74)
        Me.Panel6.Controls.Add(Me.numOut2In3)
        Me.Panel6.Name = "Panel6"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'numOut2In3
        '
        resources.ApplyResources(Me.numOut2In3, "numOut2In3")
        Me.numOut2In3.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numOut2In3.Name = "numOut2In3"
        '
        'Panel7
        '
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Controls.Add(Me.Label75)
        Me.Panel7.Controls.Add(Me.numOut2In2)
        Me.Panel7.Name = "Panel7"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'numOut2In2
        '
        resources.ApplyResources(Me.numOut2In2, "numOut2In2")
        Me.numOut2In2.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numOut2In2.Name = "numOut2In2"
        '
        'Panel8
        '
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Controls.Add(Me.Label76)
        Me.Panel8.Controls.Add(Me.numOut2In1)
        Me.Panel8.Name = "Panel8"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        '
        'numOut2In1
        '
        resources.ApplyResources(Me.numOut2In1, "numOut2In1")
        Me.numOut2In1.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numOut2In1.Name = "numOut2In1"
        '
        'numMaskTime21
        '
        resources.ApplyResources(Me.numMaskTime21, "numMaskTime21")
        Me.numMaskTime21.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaskTime21.Name = "numMaskTime21"
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.Name = "Label78"
        '
        'lblAutoSwitchingMode
        '
        resources.ApplyResources(Me.lblAutoSwitchingMode, "lblAutoSwitchingMode")
        Me.lblAutoSwitchingMode.Name = "lblAutoSwitchingMode"
        '
        'cmbAutoSwitchingMode
        '
        resources.ApplyResources(Me.cmbAutoSwitchingMode, "cmbAutoSwitchingMode")
        Me.cmbAutoSwitchingMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAutoSwitchingMode.FormattingEnabled = True
        Me.cmbAutoSwitchingMode.Items.AddRange(New Object() {resources.GetString("cmbAutoSwitchingMode.Items"), resources.GetString("cmbAutoSwitchingMode.Items1"), resources.GetString("cmbAutoSwitchingMode.Items2")})
        Me.cmbAutoSwitchingMode.Name = "cmbAutoSwitchingMode"
        '
        'PanelAutoSwitchingInputChannel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblAutoSwitchingMode)
        Me.Controls.Add(Me.cmbAutoSwitchingMode)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.numMaskTime22)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.numMaskTime21)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label78)
        Me.Name = "PanelAutoSwitchingInputChannel"
        CType(Me.numMaskTime22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.numOutIn8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.numOut2In7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.numOut2In6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.numOut2In5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.numOut2In4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.numOut2In3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.numOut2In2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.numOut2In1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaskTime21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label80 As Label
    Friend WithEvents numMaskTime22 As NumericUpDown
    Friend WithEvents Label69 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label70 As Label
    Friend WithEvents numOut2In7 As NumericUpDown
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label71 As Label
    Friend WithEvents numOut2In6 As NumericUpDown
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label72 As Label
    Friend WithEvents numOut2In5 As NumericUpDown
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label73 As Label
    Friend WithEvents numOut2In4 As NumericUpDown
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label74 As Label
    Friend WithEvents numOut2In3 As NumericUpDown
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label75 As Label
    Friend WithEvents numOut2In2 As NumericUpDown
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label76 As Label
    Friend WithEvents numOut2In1 As NumericUpDown
    Friend WithEvents numMaskTime21 As NumericUpDown
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents numOutIn8 As NumericUpDown
    Friend WithEvents lblAutoSwitchingMode As Label
    Friend WithEvents cmbAutoSwitchingMode As ComboBox
End Class
End Namespace
