Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPOutputConnectorOutputSettingPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPOutputConnectorOutputSettingPanel))
        Me.lblHDCPOutputMode = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbHDCPOutputMode = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.numCount = New System.Windows.Forms.NumericUpDown()
        Me.optRetry = New System.Windows.Forms.RadioButton()
        Me.optOff = New System.Windows.Forms.RadioButton()
        Me.optEternity = New System.Windows.Forms.RadioButton()
        Me.cmbOutputEqualizer = New System.Windows.Forms.ComboBox()
        Me.lblCECConnection = New System.Windows.Forms.Label()
        Me.lblOutputEqualizer = New System.Windows.Forms.Label()
        Me.cmbCECConnection = New System.Windows.Forms.ComboBox()
        Me.cmbOutputSignal = New System.Windows.Forms.ComboBox()
        Me.lblOutputSignal = New System.Windows.Forms.Label()
        Me.btnHDCPAuthorization = New System.Windows.Forms.Button()
        Me.lblSignalFormat = New System.Windows.Forms.Label()
        Me.cmbDeepColor = New System.Windows.Forms.ComboBox()
        Me.cmbSignalFormat = New System.Windows.Forms.ComboBox()
        Me.lblDeepColor = New System.Windows.Forms.Label()
        Me.GroupBox4.SuspendLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHDCPOutputMode
        '
        resources.ApplyResources(Me.lblHDCPOutputMode, "lblHDCPOutputMode")
        Me.lblHDCPOutputMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHDCPOutputMode.Name = "lblHDCPOutputMode"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        '
        'cmbHDCPOutputMode
        '
        resources.ApplyResources(Me.cmbHDCPOutputMode, "cmbHDCPOutputMode")
        Me.cmbHDCPOutputMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCPOutputMode.FormattingEnabled = True
        Me.cmbHDCPOutputMode.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode.Items"), resources.GetString("cmbHDCPOutputMode.Items1"), resources.GetString("cmbHDCPOutputMode.Items2")})
        Me.cmbHDCPOutputMode.Name = "cmbHDCPOutputMode"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.numCount)
        Me.GroupBox4.Controls.Add(Me.optRetry)
        Me.GroupBox4.Controls.Add(Me.optOff)
        Me.GroupBox4.Controls.Add(Me.optEternity)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        '
        'numCount
        '
        resources.ApplyResources(Me.numCount, "numCount")
        Me.numCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCount.Name = "numCount"
        Me.numCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optRetry
        '
        resources.ApplyResources(Me.optRetry, "optRetry")
        Me.optRetry.Name = "optRetry"
        Me.optRetry.TabStop = True
        Me.optRetry.UseVisualStyleBackColor = True
        '
        'optOff
        '
        resources.ApplyResources(Me.optOff, "optOff")
        Me.optOff.Name = "optOff"
        Me.optOff.TabStop = True
        Me.optOff.UseVisualStyleBackColor = True
        '
        'optEternity
        '
        resources.ApplyResources(Me.optEternity, "optEternity")
        Me.optEternity.Name = "optEternity"
        Me.optEternity.TabStop = True
        Me.optEternity.UseVisualStyleBackColor = True
        '
        'cmbOutputEqualizer
        '
        resources.ApplyResources(Me.cmbOutputEqualizer, "cmbOutputEqualizer")
        Me.cmbOutputEqualizer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputEqualizer.FormattingEnabled = True
        Me.cmbOutputEqualizer.Items.AddRange(New Object() {resources.GetString("cmbOutputEqualizer.Items"), resources.GetString("cmbOutputEqualizer.Items1"), resources.GetString("cmbOutputEqualizer.Items2"), resources.GetString("cmbOutputEqualizer.Items3")})
        Me.cmbOutputEqualizer.Name = "cmbOutputEqualizer"
        '
        'lblCECConnection
        '
        resources.ApplyResources(Me.lblCECConnection, "lblCECConnection")
        Me.lblCECConnection.Name = "lblCECConnection"
        '
        'lblOutputEqualizer
        '
        resources.ApplyResources(Me.lblOutputEqualizer, "lblOutputEqualizer")
        Me.lblOutputEqualizer.Name = "lblOutputEqualizer"
        '
        'cmbCECConnection
        '
        resources.ApplyResources(Me.cmbCECConnection, "cmbCECConnection")
        Me.cmbCECConnection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCECConnection.FormattingEnabled = True
        Me.cmbCECConnection.Name = "cmbCECConnection"
        '
        'cmbOutputSignal
        '
        resources.ApplyResources(Me.cmbOutputSignal, "cmbOutputSignal")
        Me.cmbOutputSignal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputSignal.FormattingEnabled = True
        Me.cmbOutputSignal.Items.AddRange(New Object() {resources.GetString("cmbOutputSignal.Items"), resources.GetString("cmbOutputSignal.Items1")})
        Me.cmbOutputSignal.Name = "cmbOutputSignal"
        '
        'lblOutputSignal
        '
        resources.ApplyResources(Me.lblOutputSignal, "lblOutputSignal")
        Me.lblOutputSignal.Name = "lblOutputSignal"
        '
        'btnHDCPAuthorization
        '
        resources.ApplyResources(Me.btnHDCPAuthorization, "btnHDCPAuthorization")
        Me.btnHDCPAuthorization.Name = "btnHDCPAuthorization"
        Me.btnHDCPAuthorization.UseVisualStyleBackColor = True
        '
        'lblSignalFormat
        '
        resources.ApplyResources(Me.lblSignalFormat, "lblSignalFormat")
        Me.lblSignalFormat.Name = "lblSignalFormat"
        '
        'cmbDeepColor
        '
        resources.ApplyResources(Me.cmbDeepColor, "cmbDeepColor")
        Me.cmbDeepColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeepColor.FormattingEnabled = True
        Me.cmbDeepColor.Items.AddRange(New Object() {resources.GetString("cmbDeepColor.Items"), resources.GetString("cmbDeepColor.Items1")})
        Me.cmbDeepColor.Name = "cmbDeepColor"
        '
        'cmbSignalFormat
        '
        resources.ApplyResources(Me.cmbSignalFormat, "cmbSignalFormat")
        Me.cmbSignalFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSignalFormat.FormattingEnabled = True
        Me.cmbSignalFormat.Items.AddRange(New Object() {resources.GetString("cmbSignalFormat.Items"), resources.GetString("cmbSignalFormat.Items1"), resources.GetString("cmbSignalFormat.Items2"), resources.GetString("cmbSignalFormat.Items3")})
        Me.cmbSignalFormat.Name = "cmbSignalFormat"
        '
        'lblDeepColor
        '
        resources.ApplyResources(Me.lblDeepColor, "lblDeepColor")
        Me.lblDeepColor.Name = "lblDeepColor"
        '
        'IXMETOR701AMPOutputConnectorOutputSettingPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHDCPOutputMode)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cmbHDCPOutputMode)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.cmbOutputEqualizer)
        Me.Controls.Add(Me.lblCECConnection)
        Me.Controls.Add(Me.lblOutputEqualizer)
        Me.Controls.Add(Me.cmbCECConnection)
        Me.Controls.Add(Me.cmbOutputSignal)
        Me.Controls.Add(Me.lblOutputSignal)
        Me.Controls.Add(Me.btnHDCPAuthorization)
        Me.Controls.Add(Me.lblSignalFormat)
        Me.Controls.Add(Me.cmbDeepColor)
        Me.Controls.Add(Me.cmbSignalFormat)
        Me.Controls.Add(Me.lblDeepColor)
        Me.Name = "IXMETOR701AMPOutputConnectorOutputSettingPanel"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblHDCPOutputMode As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents cmbHDCPOutputMode As ComboBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label25 As Label
    Friend WithEvents numCount As NumericUpDown
    Friend WithEvents optRetry As RadioButton
    Friend WithEvents optOff As RadioButton
    Friend WithEvents optEternity As RadioButton
    Friend WithEvents cmbOutputEqualizer As ComboBox
    Friend WithEvents lblCECConnection As Label
    Friend WithEvents lblOutputEqualizer As Label
    Friend WithEvents cmbCECConnection As ComboBox
    Friend WithEvents cmbOutputSignal As ComboBox
    Friend WithEvents lblOutputSignal As Label
    Friend WithEvents btnHDCPAuthorization As Button
    Friend WithEvents lblSignalFormat As Label
    Friend WithEvents cmbDeepColor As ComboBox
    Friend WithEvents cmbSignalFormat As ComboBox
    Friend WithEvents lblDeepColor As Label
End Class
End Namespace
