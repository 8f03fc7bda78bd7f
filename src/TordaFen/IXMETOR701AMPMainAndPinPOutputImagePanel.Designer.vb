Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPMainAndPinPOutputImagePanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPMainAndPinPOutputImagePanel))
        Me.grpRectangle = New System.Windows.Forms.GroupBox()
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
        Me.lblAspecRatio = New System.Windows.Forms.Label()
        Me.cmbAspectRatio = New System.Windows.Forms.ComboBox()
        Me.grpRectangle.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'grpRectangle
        '
        resources.ApplyResources(Me.grpRectangle, "grpRectangle")
        Me.grpRectangle.Controls.Add(Me.btnAuto)
        Me.grpRectangle.Controls.Add(Me.GroupBox2)
        Me.grpRectangle.Controls.Add(Me.GroupBox4)
        Me.grpRectangle.Controls.Add(Me.GroupBox6)
        Me.grpRectangle.Name = "grpRectangle"
        Me.grpRectangle.TabStop = False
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
        Me.NumSizeV.Maximum = New Decimal(New Integer() {4608, 0, 0, 0})
        Me.NumSizeV.Minimum = New Decimal(New Integer() {4608, 0, 0, -2147483648})
        Me.NumSizeV.Name = "NumSizeV"
        '
        'NumSizeH
        '
        resources.ApplyResources(Me.NumSizeH, "NumSizeH")
        Me.NumSizeH.Maximum = New Decimal(New Integer() {8192, 0, 0, 0})
        Me.NumSizeH.Minimum = New Decimal(New Integer() {8192, 0, 0, -2147483648})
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
        'lblAspecRatio
        '
        resources.ApplyResources(Me.lblAspecRatio, "lblAspecRatio")
        Me.lblAspecRatio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAspecRatio.Name = "lblAspecRatio"
        '
        'cmbAspectRatio
        '
        resources.ApplyResources(Me.cmbAspectRatio, "cmbAspectRatio")
        Me.cmbAspectRatio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAspectRatio.FormattingEnabled = True
        Me.cmbAspectRatio.Items.AddRange(New Object() {resources.GetString("cmbAspectRatio.Items"), resources.GetString("cmbAspectRatio.Items1"), resources.GetString("cmbAspectRatio.Items2"), resources.GetString("cmbAspectRatio.Items3"), resources.GetString("cmbAspectRatio.Items4"), resources.GetString("cmbAspectRatio.Items5")})
        Me.cmbAspectRatio.Name = "cmbAspectRatio"
        '
        'IXMETOR701AMPMainAndPinPOutputImagePanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpRectangle)
        Me.Controls.Add(Me.lblAspecRatio)
        Me.Controls.Add(Me.cmbAspectRatio)
        Me.Name = "IXMETOR701AMPMainAndPinPOutputImagePanel"
        Me.grpRectangle.ResumeLayout(False)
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
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpRectangle As System.Windows.Forms.GroupBox
    Friend WithEvents btnAuto As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NumMaskTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents NumMaskBottom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents NumMaskLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMaskRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NumPosH As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents NumPosV As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents NumSizeV As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSizeH As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lblAspecRatio As System.Windows.Forms.Label
    Friend WithEvents cmbAspectRatio As System.Windows.Forms.ComboBox
End Class
End Namespace
