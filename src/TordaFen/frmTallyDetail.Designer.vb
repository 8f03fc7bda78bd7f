Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTallyDetail
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTallyDetail))
        Me.chkNone = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbMemory = New System.Windows.Forms.ComboBox()
        Me.chkMemory = New System.Windows.Forms.RadioButton()
        Me.cmbSwitchingMode = New System.Windows.Forms.ComboBox()
        Me.cmbInCh = New System.Windows.Forms.ComboBox()
        Me.cmbOutCh = New System.Windows.Forms.ComboBox()
        Me.chkDisplayPower = New System.Windows.Forms.RadioButton()
        Me.grpDisplay = New System.Windows.Forms.GroupBox()
        Me.rdoDisplay4 = New System.Windows.Forms.RadioButton()
        Me.rdoDisplay3 = New System.Windows.Forms.RadioButton()
        Me.rdoDisplay2 = New System.Windows.Forms.RadioButton()
        Me.rdoDisplay1 = New System.Windows.Forms.RadioButton()
        Me.cmbCommandNo = New System.Windows.Forms.ComboBox()
        Me.chkCommand = New System.Windows.Forms.RadioButton()
        Me.chkAudio = New System.Windows.Forms.RadioButton()
        Me.grpAudio = New System.Windows.Forms.GroupBox()
        Me.rdoMute = New System.Windows.Forms.RadioButton()
        Me.rdoDown = New System.Windows.Forms.RadioButton()
        Me.rdoUp = New System.Windows.Forms.RadioButton()
        Me.cmbAudioControl = New System.Windows.Forms.ComboBox()
        Me.chkEtc = New System.Windows.Forms.RadioButton()
        Me.cmbOthers = New System.Windows.Forms.ComboBox()
        Me.chkSwiching = New System.Windows.Forms.RadioButton()
        Me.chkSwichingMode = New System.Windows.Forms.RadioButton()
        Me.cmbCrossPoint = New System.Windows.Forms.ComboBox()
        Me.chkCrossPoint = New System.Windows.Forms.RadioButton()
        Me.cmbVASwitchingMode = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbVAInCh = New System.Windows.Forms.ComboBox()
        Me.cmbVAOutCh = New System.Windows.Forms.ComboBox()
        Me.chkSwSwitch = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grpDisplay.SuspendLayout()
        Me.grpAudio.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkNone
        '
        resources.ApplyResources(Me.chkNone, "chkNone")
        Me.chkNone.Checked = True
        Me.chkNone.Name = "chkNone"
        Me.chkNone.TabStop = True
        Me.chkNone.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cmbMemory
        '
        Me.cmbMemory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMemory.FormattingEnabled = True
        resources.ApplyResources(Me.cmbMemory, "cmbMemory")
        Me.cmbMemory.Name = "cmbMemory"
        '
        'chkMemory
        '
        resources.ApplyResources(Me.chkMemory, "chkMemory")
        Me.chkMemory.Name = "chkMemory"
        Me.chkMemory.TabStop = True
        Me.chkMemory.UseVisualStyleBackColor = True
        '
        'cmbSwitchingMode
        '
        Me.cmbSwitchingMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSwitchingMode.FormattingEnabled = True
        Me.cmbSwitchingMode.Items.AddRange(New Object() {resources.GetString("cmbSwitchingMode.Items"), resources.GetString("cmbSwitchingMode.Items1"), resources.GetString("cmbSwitchingMode.Items2")})
        resources.ApplyResources(Me.cmbSwitchingMode, "cmbSwitchingMode")
        Me.cmbSwitchingMode.Name = "cmbSwitchingMode"
        '
        'cmbInCh
        '
        Me.cmbInCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInCh.FormattingEnabled = True
        resources.ApplyResources(Me.cmbInCh, "cmbInCh")
        Me.cmbInCh.Name = "cmbInCh"
        '
        'cmbOutCh
        '
        Me.cmbOutCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutCh.FormattingEnabled = True
        resources.ApplyResources(Me.cmbOutCh, "cmbOutCh")
        Me.cmbOutCh.Name = "cmbOutCh"
        '
        'chkDisplayPower
        '
        resources.ApplyResources(Me.chkDisplayPower, "chkDisplayPower")
        Me.chkDisplayPower.Name = "chkDisplayPower"
        Me.chkDisplayPower.TabStop = True
        Me.chkDisplayPower.UseVisualStyleBackColor = True
        '
        'grpDisplay
        '
        Me.grpDisplay.Controls.Add(Me.rdoDisplay4)
        Me.grpDisplay.Controls.Add(Me.rdoDisplay3)
        Me.grpDisplay.Controls.Add(Me.rdoDisplay2)
        Me.grpDisplay.Controls.Add(Me.rdoDisplay1)
        resources.ApplyResources(Me.grpDisplay, "grpDisplay")
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.TabStop = False
        '
        'rdoDisplay4
        '
        resources.ApplyResources(Me.rdoDisplay4, "rdoDisplay4")
        Me.rdoDisplay4.Name = "rdoDisplay4"
        Me.rdoDisplay4.TabStop = True
        Me.rdoDisplay4.UseVisualStyleBackColor = True
        '
        'rdoDisplay3
        '
        resources.ApplyResources(Me.rdoDisplay3, "rdoDisplay3")
        Me.rdoDisplay3.Name = "rdoDisplay3"
        Me.rdoDisplay3.TabStop = True
        Me.rdoDisplay3.UseVisualStyleBackColor = True
        '
        'rdoDisplay2
        '
        resources.ApplyResources(Me.rdoDisplay2, "rdoDisplay2")
        Me.rdoDisplay2.Name = "rdoDisplay2"
        Me.rdoDisplay2.TabStop = True
        Me.rdoDisplay2.UseVisualStyleBackColor = True
        '
        'rdoDisplay1
        '
        resources.ApplyResources(Me.rdoDisplay1, "rdoDisplay1")
        Me.rdoDisplay1.Name = "rdoDisplay1"
        Me.rdoDisplay1.TabStop = True
        Me.rdoDisplay1.UseVisualStyleBackColor = True
        '
        'cmbCommandNo
        '
        Me.cmbCommandNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCommandNo.FormattingEnabled = True
        resources.ApplyResources(Me.cmbCommandNo, "cmbCommandNo")
        Me.cmbCommandNo.Name = "cmbCommandNo"
        '
        'chkCommand
        '
        resources.ApplyResources(Me.chkCommand, "chkCommand")
        Me.chkCommand.Name = "chkCommand"
        Me.chkCommand.TabStop = True
        Me.chkCommand.UseVisualStyleBackColor = True
        '
        'chkAudio
        '
        resources.ApplyResources(Me.chkAudio, "chkAudio")
        Me.chkAudio.Name = "chkAudio"
        Me.chkAudio.TabStop = True
        Me.chkAudio.UseVisualStyleBackColor = True
        '
        'grpAudio
        '
        Me.grpAudio.Controls.Add(Me.rdoMute)
        Me.grpAudio.Controls.Add(Me.rdoDown)
        Me.grpAudio.Controls.Add(Me.rdoUp)
        resources.ApplyResources(Me.grpAudio, "grpAudio")
        Me.grpAudio.Name = "grpAudio"
        Me.grpAudio.TabStop = False
        '
        'rdoMute
        '
        resources.ApplyResources(Me.rdoMute, "rdoMute")
        Me.rdoMute.Name = "rdoMute"
        Me.rdoMute.TabStop = True
        Me.rdoMute.UseVisualStyleBackColor = True
        '
        'rdoDown
        '
        resources.ApplyResources(Me.rdoDown, "rdoDown")
        Me.rdoDown.Name = "rdoDown"
        Me.rdoDown.TabStop = True
        Me.rdoDown.UseVisualStyleBackColor = True
        '
        'rdoUp
        '
        resources.ApplyResources(Me.rdoUp, "rdoUp")
        Me.rdoUp.Name = "rdoUp"
        Me.rdoUp.TabStop = True
        Me.rdoUp.UseVisualStyleBackColor = True
        '
        'cmbAudioControl
        '
        Me.cmbAudioControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAudioControl.FormattingEnabled = True
        Me.cmbAudioControl.Items.AddRange(New Object() {resources.GetString("cmbAudioControl.Items"), resources.GetString("cmbAudioControl.Items1"), resources.GetString("cmbAudioControl.Items2"), resources.GetString("cmbAudioControl.Items3"), resources.GetString("cmbAudioControl.Items4"), resources.GetString("cmbAudioControl.Items5"), resources.GetString("cmbAudioControl.Items6"), resources.GetString("cmbAudioControl.Items7")})
        resources.ApplyResources(Me.cmbAudioControl, "cmbAudioControl")
        Me.cmbAudioControl.Name = "cmbAudioControl"
        '
        'chkEtc
        '
        resources.ApplyResources(Me.chkEtc, "chkEtc")
        Me.chkEtc.Name = "chkEtc"
        Me.chkEtc.TabStop = True
        Me.chkEtc.UseVisualStyleBackColor = True
        '
        'cmbOthers
        '
        Me.cmbOthers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOthers.FormattingEnabled = True
        Me.cmbOthers.Items.AddRange(New Object() {resources.GetString("cmbOthers.Items"), resources.GetString("cmbOthers.Items1"), resources.GetString("cmbOthers.Items2"), resources.GetString("cmbOthers.Items3"), resources.GetString("cmbOthers.Items4"), resources.GetString("cmbOthers.Items5"), resources.GetString("cmbOthers.Items6"), resources.GetString("cmbOthers.Items7"), resources.GetString("cmbOthers.Items8")})
        resources.ApplyResources(Me.cmbOthers, "cmbOthers")
        Me.cmbOthers.Name = "cmbOthers"
        '
        'chkSwiching
        '
        resources.ApplyResources(Me.chkSwiching, "chkSwiching")
        Me.chkSwiching.Name = "chkSwiching"
        Me.chkSwiching.TabStop = True
        Me.chkSwiching.UseVisualStyleBackColor = True
        '
        'chkSwichingMode
        '
        resources.ApplyResources(Me.chkSwichingMode, "chkSwichingMode")
        Me.chkSwichingMode.Name = "chkSwichingMode"
        Me.chkSwichingMode.TabStop = True
        Me.chkSwichingMode.UseVisualStyleBackColor = True
        '
        'cmbCrossPoint
        '
        Me.cmbCrossPoint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCrossPoint.FormattingEnabled = True
        resources.ApplyResources(Me.cmbCrossPoint, "cmbCrossPoint")
        Me.cmbCrossPoint.Name = "cmbCrossPoint"
        '
        'chkCrossPoint
        '
        resources.ApplyResources(Me.chkCrossPoint, "chkCrossPoint")
        Me.chkCrossPoint.Name = "chkCrossPoint"
        Me.chkCrossPoint.TabStop = True
        Me.chkCrossPoint.UseVisualStyleBackColor = True
        '
        'cmbVASwitchingMode
        '
        Me.cmbVASwitchingMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVASwitchingMode.FormattingEnabled = True
        Me.cmbVASwitchingMode.Items.AddRange(New Object() {resources.GetString("cmbVASwitchingMode.Items"), resources.GetString("cmbVASwitchingMode.Items1"), resources.GetString("cmbVASwitchingMode.Items2")})
        resources.ApplyResources(Me.cmbVASwitchingMode, "cmbVASwitchingMode")
        Me.cmbVASwitchingMode.Name = "cmbVASwitchingMode"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbVAInCh
        '
        Me.cmbVAInCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVAInCh.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVAInCh, "cmbVAInCh")
        Me.cmbVAInCh.Name = "cmbVAInCh"
        '
        'cmbVAOutCh
        '
        Me.cmbVAOutCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVAOutCh.FormattingEnabled = True
        resources.ApplyResources(Me.cmbVAOutCh, "cmbVAOutCh")
        Me.cmbVAOutCh.Name = "cmbVAOutCh"
        '
        'chkSwSwitch
        '
        resources.ApplyResources(Me.chkSwSwitch, "chkSwSwitch")
        Me.chkSwSwitch.Name = "chkSwSwitch"
        Me.chkSwSwitch.TabStop = True
        Me.chkSwSwitch.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabStop = True
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        '
        'frmTallyDetail
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.cmbVASwitchingMode)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkSwSwitch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbVAInCh)
        Me.Controls.Add(Me.cmbVAOutCh)
        Me.Controls.Add(Me.cmbCrossPoint)
        Me.Controls.Add(Me.chkCrossPoint)
        Me.Controls.Add(Me.chkSwichingMode)
        Me.Controls.Add(Me.chkSwiching)
        Me.Controls.Add(Me.cmbOthers)
        Me.Controls.Add(Me.chkEtc)
        Me.Controls.Add(Me.cmbAudioControl)
        Me.Controls.Add(Me.grpAudio)
        Me.Controls.Add(Me.chkAudio)
        Me.Controls.Add(Me.cmbCommandNo)
        Me.Controls.Add(Me.chkCommand)
        Me.Controls.Add(Me.grpDisplay)
        Me.Controls.Add(Me.chkDisplayPower)
        Me.Controls.Add(Me.chkNone)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbMemory)
        Me.Controls.Add(Me.chkMemory)
        Me.Controls.Add(Me.cmbSwitchingMode)
        Me.Controls.Add(Me.cmbInCh)
        Me.Controls.Add(Me.cmbOutCh)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTallyDetail"
        Me.ShowInTaskbar = False
        Me.grpDisplay.ResumeLayout(False)
        Me.grpDisplay.PerformLayout()
        Me.grpAudio.ResumeLayout(False)
        Me.grpAudio.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkNone As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbMemory As ComboBox
    Friend WithEvents chkMemory As RadioButton
    Friend WithEvents cmbSwitchingMode As ComboBox
    Friend WithEvents cmbInCh As ComboBox
    Friend WithEvents cmbOutCh As ComboBox
    Friend WithEvents chkDisplayPower As RadioButton
    Friend WithEvents grpDisplay As GroupBox
    Friend WithEvents rdoDisplay2 As RadioButton
    Friend WithEvents rdoDisplay1 As RadioButton
    Friend WithEvents cmbCommandNo As ComboBox
    Friend WithEvents chkCommand As RadioButton
    Friend WithEvents chkAudio As RadioButton
    Friend WithEvents grpAudio As GroupBox
    Friend WithEvents rdoMute As RadioButton
    Friend WithEvents rdoDown As RadioButton
    Friend WithEvents rdoUp As RadioButton
    Friend WithEvents rdoDisplay3 As RadioButton
    Friend WithEvents cmbAudioControl As ComboBox
    Friend WithEvents chkEtc As RadioButton
    Friend WithEvents cmbOthers As ComboBox
    Friend WithEvents chkSwiching As RadioButton
    Friend WithEvents chkSwichingMode As RadioButton
    Friend WithEvents cmbCrossPoint As ComboBox
    Friend WithEvents chkCrossPoint As RadioButton
    Friend WithEvents cmbVASwitchingMode As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbVAInCh As ComboBox
    Friend WithEvents cmbVAOutCh As ComboBox
    Friend WithEvents chkSwSwitch As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents rdoDisplay4 As RadioButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnOK As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents btnCancel As Button
End Class
End Namespace
