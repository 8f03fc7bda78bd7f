Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKeyLock
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKeyLock))
        Me.grpKeyLock = New System.Windows.Forms.GroupBox
        Me.chkCommandMode = New System.Windows.Forms.CheckBox
        Me.chkPresetLoad = New System.Windows.Forms.CheckBox
        Me.chkDisplayPower = New System.Windows.Forms.CheckBox
        Me.chkCommand = New System.Windows.Forms.CheckBox
        Me.chkCh = New System.Windows.Forms.CheckBox
        Me.chkMenu = New System.Windows.Forms.CheckBox
        Me.chkSwitch = New System.Windows.Forms.CheckBox
        Me.chkKeyLock = New System.Windows.Forms.CheckBox
        Me.chkBuzzer = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnFOK = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnFCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.grpKeyLock.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpKeyLock
        '
        Me.grpKeyLock.Controls.Add(Me.chkCommandMode)
        Me.grpKeyLock.Controls.Add(Me.chkPresetLoad)
        Me.grpKeyLock.Controls.Add(Me.chkDisplayPower)
        Me.grpKeyLock.Controls.Add(Me.chkCommand)
        Me.grpKeyLock.Controls.Add(Me.chkCh)
        Me.grpKeyLock.Controls.Add(Me.chkMenu)
        Me.grpKeyLock.Controls.Add(Me.chkSwitch)
        resources.ApplyResources(Me.grpKeyLock, "grpKeyLock")
        Me.grpKeyLock.Name = "grpKeyLock"
        Me.grpKeyLock.TabStop = False
        '
        'chkCommandMode
        '
        resources.ApplyResources(Me.chkCommandMode, "chkCommandMode")
        Me.chkCommandMode.Name = "chkCommandMode"
        Me.chkCommandMode.UseVisualStyleBackColor = True
        '
        'chkPresetLoad
        '
        resources.ApplyResources(Me.chkPresetLoad, "chkPresetLoad")
        Me.chkPresetLoad.Name = "chkPresetLoad"
        Me.chkPresetLoad.UseVisualStyleBackColor = True
        '
        'chkDisplayPower
        '
        resources.ApplyResources(Me.chkDisplayPower, "chkDisplayPower")
        Me.chkDisplayPower.Name = "chkDisplayPower"
        Me.chkDisplayPower.UseVisualStyleBackColor = True
        '
        'chkCommand
        '
        resources.ApplyResources(Me.chkCommand, "chkCommand")
        Me.chkCommand.Name = "chkCommand"
        Me.chkCommand.UseVisualStyleBackColor = True
        '
        'chkCh
        '
        resources.ApplyResources(Me.chkCh, "chkCh")
        Me.chkCh.Name = "chkCh"
        Me.chkCh.UseVisualStyleBackColor = True
        '
        'chkMenu
        '
        resources.ApplyResources(Me.chkMenu, "chkMenu")
        Me.chkMenu.Name = "chkMenu"
        Me.chkMenu.UseVisualStyleBackColor = True
        '
        'chkSwitch
        '
        resources.ApplyResources(Me.chkSwitch, "chkSwitch")
        Me.chkSwitch.Name = "chkSwitch"
        Me.chkSwitch.UseVisualStyleBackColor = True
        '
        'chkKeyLock
        '
        resources.ApplyResources(Me.chkKeyLock, "chkKeyLock")
        Me.chkKeyLock.Name = "chkKeyLock"
        Me.chkKeyLock.UseVisualStyleBackColor = True
        '
        'chkBuzzer
        '
        resources.ApplyResources(Me.chkBuzzer, "chkBuzzer")
        Me.chkBuzzer.Name = "chkBuzzer"
        Me.chkBuzzer.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnFOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFCancel, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnFOK
        '
        resources.ApplyResources(Me.btnFOK, "btnFOK")
        Me.btnFOK.Name = "btnFOK"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'btnFCancel
        '
        resources.ApplyResources(Me.btnFCancel, "btnFCancel")
        Me.btnFCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFCancel.Name = "btnFCancel"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkBuzzer)
        Me.Panel1.Controls.Add(Me.chkKeyLock)
        Me.Panel1.Controls.Add(Me.grpKeyLock)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'frmKeyLock
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKeyLock"
        Me.ShowInTaskbar = False
        Me.grpKeyLock.ResumeLayout(False)
        Me.grpKeyLock.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpKeyLock As System.Windows.Forms.GroupBox
    Friend WithEvents chkMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkSwitch As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayPower As System.Windows.Forms.CheckBox
    Friend WithEvents chkCommand As System.Windows.Forms.CheckBox
    Friend WithEvents chkCh As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeyLock As System.Windows.Forms.CheckBox
    Friend WithEvents chkBuzzer As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFOK As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnFCancel As System.Windows.Forms.Button
    Friend WithEvents chkCommandMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkPresetLoad As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
End Namespace
