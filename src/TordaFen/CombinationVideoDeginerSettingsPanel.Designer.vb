Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CombinationVideoDeginerSettingsPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CombinationVideoDeginerSettingsPanel))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnGBColor = New System.Windows.Forms.Button()
        Me.picBk = New System.Windows.Forms.PictureBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chkAttachi = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.numAtraction = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmbGridV = New System.Windows.Forms.ComboBox()
        Me.CmbGridH = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picBk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numAtraction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnGBColor)
        Me.GroupBox3.Controls.Add(Me.picBk)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'btnGBColor
        '
        resources.ApplyResources(Me.btnGBColor, "btnGBColor")
        Me.btnGBColor.Name = "btnGBColor"
        Me.btnGBColor.UseVisualStyleBackColor = True
        '
        'picBk
        '
        Me.picBk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picBk, "picBk")
        Me.picBk.Name = "picBk"
        Me.picBk.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chkAttachi)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'chkAttachi
        '
        resources.ApplyResources(Me.chkAttachi, "chkAttachi")
        Me.chkAttachi.Name = "chkAttachi"
        Me.chkAttachi.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.numAtraction)
        Me.GroupBox2.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'numAtraction
        '
        resources.ApplyResources(Me.numAtraction, "numAtraction")
        Me.numAtraction.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numAtraction.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAtraction.Name = "numAtraction"
        Me.numAtraction.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmbGridV)
        Me.GroupBox6.Controls.Add(Me.CmbGridH)
        Me.GroupBox6.Controls.Add(Me.Label96)
        Me.GroupBox6.Controls.Add(Me.Label95)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'cmbGridV
        '
        Me.cmbGridV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbGridV, "cmbGridV")
        Me.cmbGridV.FormattingEnabled = True
        Me.cmbGridV.Items.AddRange(New Object() {resources.GetString("cmbGridV.Items"), resources.GetString("cmbGridV.Items1"), resources.GetString("cmbGridV.Items2"), resources.GetString("cmbGridV.Items3"), resources.GetString("cmbGridV.Items4"), resources.GetString("cmbGridV.Items5"), resources.GetString("cmbGridV.Items6"), resources.GetString("cmbGridV.Items7"), resources.GetString("cmbGridV.Items8"), resources.GetString("cmbGridV.Items9")})
        Me.cmbGridV.Name = "cmbGridV"
        '
        'CmbGridH
        '
        Me.CmbGridH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbGridH, "CmbGridH")
        Me.CmbGridH.FormattingEnabled = True
        Me.CmbGridH.Items.AddRange(New Object() {resources.GetString("CmbGridH.Items"), resources.GetString("CmbGridH.Items1"), resources.GetString("CmbGridH.Items2"), resources.GetString("CmbGridH.Items3"), resources.GetString("CmbGridH.Items4"), resources.GetString("CmbGridH.Items5"), resources.GetString("CmbGridH.Items6"), resources.GetString("CmbGridH.Items7"), resources.GetString("CmbGridH.Items8"), resources.GetString("CmbGridH.Items9")})
        Me.CmbGridH.Name = "CmbGridH"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'CombinationVideoDeginerSettingsPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "CombinationVideoDeginerSettingsPanel"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.picBk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numAtraction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents btnGBColor As Button
    Friend WithEvents picBk As PictureBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents chkAttachi As CheckBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents numAtraction As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents cmbGridV As ComboBox
    Friend WithEvents CmbGridH As ComboBox
    Friend WithEvents Label96 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
End Namespace
