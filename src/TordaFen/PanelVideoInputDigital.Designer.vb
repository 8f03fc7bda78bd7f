Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelVideoInputDigital
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelVideoInputDigital))
        Me.btnTiming1 = New System.Windows.Forms.Button()
        Me.PanelImageEffect1 = New TordaFen.PanelImageEffect()
        Me.PanelInputSetting21 = New TordaFen.PanelInputSetting2()
        Me.lblHDBaseTPowerOutput = New System.Windows.Forms.Label()
        Me.cmbHDCPowerOutput = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'btnTiming1
        '
        resources.ApplyResources(Me.btnTiming1, "btnTiming1")
        Me.btnTiming1.Name = "btnTiming1"
        Me.btnTiming1.UseVisualStyleBackColor = True
        '
        'PanelImageEffect1
        '
        resources.ApplyResources(Me.PanelImageEffect1, "PanelImageEffect1")
        Me.PanelImageEffect1.Name = "PanelImageEffect1"
        '
        'PanelInputSetting21
        '
        resources.ApplyResources(Me.PanelInputSetting21, "PanelInputSetting21")
        Me.PanelInputSetting21.Name = "PanelInputSetting21"
        '
        'lblHDBaseTPowerOutput
        '
        resources.ApplyResources(Me.lblHDBaseTPowerOutput, "lblHDBaseTPowerOutput")
        Me.lblHDBaseTPowerOutput.Name = "lblHDBaseTPowerOutput"
        '
        'cmbHDCPowerOutput
        '
        Me.cmbHDCPowerOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCPowerOutput.FormattingEnabled = True
        Me.cmbHDCPowerOutput.Items.AddRange(New Object() {resources.GetString("cmbHDCPowerOutput.Items"), resources.GetString("cmbHDCPowerOutput.Items1")})
        resources.ApplyResources(Me.cmbHDCPowerOutput, "cmbHDCPowerOutput")
        Me.cmbHDCPowerOutput.Name = "cmbHDCPowerOutput"
        '
        'PanelVideoInputDigital
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbHDCPowerOutput)
        Me.Controls.Add(Me.lblHDBaseTPowerOutput)
        Me.Controls.Add(Me.btnTiming1)
        Me.Controls.Add(Me.PanelImageEffect1)
        Me.Controls.Add(Me.PanelInputSetting21)
        Me.Name = "PanelVideoInputDigital"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelInputSetting21 As PanelInputSetting2
    Friend WithEvents PanelImageEffect1 As PanelImageEffect
    Friend WithEvents btnTiming1 As Button
    Friend WithEvents lblHDBaseTPowerOutput As Label
    Friend WithEvents cmbHDCPowerOutput As ComboBox
End Class
End Namespace
