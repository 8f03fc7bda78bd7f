Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoOutputEX32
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutputEX32))
        Me.PageOutputSetting = New System.Windows.Forms.TabPage()
        Me.PanelOutputSetting1 = New TordaFen.PanelOutputSetting()
        Me.LabelOutputSetting = New System.Windows.Forms.Label()
        Me.PageOutputImageEffect = New System.Windows.Forms.TabPage()
        Me.PanelOutputImageEffect1 = New TordaFen.PanelOutputImageEffect()
        Me.LabelOutputImageEffect = New System.Windows.Forms.Label()
        Me.PageOutputTiming = New System.Windows.Forms.TabPage()
        Me.PanelOutputTiming1 = New TordaFen.PanelOutputTiming()
        Me.LabelOutputTiming = New System.Windows.Forms.Label()
        Me.TabOutput = New System.Windows.Forms.TabControl()
        Me.LabelDisplay = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnChangeDisplay = New System.Windows.Forms.Button()
        Me.btnChangeMode = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.grpOutputTimingInput = New System.Windows.Forms.GroupBox()
        Me.PanelOutputTimingInput = New TordaFen.PanelOutputTimingInput()
        Me.lblIN = New System.Windows.Forms.Label()
        Me.LabelIN = New System.Windows.Forms.Label()
        Me.numIN = New System.Windows.Forms.NumericUpDown()
        Me.ListChannel = New TordaFen.ListBoxOutput()
        Me.PageOutputSetting.SuspendLayout
        Me.PageOutputImageEffect.SuspendLayout
        Me.PageOutputTiming.SuspendLayout
        Me.TabOutput.SuspendLayout
        Me.TableLayoutPanel1.SuspendLayout
        Me.grpOutputTimingInput.SuspendLayout
        CType(Me.numIN,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'PageOutputSetting
        '
        Me.PageOutputSetting.Controls.Add(Me.PanelOutputSetting1)
        Me.PageOutputSetting.Controls.Add(Me.LabelOutputSetting)
        resources.ApplyResources(Me.PageOutputSetting, "PageOutputSetting")
        Me.PageOutputSetting.Name = "PageOutputSetting"
        Me.PageOutputSetting.UseVisualStyleBackColor = true
        '
        'PanelOutputSetting1
        '
        Me.PanelOutputSetting1.Channel = Nothing
        resources.ApplyResources(Me.PanelOutputSetting1, "PanelOutputSetting1")
        Me.PanelOutputSetting1.Name = "PanelOutputSetting1"
        '
        'LabelOutputSetting
        '
        resources.ApplyResources(Me.LabelOutputSetting, "LabelOutputSetting")
        Me.LabelOutputSetting.Name = "LabelOutputSetting"
        '
        'PageOutputImageEffect
        '
        Me.PageOutputImageEffect.Controls.Add(Me.PanelOutputImageEffect1)
        Me.PageOutputImageEffect.Controls.Add(Me.LabelOutputImageEffect)
        resources.ApplyResources(Me.PageOutputImageEffect, "PageOutputImageEffect")
        Me.PageOutputImageEffect.Name = "PageOutputImageEffect"
        Me.PageOutputImageEffect.UseVisualStyleBackColor = true
        '
        'PanelOutputImageEffect1
        '
        Me.PanelOutputImageEffect1.Channel = Nothing
        resources.ApplyResources(Me.PanelOutputImageEffect1, "PanelOutputImageEffect1")
        Me.PanelOutputImageEffect1.Name = "PanelOutputImageEffect1"
        '
        'LabelOutputImageEffect
        '
        resources.ApplyResources(Me.LabelOutputImageEffect, "LabelOutputImageEffect")
        Me.LabelOutputImageEffect.Name = "LabelOutputImageEffect"
        '
        'PageOutputTiming
        '
        Me.PageOutputTiming.Controls.Add(Me.PanelOutputTiming1)
        Me.PageOutputTiming.Controls.Add(Me.LabelOutputTiming)
        resources.ApplyResources(Me.PageOutputTiming, "PageOutputTiming")
        Me.PageOutputTiming.Name = "PageOutputTiming"
        Me.PageOutputTiming.UseVisualStyleBackColor = true
        '
        'PanelOutputTiming1
        '
        resources.ApplyResources(Me.PanelOutputTiming1, "PanelOutputTiming1")
        Me.PanelOutputTiming1.Name = "PanelOutputTiming1"
        '
        'LabelOutputTiming
        '
        resources.ApplyResources(Me.LabelOutputTiming, "LabelOutputTiming")
        Me.LabelOutputTiming.Name = "LabelOutputTiming"
        '
        'TabOutput
        '
        Me.TabOutput.Controls.Add(Me.PageOutputTiming)
        Me.TabOutput.Controls.Add(Me.PageOutputImageEffect)
        Me.TabOutput.Controls.Add(Me.PageOutputSetting)
        resources.ApplyResources(Me.TabOutput, "TabOutput")
        Me.TabOutput.Name = "TabOutput"
        Me.TabOutput.SelectedIndex = 0
        '
        'LabelDisplay
        '
        resources.ApplyResources(Me.LabelDisplay, "LabelDisplay")
        Me.LabelDisplay.Name = "LabelDisplay"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btnChangeDisplay
        '
        resources.ApplyResources(Me.btnChangeDisplay, "btnChangeDisplay")
        Me.btnChangeDisplay.Name = "btnChangeDisplay"
        Me.btnChangeDisplay.UseVisualStyleBackColor = true
        '
        'btnChangeMode
        '
        resources.ApplyResources(Me.btnChangeMode, "btnChangeMode")
        Me.btnChangeMode.Name = "btnChangeMode"
        Me.btnChangeMode.UseVisualStyleBackColor = true
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabStop = true
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'grpOutputTimingInput
        '
        Me.grpOutputTimingInput.Controls.Add(Me.PanelOutputTimingInput)
        Me.grpOutputTimingInput.Controls.Add(Me.lblIN)
        Me.grpOutputTimingInput.Controls.Add(Me.LabelIN)
        Me.grpOutputTimingInput.Controls.Add(Me.numIN)
        resources.ApplyResources(Me.grpOutputTimingInput, "grpOutputTimingInput")
        Me.grpOutputTimingInput.Name = "grpOutputTimingInput"
        Me.grpOutputTimingInput.TabStop = false
        '
        'PanelOutputTimingInput
        '
        Me.PanelOutputTimingInput.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelOutputTimingInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PanelOutputTimingInput, "PanelOutputTimingInput")
        Me.PanelOutputTimingInput.Name = "PanelOutputTimingInput"
        '
        'lblIN
        '
        resources.ApplyResources(Me.lblIN, "lblIN")
        Me.lblIN.Name = "lblIN"
        '
        'LabelIN
        '
        resources.ApplyResources(Me.LabelIN, "LabelIN")
        Me.LabelIN.Name = "LabelIN"
        '
        'numIN
        '
        resources.ApplyResources(Me.numIN, "numIN")
        Me.numIN.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numIN.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIN.Name = "numIN"
        Me.numIN.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ListChannel
        '
        resources.ApplyResources(Me.ListChannel, "ListChannel")
        Me.ListChannel.Name = "ListChannel"
        Me.ListChannel.SelectedChannel = 1
        Me.ListChannel.TotalChannel = 1
        '
        'frmVideoOutputEX32
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpOutputTimingInput)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.LabelDisplay)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnChangeDisplay)
        Me.Controls.Add(Me.btnChangeMode)
        Me.Controls.Add(Me.ListChannel)
        Me.Controls.Add(Me.TabOutput)
        Me.Name = "frmVideoOutputEX32"
        Me.PageOutputSetting.ResumeLayout(false)
        Me.PageOutputImageEffect.ResumeLayout(false)
        Me.PageOutputTiming.ResumeLayout(false)
        Me.TabOutput.ResumeLayout(false)
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.grpOutputTimingInput.ResumeLayout(false)
        CType(Me.numIN,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents PageOutputSetting As TabPage
    Friend WithEvents PageOutputImageEffect As TabPage
    Friend WithEvents PageOutputTiming As TabPage
    Friend WithEvents TabOutput As TabControl
    Friend WithEvents LabelOutputSetting As Label
    Friend WithEvents LabelOutputImageEffect As Label
    Friend WithEvents LabelOutputTiming As Label
    Friend WithEvents ListChannel As ListBoxOutput
    Friend WithEvents PanelOutputSetting1 As PanelOutputSetting
    Friend WithEvents PanelOutputImageEffect1 As PanelOutputImageEffect
    Friend WithEvents PanelOutputTiming1 As PanelOutputTiming
    Friend WithEvents LabelDisplay As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnChangeDisplay As Button
    Friend WithEvents btnChangeMode As Button
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents grpOutputTimingInput As GroupBox
    Friend WithEvents lblIN As Label
    Friend WithEvents LabelIN As Label
    Friend WithEvents numIN As NumericUpDown
    Friend WithEvents PanelOutputTimingInput As PanelOutputTimingInput
End Class
End Namespace
