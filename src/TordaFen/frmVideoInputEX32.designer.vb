Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVideoInputEX32
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoInputEX32))
        Me.TabInput = New System.Windows.Forms.TabControl()
        Me.PageInputSetting = New System.Windows.Forms.TabPage()
        Me.LabelInputSetting = New System.Windows.Forms.Label()
        Me.PageInputTiming = New System.Windows.Forms.TabPage()
        Me.LabelInputTiming = New System.Windows.Forms.Label()
        Me.btnChangeMode = New System.Windows.Forms.Button()
        Me.btnChangeDisplay = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelDisplay = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.ListChannel = New TordaFen.ListBoxInput()
        Me.TabInput.SuspendLayout()
        Me.PageInputSetting.SuspendLayout()
        Me.PageInputTiming.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabInput
        '
        Me.TabInput.Controls.Add(Me.PageInputSetting)
        Me.TabInput.Controls.Add(Me.PageInputTiming)
        resources.ApplyResources(Me.TabInput, "TabInput")
        Me.TabInput.Name = "TabInput"
        Me.TabInput.SelectedIndex = 0
        '
        'PageInputSetting
        '
        Me.PageInputSetting.Controls.Add(Me.LabelInputSetting)
        resources.ApplyResources(Me.PageInputSetting, "PageInputSetting")
        Me.PageInputSetting.Name = "PageInputSetting"
        Me.PageInputSetting.UseVisualStyleBackColor = True
        '
        'LabelInputSetting
        '
        resources.ApplyResources(Me.LabelInputSetting, "LabelInputSetting")
        Me.LabelInputSetting.Name = "LabelInputSetting"
        '
        'PageInputTiming
        '
        Me.PageInputTiming.Controls.Add(Me.LabelInputTiming)
        resources.ApplyResources(Me.PageInputTiming, "PageInputTiming")
        Me.PageInputTiming.Name = "PageInputTiming"
        Me.PageInputTiming.UseVisualStyleBackColor = True
        '
        'LabelInputTiming
        '
        resources.ApplyResources(Me.LabelInputTiming, "LabelInputTiming")
        Me.LabelInputTiming.Name = "LabelInputTiming"
        '
        'btnChangeMode
        '
        resources.ApplyResources(Me.btnChangeMode, "btnChangeMode")
        Me.btnChangeMode.Name = "btnChangeMode"
        Me.btnChangeMode.UseVisualStyleBackColor = True
        '
        'btnChangeDisplay
        '
        resources.ApplyResources(Me.btnChangeDisplay, "btnChangeDisplay")
        Me.btnChangeDisplay.Name = "btnChangeDisplay"
        Me.btnChangeDisplay.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'LabelDisplay
        '
        resources.ApplyResources(Me.LabelDisplay, "LabelDisplay")
        Me.LabelDisplay.Name = "LabelDisplay"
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
        'ListChannel
        '
        resources.ApplyResources(Me.ListChannel, "ListChannel")
        Me.ListChannel.Name = "ListChannel"
        Me.ListChannel.SelectedChannel = 1
        Me.ListChannel.TotalChannel = 1
        '
        'frmVideoInputEX32
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ListChannel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.LabelDisplay)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnChangeDisplay)
        Me.Controls.Add(Me.btnChangeMode)
        Me.Controls.Add(Me.TabInput)
        Me.Name = "frmVideoInputEX32"
        Me.TabInput.ResumeLayout(False)
        Me.PageInputSetting.ResumeLayout(False)
        Me.PageInputTiming.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabInput As TabControl
    Friend WithEvents PageInputSetting As TabPage
    Friend WithEvents PageInputTiming As TabPage
    Friend WithEvents btnChangeMode As Button
    Friend WithEvents btnChangeDisplay As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelDisplay As Label
    Friend WithEvents LabelInputSetting As Label
    Friend WithEvents LabelInputTiming As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents ListChannel As ListBoxInput
End Class
End Namespace
