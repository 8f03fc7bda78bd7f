Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelImageEffect
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelImageEffect))
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.numSharpness1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.numBright1 = New System.Windows.Forms.NumericUpDown()
        Me.numSetup1 = New System.Windows.Forms.NumericUpDown()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.numSat1 = New System.Windows.Forms.NumericUpDown()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.numContBlue1 = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen1 = New System.Windows.Forms.NumericUpDown()
        Me.numHue1 = New System.Windows.Forms.NumericUpDown()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.numContRed1 = New System.Windows.Forms.NumericUpDown()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.GroupBox14.SuspendLayout()
        CType(Me.numSharpness1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox14
        '
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Controls.Add(Me.numSharpness1)
        Me.GroupBox14.Controls.Add(Me.Label1)
        Me.GroupBox14.Controls.Add(Me.btn1)
        Me.GroupBox14.Controls.Add(Me.Label105)
        Me.GroupBox14.Controls.Add(Me.Label106)
        Me.GroupBox14.Controls.Add(Me.Label107)
        Me.GroupBox14.Controls.Add(Me.Label108)
        Me.GroupBox14.Controls.Add(Me.Label109)
        Me.GroupBox14.Controls.Add(Me.Label110)
        Me.GroupBox14.Controls.Add(Me.Label113)
        Me.GroupBox14.Controls.Add(Me.numBright1)
        Me.GroupBox14.Controls.Add(Me.numSetup1)
        Me.GroupBox14.Controls.Add(Me.Label117)
        Me.GroupBox14.Controls.Add(Me.numSat1)
        Me.GroupBox14.Controls.Add(Me.Label118)
        Me.GroupBox14.Controls.Add(Me.Label119)
        Me.GroupBox14.Controls.Add(Me.Label120)
        Me.GroupBox14.Controls.Add(Me.Label121)
        Me.GroupBox14.Controls.Add(Me.numContBlue1)
        Me.GroupBox14.Controls.Add(Me.numContGreen1)
        Me.GroupBox14.Controls.Add(Me.numHue1)
        Me.GroupBox14.Controls.Add(Me.Label122)
        Me.GroupBox14.Controls.Add(Me.numContRed1)
        Me.GroupBox14.Controls.Add(Me.Label150)
        Me.GroupBox14.Controls.Add(Me.Label151)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'numSharpness1
        '
        resources.ApplyResources(Me.numSharpness1, "numSharpness1")
        Me.numSharpness1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSharpness1.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.numSharpness1.Name = "numSharpness1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btn1
        '
        resources.ApplyResources(Me.btn1, "btn1")
        Me.btn1.Name = "btn1"
        Me.btn1.UseVisualStyleBackColor = True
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
        'numBright1
        '
        resources.ApplyResources(Me.numBright1, "numBright1")
        Me.numBright1.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright1.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright1.Name = "numBright1"
        Me.numBright1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetup1
        '
        resources.ApplyResources(Me.numSetup1, "numSetup1")
        Me.numSetup1.DecimalPlaces = 1
        Me.numSetup1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numSetup1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetup1.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetup1.Name = "numSetup1"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'numSat1
        '
        resources.ApplyResources(Me.numSat1, "numSat1")
        Me.numSat1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSat1.Name = "numSat1"
        Me.numSat1.Value = New Decimal(New Integer() {100, 0, 0, 0})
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
        'numContBlue1
        '
        resources.ApplyResources(Me.numContBlue1, "numContBlue1")
        Me.numContBlue1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue1.Name = "numContBlue1"
        Me.numContBlue1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen1
        '
        resources.ApplyResources(Me.numContGreen1, "numContGreen1")
        Me.numContGreen1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen1.Name = "numContGreen1"
        Me.numContGreen1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue1
        '
        resources.ApplyResources(Me.numHue1, "numHue1")
        Me.numHue1.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue1.Name = "numHue1"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
        '
        'numContRed1
        '
        resources.ApplyResources(Me.numContRed1, "numContRed1")
        Me.numContRed1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed1.Name = "numContRed1"
        Me.numContRed1.Value = New Decimal(New Integer() {100, 0, 0, 0})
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
        'PanelImageEffect
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox14)
        Me.Name = "PanelImageEffect"
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.numSharpness1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents numSharpness1 As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents btn1 As Button
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents numBright1 As NumericUpDown
    Friend WithEvents numSetup1 As NumericUpDown
    Friend WithEvents Label117 As Label
    Friend WithEvents numSat1 As NumericUpDown
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents numContBlue1 As NumericUpDown
    Friend WithEvents numContGreen1 As NumericUpDown
    Friend WithEvents numHue1 As NumericUpDown
    Friend WithEvents Label122 As Label
    Friend WithEvents numContRed1 As NumericUpDown
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
End Class
End Namespace
