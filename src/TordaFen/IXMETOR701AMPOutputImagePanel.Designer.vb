Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IXMETOR701AMPOutputImagePanel
    Inherits System.Windows.Forms.UserControl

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPOutputImagePanel))
        Me.tabOutputTiming2 = New System.Windows.Forms.TabControl()
        Me.TabTimingIn1 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPInputConnectorOutputImagePanel1 = New TordaFen.IXMETOR701AMPInputConnectorOutputImagePanel()
        Me.TabTimingIn2 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPInputConnectorOutputImagePanel2 = New TordaFen.IXMETOR701AMPInputConnectorOutputImagePanel()
        Me.TabTimingIn3 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPInputConnectorOutputImagePanel3 = New TordaFen.IXMETOR701AMPInputConnectorOutputImagePanel()
        Me.TabTimingIn4 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPInputConnectorOutputImagePanel4 = New TordaFen.IXMETOR701AMPInputConnectorOutputImagePanel()
        Me.TabTimingIn5 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPInputConnectorOutputImagePanel5 = New TordaFen.IXMETOR701AMPInputConnectorOutputImagePanel()
        Me.TabTimingIn6 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPInputConnectorOutputImagePanel6 = New TordaFen.IXMETOR701AMPInputConnectorOutputImagePanel()
        Me.TabTimingIn7 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPInputConnectorOutputImagePanel7 = New TordaFen.IXMETOR701AMPInputConnectorOutputImagePanel()
        Me.tabPinP = New System.Windows.Forms.TabControl()
        Me.TabMain = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPMainAndPinPOutputImagePanel1 = New TordaFen.IXMETOR701AMPMainAndPinPOutputImagePanel()
        Me.TabSub = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPMainAndPinPOutputImagePanel2 = New TordaFen.IXMETOR701AMPMainAndPinPOutputImagePanel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cmbScroll = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbTestPattern = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbResolution = New System.Windows.Forms.ComboBox()
        Me.lblResolution1 = New System.Windows.Forms.Label()
        Me.lblBackColor = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnBackColor = New System.Windows.Forms.Button()
        Me.picBackColor = New System.Windows.Forms.PictureBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.tabOutputTiming2.SuspendLayout()
        Me.TabTimingIn1.SuspendLayout()
        Me.TabTimingIn2.SuspendLayout()
        Me.TabTimingIn3.SuspendLayout()
        Me.TabTimingIn4.SuspendLayout()
        Me.TabTimingIn5.SuspendLayout()
        Me.TabTimingIn6.SuspendLayout()
        Me.TabTimingIn7.SuspendLayout()
        Me.tabPinP.SuspendLayout()
        Me.TabMain.SuspendLayout()
        Me.TabSub.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabOutputTiming2
        '
        resources.ApplyResources(Me.tabOutputTiming2, "tabOutputTiming2")
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn1)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn2)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn3)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn4)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn5)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn6)
        Me.tabOutputTiming2.Controls.Add(Me.TabTimingIn7)
        Me.tabOutputTiming2.Name = "tabOutputTiming2"
        Me.tabOutputTiming2.SelectedIndex = 0
        '
        'TabTimingIn1
        '
        resources.ApplyResources(Me.TabTimingIn1, "TabTimingIn1")
        Me.TabTimingIn1.Controls.Add(Me.IxmeTor701AMPInputConnectorOutputImagePanel1)
        Me.TabTimingIn1.Name = "TabTimingIn1"
        Me.TabTimingIn1.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPInputConnectorOutputImagePanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPInputConnectorOutputImagePanel1, "IxmeTor701AMPInputConnectorOutputImagePanel1")
        Me.IxmeTor701AMPInputConnectorOutputImagePanel1.Input = 1
        Me.IxmeTor701AMPInputConnectorOutputImagePanel1.Name = "IxmeTor701AMPInputConnectorOutputImagePanel1"
        '
        'TabTimingIn2
        '
        resources.ApplyResources(Me.TabTimingIn2, "TabTimingIn2")
        Me.TabTimingIn2.Controls.Add(Me.IxmeTor701AMPInputConnectorOutputImagePanel2)
        Me.TabTimingIn2.Name = "TabTimingIn2"
        Me.TabTimingIn2.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPInputConnectorOutputImagePanel2
        '
        resources.ApplyResources(Me.IxmeTor701AMPInputConnectorOutputImagePanel2, "IxmeTor701AMPInputConnectorOutputImagePanel2")
        Me.IxmeTor701AMPInputConnectorOutputImagePanel2.Input = 2
        Me.IxmeTor701AMPInputConnectorOutputImagePanel2.Name = "IxmeTor701AMPInputConnectorOutputImagePanel2"
        '
        'TabTimingIn3
        '
        resources.ApplyResources(Me.TabTimingIn3, "TabTimingIn3")
        Me.TabTimingIn3.Controls.Add(Me.IxmeTor701AMPInputConnectorOutputImagePanel3)
        Me.TabTimingIn3.Name = "TabTimingIn3"
        Me.TabTimingIn3.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPInputConnectorOutputImagePanel3
        '
        resources.ApplyResources(Me.IxmeTor701AMPInputConnectorOutputImagePanel3, "IxmeTor701AMPInputConnectorOutputImagePanel3")
        Me.IxmeTor701AMPInputConnectorOutputImagePanel3.Input = 3
        Me.IxmeTor701AMPInputConnectorOutputImagePanel3.Name = "IxmeTor701AMPInputConnectorOutputImagePanel3"
        '
        'TabTimingIn4
        '
        resources.ApplyResources(Me.TabTimingIn4, "TabTimingIn4")
        Me.TabTimingIn4.Controls.Add(Me.IxmeTor701AMPInputConnectorOutputImagePanel4)
        Me.TabTimingIn4.Name = "TabTimingIn4"
        Me.TabTimingIn4.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPInputConnectorOutputImagePanel4
        '
        resources.ApplyResources(Me.IxmeTor701AMPInputConnectorOutputImagePanel4, "IxmeTor701AMPInputConnectorOutputImagePanel4")
        Me.IxmeTor701AMPInputConnectorOutputImagePanel4.Input = 4
        Me.IxmeTor701AMPInputConnectorOutputImagePanel4.Name = "IxmeTor701AMPInputConnectorOutputImagePanel4"
        '
        'TabTimingIn5
        '
        resources.ApplyResources(Me.TabTimingIn5, "TabTimingIn5")
        Me.TabTimingIn5.Controls.Add(Me.IxmeTor701AMPInputConnectorOutputImagePanel5)
        Me.TabTimingIn5.Name = "TabTimingIn5"
        Me.TabTimingIn5.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPInputConnectorOutputImagePanel5
        '
        resources.ApplyResources(Me.IxmeTor701AMPInputConnectorOutputImagePanel5, "IxmeTor701AMPInputConnectorOutputImagePanel5")
        Me.IxmeTor701AMPInputConnectorOutputImagePanel5.Input = 5
        Me.IxmeTor701AMPInputConnectorOutputImagePanel5.Name = "IxmeTor701AMPInputConnectorOutputImagePanel5"
        '
        'TabTimingIn6
        '
        resources.ApplyResources(Me.TabTimingIn6, "TabTimingIn6")
        Me.TabTimingIn6.Controls.Add(Me.IxmeTor701AMPInputConnectorOutputImagePanel6)
        Me.TabTimingIn6.Name = "TabTimingIn6"
        Me.TabTimingIn6.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPInputConnectorOutputImagePanel6
        '
        resources.ApplyResources(Me.IxmeTor701AMPInputConnectorOutputImagePanel6, "IxmeTor701AMPInputConnectorOutputImagePanel6")
        Me.IxmeTor701AMPInputConnectorOutputImagePanel6.Input = 6
        Me.IxmeTor701AMPInputConnectorOutputImagePanel6.Name = "IxmeTor701AMPInputConnectorOutputImagePanel6"
        '
        'TabTimingIn7
        '
        resources.ApplyResources(Me.TabTimingIn7, "TabTimingIn7")
        Me.TabTimingIn7.Controls.Add(Me.IxmeTor701AMPInputConnectorOutputImagePanel7)
        Me.TabTimingIn7.Name = "TabTimingIn7"
        Me.TabTimingIn7.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPInputConnectorOutputImagePanel7
        '
        resources.ApplyResources(Me.IxmeTor701AMPInputConnectorOutputImagePanel7, "IxmeTor701AMPInputConnectorOutputImagePanel7")
        Me.IxmeTor701AMPInputConnectorOutputImagePanel7.Input = 7
        Me.IxmeTor701AMPInputConnectorOutputImagePanel7.Name = "IxmeTor701AMPInputConnectorOutputImagePanel7"
        '
        'tabPinP
        '
        resources.ApplyResources(Me.tabPinP, "tabPinP")
        Me.tabPinP.Controls.Add(Me.TabMain)
        Me.tabPinP.Controls.Add(Me.TabSub)
        Me.tabPinP.Name = "tabPinP"
        Me.tabPinP.SelectedIndex = 0
        '
        'TabMain
        '
        resources.ApplyResources(Me.TabMain, "TabMain")
        Me.TabMain.Controls.Add(Me.IxmeTor701AMPMainAndPinPOutputImagePanel1)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPMainAndPinPOutputImagePanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPMainAndPinPOutputImagePanel1, "IxmeTor701AMPMainAndPinPOutputImagePanel1")
        Me.IxmeTor701AMPMainAndPinPOutputImagePanel1.ChannelNumber = 1
        Me.IxmeTor701AMPMainAndPinPOutputImagePanel1.Name = "IxmeTor701AMPMainAndPinPOutputImagePanel1"
        Me.IxmeTor701AMPMainAndPinPOutputImagePanel1.PinPWindow = TordaFen.PinPWindow.Main
        '
        'TabSub
        '
        resources.ApplyResources(Me.TabSub, "TabSub")
        Me.TabSub.Controls.Add(Me.IxmeTor701AMPMainAndPinPOutputImagePanel2)
        Me.TabSub.Name = "TabSub"
        Me.TabSub.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPMainAndPinPOutputImagePanel2
        '
        resources.ApplyResources(Me.IxmeTor701AMPMainAndPinPOutputImagePanel2, "IxmeTor701AMPMainAndPinPOutputImagePanel2")
        Me.IxmeTor701AMPMainAndPinPOutputImagePanel2.ChannelNumber = 1
        Me.IxmeTor701AMPMainAndPinPOutputImagePanel2.Name = "IxmeTor701AMPMainAndPinPOutputImagePanel2"
        Me.IxmeTor701AMPMainAndPinPOutputImagePanel2.PinPWindow = TordaFen.PinPWindow.PinP
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.cmbScroll)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.cmbTestPattern)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'cmbScroll
        '
        resources.ApplyResources(Me.cmbScroll, "cmbScroll")
        Me.cmbScroll.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScroll.FormattingEnabled = True
        Me.cmbScroll.Items.AddRange(New Object() {resources.GetString("cmbScroll.Items"), resources.GetString("cmbScroll.Items1"), resources.GetString("cmbScroll.Items2"), resources.GetString("cmbScroll.Items3"), resources.GetString("cmbScroll.Items4"), resources.GetString("cmbScroll.Items5"), resources.GetString("cmbScroll.Items6"), resources.GetString("cmbScroll.Items7"), resources.GetString("cmbScroll.Items8"), resources.GetString("cmbScroll.Items9"), resources.GetString("cmbScroll.Items10")})
        Me.cmbScroll.Name = "cmbScroll"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'cmbTestPattern
        '
        resources.ApplyResources(Me.cmbTestPattern, "cmbTestPattern")
        Me.cmbTestPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTestPattern.FormattingEnabled = True
        Me.cmbTestPattern.Items.AddRange(New Object() {resources.GetString("cmbTestPattern.Items"), resources.GetString("cmbTestPattern.Items1"), resources.GetString("cmbTestPattern.Items2"), resources.GetString("cmbTestPattern.Items3"), resources.GetString("cmbTestPattern.Items4"), resources.GetString("cmbTestPattern.Items5"), resources.GetString("cmbTestPattern.Items6"), resources.GetString("cmbTestPattern.Items7"), resources.GetString("cmbTestPattern.Items8"), resources.GetString("cmbTestPattern.Items9"), resources.GetString("cmbTestPattern.Items10"), resources.GetString("cmbTestPattern.Items11"), resources.GetString("cmbTestPattern.Items12"), resources.GetString("cmbTestPattern.Items13"), resources.GetString("cmbTestPattern.Items14"), resources.GetString("cmbTestPattern.Items15"), resources.GetString("cmbTestPattern.Items16"), resources.GetString("cmbTestPattern.Items17")})
        Me.cmbTestPattern.Name = "cmbTestPattern"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Name = "Label27"
        '
        'cmbResolution
        '
        resources.ApplyResources(Me.cmbResolution, "cmbResolution")
        Me.cmbResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResolution.FormattingEnabled = True
        Me.cmbResolution.Items.AddRange(New Object() {resources.GetString("cmbResolution.Items"), resources.GetString("cmbResolution.Items1"), resources.GetString("cmbResolution.Items2"), resources.GetString("cmbResolution.Items3"), resources.GetString("cmbResolution.Items4"), resources.GetString("cmbResolution.Items5"), resources.GetString("cmbResolution.Items6"), resources.GetString("cmbResolution.Items7"), resources.GetString("cmbResolution.Items8"), resources.GetString("cmbResolution.Items9"), resources.GetString("cmbResolution.Items10"), resources.GetString("cmbResolution.Items11"), resources.GetString("cmbResolution.Items12"), resources.GetString("cmbResolution.Items13"), resources.GetString("cmbResolution.Items14"), resources.GetString("cmbResolution.Items15"), resources.GetString("cmbResolution.Items16"), resources.GetString("cmbResolution.Items17"), resources.GetString("cmbResolution.Items18"), resources.GetString("cmbResolution.Items19"), resources.GetString("cmbResolution.Items20"), resources.GetString("cmbResolution.Items21"), resources.GetString("cmbResolution.Items22"), resources.GetString("cmbResolution.Items23"), resources.GetString("cmbResolution.Items24"), resources.GetString("cmbResolution.Items25"), resources.GetString("cmbResolution.Items26"), resources.GetString("cmbResolution.Items27"), resources.GetString("cmbResolution.Items28"), resources.GetString("cmbResolution.Items29"), resources.GetString("cmbResolution.Items30"), resources.GetString("cmbResolution.Items31"), resources.GetString("cmbResolution.Items32")})
        Me.cmbResolution.Name = "cmbResolution"
        '
        'lblResolution1
        '
        resources.ApplyResources(Me.lblResolution1, "lblResolution1")
        Me.lblResolution1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResolution1.Name = "lblResolution1"
        '
        'lblBackColor
        '
        resources.ApplyResources(Me.lblBackColor, "lblBackColor")
        Me.lblBackColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBackColor.Name = "lblBackColor"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.btnBackColor)
        Me.GroupBox3.Controls.Add(Me.picBackColor)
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
        resources.ApplyResources(Me.picBackColor, "picBackColor")
        Me.picBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBackColor.Name = "picBackColor"
        Me.picBackColor.TabStop = False
        '
        'IXMETOR701AMPOutputImagePanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.tabOutputTiming2)
        Me.Controls.Add(Me.lblBackColor)
        Me.Controls.Add(Me.tabPinP)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.cmbResolution)
        Me.Controls.Add(Me.lblResolution1)
        Me.Name = "IXMETOR701AMPOutputImagePanel"
        Me.tabOutputTiming2.ResumeLayout(False)
        Me.TabTimingIn1.ResumeLayout(False)
        Me.TabTimingIn2.ResumeLayout(False)
        Me.TabTimingIn3.ResumeLayout(False)
        Me.TabTimingIn4.ResumeLayout(False)
        Me.TabTimingIn5.ResumeLayout(False)
        Me.TabTimingIn6.ResumeLayout(False)
        Me.TabTimingIn7.ResumeLayout(False)
        Me.tabPinP.ResumeLayout(False)
        Me.TabMain.ResumeLayout(False)
        Me.TabSub.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.picBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabOutputTiming2 As Windows.Forms.TabControl
    Friend WithEvents TabTimingIn1 As Windows.Forms.TabPage
    Friend WithEvents TabTimingIn2 As Windows.Forms.TabPage
    Friend WithEvents TabTimingIn3 As Windows.Forms.TabPage
    Friend WithEvents TabTimingIn4 As Windows.Forms.TabPage
    Friend WithEvents TabTimingIn5 As Windows.Forms.TabPage
    Friend WithEvents TabTimingIn6 As Windows.Forms.TabPage
    Friend WithEvents TabTimingIn7 As Windows.Forms.TabPage
    Friend WithEvents tabPinP As Windows.Forms.TabControl
    Friend WithEvents TabMain As Windows.Forms.TabPage
    Friend WithEvents TabSub As Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As Windows.Forms.GroupBox
    Friend WithEvents cmbScroll As Windows.Forms.ComboBox
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents cmbTestPattern As Windows.Forms.ComboBox
    Friend WithEvents Label27 As Windows.Forms.Label
    Friend WithEvents cmbResolution As Windows.Forms.ComboBox
    Friend WithEvents lblResolution1 As Windows.Forms.Label
    Friend WithEvents lblBackColor As Windows.Forms.Label
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents btnBackColor As Windows.Forms.Button
    Friend WithEvents picBackColor As Windows.Forms.PictureBox
    Friend WithEvents IxmeTor701AMPInputConnectorOutputImagePanel1 As IXMETOR701AMPInputConnectorOutputImagePanel
    Friend WithEvents IxmeTor701AMPInputConnectorOutputImagePanel2 As IXMETOR701AMPInputConnectorOutputImagePanel
    Friend WithEvents IxmeTor701AMPInputConnectorOutputImagePanel3 As IXMETOR701AMPInputConnectorOutputImagePanel
    Friend WithEvents IxmeTor701AMPInputConnectorOutputImagePanel4 As IXMETOR701AMPInputConnectorOutputImagePanel
    Friend WithEvents IxmeTor701AMPInputConnectorOutputImagePanel5 As IXMETOR701AMPInputConnectorOutputImagePanel
    Friend WithEvents IxmeTor701AMPInputConnectorOutputImagePanel6 As IXMETOR701AMPInputConnectorOutputImagePanel
    Friend WithEvents IxmeTor701AMPInputConnectorOutputImagePanel7 As IXMETOR701AMPInputConnectorOutputImagePanel
    Friend WithEvents IxmeTor701AMPMainAndPinPOutputImagePanel1 As IXMETOR701AMPMainAndPinPOutputImagePanel
    Friend WithEvents IxmeTor701AMPMainAndPinPOutputImagePanel2 As IXMETOR701AMPMainAndPinPOutputImagePanel
    Friend WithEvents ColorDialog1 As Windows.Forms.ColorDialog
End Class
End Namespace
