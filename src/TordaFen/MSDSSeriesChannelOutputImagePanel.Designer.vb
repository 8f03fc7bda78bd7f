Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSDSSeriesChannelOutputImagePanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MSDSSeriesChannelOutputImagePanel))
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cmbScroll = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbTestPattern = New System.Windows.Forms.ComboBox()
        Me.lblBackColor = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnBackColor = New System.Windows.Forms.Button()
        Me.picBackColor = New System.Windows.Forms.PictureBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbResolution = New System.Windows.Forms.ComboBox()
        Me.lblResolution1 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cmbScroll)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.cmbTestPattern)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'cmbScroll
        '
        Me.cmbScroll.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScroll.FormattingEnabled = True
        Me.cmbScroll.Items.AddRange(New Object() {resources.GetString("cmbScroll.Items"), resources.GetString("cmbScroll.Items1"), resources.GetString("cmbScroll.Items2"), resources.GetString("cmbScroll.Items3"), resources.GetString("cmbScroll.Items4"), resources.GetString("cmbScroll.Items5"), resources.GetString("cmbScroll.Items6"), resources.GetString("cmbScroll.Items7"), resources.GetString("cmbScroll.Items8"), resources.GetString("cmbScroll.Items9"), resources.GetString("cmbScroll.Items10")})
        resources.ApplyResources(Me.cmbScroll, "cmbScroll")
        Me.cmbScroll.Name = "cmbScroll"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'cmbTestPattern
        '
        Me.cmbTestPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTestPattern.FormattingEnabled = True
        Me.cmbTestPattern.Items.AddRange(New Object() {resources.GetString("cmbTestPattern.Items"), resources.GetString("cmbTestPattern.Items1"), resources.GetString("cmbTestPattern.Items2"), resources.GetString("cmbTestPattern.Items3"), resources.GetString("cmbTestPattern.Items4"), resources.GetString("cmbTestPattern.Items5"), resources.GetString("cmbTestPattern.Items6"), resources.GetString("cmbTestPattern.Items7"), resources.GetString("cmbTestPattern.Items8"), resources.GetString("cmbTestPattern.Items9"), resources.GetString("cmbTestPattern.Items10"), resources.GetString("cmbTestPattern.Items11"), resources.GetString("cmbTestPattern.Items12"), resources.GetString("cmbTestPattern.Items13"), resources.GetString("cmbTestPattern.Items14"), resources.GetString("cmbTestPattern.Items15"), resources.GetString("cmbTestPattern.Items16"), resources.GetString("cmbTestPattern.Items17")})
        resources.ApplyResources(Me.cmbTestPattern, "cmbTestPattern")
        Me.cmbTestPattern.Name = "cmbTestPattern"
        '
        'lblBackColor
        '
        Me.lblBackColor.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblBackColor, "lblBackColor")
        Me.lblBackColor.Name = "lblBackColor"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnBackColor)
        Me.GroupBox3.Controls.Add(Me.picBackColor)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'btnBackColor
        '
        resources.ApplyResources(Me.btnBackColor, "btnBackColor")
        Me.btnBackColor.Name = "btnBackColor"
        Me.btnBackColor.UseVisualStyleBackColor = True
        '
        'picBackColor
        '
        Me.picBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picBackColor, "picBackColor")
        Me.picBackColor.Name = "picBackColor"
        Me.picBackColor.TabStop = False
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'cmbResolution
        '
        Me.cmbResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResolution.FormattingEnabled = True
        Me.cmbResolution.Items.AddRange(New Object() {resources.GetString("cmbResolution.Items"), resources.GetString("cmbResolution.Items1"), resources.GetString("cmbResolution.Items2"), resources.GetString("cmbResolution.Items3"), resources.GetString("cmbResolution.Items4"), resources.GetString("cmbResolution.Items5"), resources.GetString("cmbResolution.Items6"), resources.GetString("cmbResolution.Items7"), resources.GetString("cmbResolution.Items8"), resources.GetString("cmbResolution.Items9"), resources.GetString("cmbResolution.Items10"), resources.GetString("cmbResolution.Items11"), resources.GetString("cmbResolution.Items12"), resources.GetString("cmbResolution.Items13"), resources.GetString("cmbResolution.Items14"), resources.GetString("cmbResolution.Items15"), resources.GetString("cmbResolution.Items16"), resources.GetString("cmbResolution.Items17"), resources.GetString("cmbResolution.Items18"), resources.GetString("cmbResolution.Items19"), resources.GetString("cmbResolution.Items20"), resources.GetString("cmbResolution.Items21"), resources.GetString("cmbResolution.Items22"), resources.GetString("cmbResolution.Items23"), resources.GetString("cmbResolution.Items24"), resources.GetString("cmbResolution.Items25"), resources.GetString("cmbResolution.Items26"), resources.GetString("cmbResolution.Items27"), resources.GetString("cmbResolution.Items28"), resources.GetString("cmbResolution.Items29"), resources.GetString("cmbResolution.Items30"), resources.GetString("cmbResolution.Items31"), resources.GetString("cmbResolution.Items32")})
        resources.ApplyResources(Me.cmbResolution, "cmbResolution")
        Me.cmbResolution.Name = "cmbResolution"
        '
        'lblResolution1
        '
        Me.lblResolution1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblResolution1, "lblResolution1")
        Me.lblResolution1.Name = "lblResolution1"
        '
        'MSDSSeriesChannelOutputImagePanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.lblBackColor)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.cmbResolution)
        Me.Controls.Add(Me.lblResolution1)
        Me.Name = "MSDSSeriesChannelOutputImagePanel"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.picBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbScroll As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbTestPattern As System.Windows.Forms.ComboBox
    Friend WithEvents lblBackColor As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBackColor As System.Windows.Forms.Button
    Friend WithEvents picBackColor As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbResolution As System.Windows.Forms.ComboBox
    Friend WithEvents lblResolution1 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
End Namespace
