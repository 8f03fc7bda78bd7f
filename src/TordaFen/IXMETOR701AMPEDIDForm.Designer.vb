Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPEDIDForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPEDIDForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPChannelEDIDPanel1 = New TordaFen.IXMETOR701AMPChannelEDIDPanel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPChannelEDIDPanel2 = New TordaFen.IXMETOR701AMPChannelEDIDPanel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPChannelEDIDPanel3 = New TordaFen.IXMETOR701AMPChannelEDIDPanel()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPChannelEDIDPanel4 = New TordaFen.IXMETOR701AMPChannelEDIDPanel()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPChannelEDIDPanel5 = New TordaFen.IXMETOR701AMPChannelEDIDPanel()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPChannelEDIDPanel6 = New TordaFen.IXMETOR701AMPChannelEDIDPanel()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPChannelEDIDPanel7 = New TordaFen.IXMETOR701AMPChannelEDIDPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.TabOutput = New System.Windows.Forms.TabControl()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.EdidInformationPanel1 = New TordaFen.EDIDInformationPanel()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.EdidInformationPanel2 = New TordaFen.EDIDInformationPanel()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.EdidInformationPanel3 = New TordaFen.EDIDInformationPanel()
        Me.EdidCopyPanel1 = New TordaFen.EDIDCopyPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabOutput.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPChannelEDIDPanel1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPChannelEDIDPanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPChannelEDIDPanel1, "IxmeTor701AMPChannelEDIDPanel1")
        Me.IxmeTor701AMPChannelEDIDPanel1.Channel = 1
        Me.IxmeTor701AMPChannelEDIDPanel1.ChannelType = TordaFen.IXMETOR701AMPChannelType.Digital
        Me.IxmeTor701AMPChannelEDIDPanel1.Name = "IxmeTor701AMPChannelEDIDPanel1"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.IxmeTor701AMPChannelEDIDPanel2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPChannelEDIDPanel2
        '
        resources.ApplyResources(Me.IxmeTor701AMPChannelEDIDPanel2, "IxmeTor701AMPChannelEDIDPanel2")
        Me.IxmeTor701AMPChannelEDIDPanel2.Channel = 2
        Me.IxmeTor701AMPChannelEDIDPanel2.ChannelType = TordaFen.IXMETOR701AMPChannelType.Digital
        Me.IxmeTor701AMPChannelEDIDPanel2.Name = "IxmeTor701AMPChannelEDIDPanel2"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.IxmeTor701AMPChannelEDIDPanel3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPChannelEDIDPanel3
        '
        resources.ApplyResources(Me.IxmeTor701AMPChannelEDIDPanel3, "IxmeTor701AMPChannelEDIDPanel3")
        Me.IxmeTor701AMPChannelEDIDPanel3.Channel = 3
        Me.IxmeTor701AMPChannelEDIDPanel3.ChannelType = TordaFen.IXMETOR701AMPChannelType.Digital
        Me.IxmeTor701AMPChannelEDIDPanel3.Name = "IxmeTor701AMPChannelEDIDPanel3"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.IxmeTor701AMPChannelEDIDPanel4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPChannelEDIDPanel4
        '
        resources.ApplyResources(Me.IxmeTor701AMPChannelEDIDPanel4, "IxmeTor701AMPChannelEDIDPanel4")
        Me.IxmeTor701AMPChannelEDIDPanel4.Channel = 4
        Me.IxmeTor701AMPChannelEDIDPanel4.ChannelType = TordaFen.IXMETOR701AMPChannelType.Digital
        Me.IxmeTor701AMPChannelEDIDPanel4.Name = "IxmeTor701AMPChannelEDIDPanel4"
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.IxmeTor701AMPChannelEDIDPanel5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPChannelEDIDPanel5
        '
        resources.ApplyResources(Me.IxmeTor701AMPChannelEDIDPanel5, "IxmeTor701AMPChannelEDIDPanel5")
        Me.IxmeTor701AMPChannelEDIDPanel5.Channel = 5
        Me.IxmeTor701AMPChannelEDIDPanel5.ChannelType = TordaFen.IXMETOR701AMPChannelType.Digital
        Me.IxmeTor701AMPChannelEDIDPanel5.Name = "IxmeTor701AMPChannelEDIDPanel5"
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.IxmeTor701AMPChannelEDIDPanel6)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPChannelEDIDPanel6
        '
        resources.ApplyResources(Me.IxmeTor701AMPChannelEDIDPanel6, "IxmeTor701AMPChannelEDIDPanel6")
        Me.IxmeTor701AMPChannelEDIDPanel6.Channel = 6
        Me.IxmeTor701AMPChannelEDIDPanel6.ChannelType = TordaFen.IXMETOR701AMPChannelType.Digital
        Me.IxmeTor701AMPChannelEDIDPanel6.Name = "IxmeTor701AMPChannelEDIDPanel6"
        '
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Controls.Add(Me.IxmeTor701AMPChannelEDIDPanel7)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPChannelEDIDPanel7
        '
        resources.ApplyResources(Me.IxmeTor701AMPChannelEDIDPanel7, "IxmeTor701AMPChannelEDIDPanel7")
        Me.IxmeTor701AMPChannelEDIDPanel7.Channel = 7
        Me.IxmeTor701AMPChannelEDIDPanel7.ChannelType = TordaFen.IXMETOR701AMPChannelType.Digital
        Me.IxmeTor701AMPChannelEDIDPanel7.Name = "IxmeTor701AMPChannelEDIDPanel7"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabStop = True
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'lblInfo
        '
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.Name = "lblInfo"
        '
        'TabOutput
        '
        resources.ApplyResources(Me.TabOutput, "TabOutput")
        Me.TabOutput.Controls.Add(Me.TabPage10)
        Me.TabOutput.Controls.Add(Me.TabPage12)
        Me.TabOutput.Controls.Add(Me.TabPage13)
        Me.TabOutput.Name = "TabOutput"
        Me.TabOutput.SelectedIndex = 0
        '
        'TabPage10
        '
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Controls.Add(Me.EdidInformationPanel1)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'EdidInformationPanel1
        '
        resources.ApplyResources(Me.EdidInformationPanel1, "EdidInformationPanel1")
        Me.EdidInformationPanel1.Connector = TordaFen.IXMETOR701AMPEDIDCopyOutputConnector.OutA
        Me.EdidInformationPanel1.Name = "EdidInformationPanel1"
        '
        'TabPage12
        '
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Controls.Add(Me.EdidInformationPanel2)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'EdidInformationPanel2
        '
        resources.ApplyResources(Me.EdidInformationPanel2, "EdidInformationPanel2")
        Me.EdidInformationPanel2.Connector = TordaFen.IXMETOR701AMPEDIDCopyOutputConnector.OutB
        Me.EdidInformationPanel2.Name = "EdidInformationPanel2"
        '
        'TabPage13
        '
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Controls.Add(Me.EdidInformationPanel3)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'EdidInformationPanel3
        '
        resources.ApplyResources(Me.EdidInformationPanel3, "EdidInformationPanel3")
        Me.EdidInformationPanel3.Connector = TordaFen.IXMETOR701AMPEDIDCopyOutputConnector.OutC
        Me.EdidInformationPanel3.Name = "EdidInformationPanel3"
        '
        'EdidCopyPanel1
        '
        resources.ApplyResources(Me.EdidCopyPanel1, "EdidCopyPanel1")
        Me.EdidCopyPanel1.Name = "EdidCopyPanel1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'IXMETOR701AMPEDIDForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.EdidCopyPanel1)
        Me.Controls.Add(Me.TabOutput)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IXMETOR701AMPEDIDForm"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabOutput.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents IxmeTor701AMPChannelEDIDPanel1 As TordaFen.IXMETOR701AMPChannelEDIDPanel
    Friend WithEvents IxmeTor701AMPChannelEDIDPanel2 As TordaFen.IXMETOR701AMPChannelEDIDPanel
    Friend WithEvents IxmeTor701AMPChannelEDIDPanel3 As TordaFen.IXMETOR701AMPChannelEDIDPanel
    Friend WithEvents IxmeTor701AMPChannelEDIDPanel4 As TordaFen.IXMETOR701AMPChannelEDIDPanel
    Friend WithEvents IxmeTor701AMPChannelEDIDPanel5 As TordaFen.IXMETOR701AMPChannelEDIDPanel
    Friend WithEvents IxmeTor701AMPChannelEDIDPanel6 As TordaFen.IXMETOR701AMPChannelEDIDPanel
    Friend WithEvents IxmeTor701AMPChannelEDIDPanel7 As TordaFen.IXMETOR701AMPChannelEDIDPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents TabOutput As System.Windows.Forms.TabControl
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents EdidCopyPanel1 As EDIDCopyPanel
    Friend WithEvents EdidInformationPanel1 As EDIDInformationPanel
    Friend WithEvents EdidInformationPanel2 As EDIDInformationPanel
    Friend WithEvents EdidInformationPanel3 As EDIDInformationPanel
    Friend WithEvents Timer1 As Timer
End Class
End Namespace
