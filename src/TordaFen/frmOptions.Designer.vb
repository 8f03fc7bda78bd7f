Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkTFunctionAssignCommand = New System.Windows.Forms.CheckBox()
        Me.chkTOverlayBitmap = New System.Windows.Forms.CheckBox()
        Me.chkTVideoFunction = New System.Windows.Forms.CheckBox()
        Me.chkParallelInitalize = New System.Windows.Forms.CheckBox()
        Me.chkParallelSettings = New System.Windows.Forms.CheckBox()
        Me.chkTUserInit = New System.Windows.Forms.CheckBox()
        Me.chkFunctionAssign = New System.Windows.Forms.CheckBox()
        Me.chkSwitchingMode = New System.Windows.Forms.CheckBox()
        Me.chkTVideoInput = New System.Windows.Forms.CheckBox()
        Me.chkTBmpEdit = New System.Windows.Forms.CheckBox()
        Me.chkTBmpCap = New System.Windows.Forms.CheckBox()
        Me.chkTVideoEDID = New System.Windows.Forms.CheckBox()
        Me.chkTUserCommon = New System.Windows.Forms.CheckBox()
        Me.chkTKey = New System.Windows.Forms.CheckBox()
        Me.chkTRestore = New System.Windows.Forms.CheckBox()
        Me.chkTBackup = New System.Windows.Forms.CheckBox()
        Me.chkTBmpDisp = New System.Windows.Forms.CheckBox()
        Me.chkTIP = New System.Windows.Forms.CheckBox()
        Me.chkTCmdButton = New System.Windows.Forms.CheckBox()
        Me.chkTCmdLink = New System.Windows.Forms.CheckBox()
        Me.chkTCmdRecv = New System.Windows.Forms.CheckBox()
        Me.chkTCmdEdit = New System.Windows.Forms.CheckBox()
        Me.chkTPower = New System.Windows.Forms.CheckBox()
        Me.chkTCRSEdit = New System.Windows.Forms.CheckBox()
        Me.chkTCRSSave = New System.Windows.Forms.CheckBox()
        Me.chkTVideoOutput = New System.Windows.Forms.CheckBox()
        Me.chkTPtnSave = New System.Windows.Forms.CheckBox()
        Me.chkTAudioOutput = New System.Windows.Forms.CheckBox()
        Me.chkTAudioInput = New System.Windows.Forms.CheckBox()
        Me.chkTName = New System.Windows.Forms.CheckBox()
        Me.chkTVideoStatus = New System.Windows.Forms.CheckBox()
        Me.chkTConnect = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkMTSwitchingMode = New System.Windows.Forms.CheckBox()
        Me.chkMTChannel = New System.Windows.Forms.CheckBox()
        Me.chkMTAudio = New System.Windows.Forms.CheckBox()
        Me.chkMTDisp = New System.Windows.Forms.CheckBox()
        Me.chkMTCmd = New System.Windows.Forms.CheckBox()
        Me.chkMTCRSLoad = New System.Windows.Forms.CheckBox()
        Me.chkMTPtn = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.chkTFunctionAssignCommand)
        Me.GroupBox4.Controls.Add(Me.chkTOverlayBitmap)
        Me.GroupBox4.Controls.Add(Me.chkTVideoFunction)
        Me.GroupBox4.Controls.Add(Me.chkParallelInitalize)
        Me.GroupBox4.Controls.Add(Me.chkParallelSettings)
        Me.GroupBox4.Controls.Add(Me.chkTUserInit)
        Me.GroupBox4.Controls.Add(Me.chkFunctionAssign)
        Me.GroupBox4.Controls.Add(Me.chkSwitchingMode)
        Me.GroupBox4.Controls.Add(Me.chkTVideoInput)
        Me.GroupBox4.Controls.Add(Me.chkTBmpEdit)
        Me.GroupBox4.Controls.Add(Me.chkTBmpCap)
        Me.GroupBox4.Controls.Add(Me.chkTVideoEDID)
        Me.GroupBox4.Controls.Add(Me.chkTUserCommon)
        Me.GroupBox4.Controls.Add(Me.chkTKey)
        Me.GroupBox4.Controls.Add(Me.chkTRestore)
        Me.GroupBox4.Controls.Add(Me.chkTBackup)
        Me.GroupBox4.Controls.Add(Me.chkTBmpDisp)
        Me.GroupBox4.Controls.Add(Me.chkTIP)
        Me.GroupBox4.Controls.Add(Me.chkTCmdButton)
        Me.GroupBox4.Controls.Add(Me.chkTCmdLink)
        Me.GroupBox4.Controls.Add(Me.chkTCmdRecv)
        Me.GroupBox4.Controls.Add(Me.chkTCmdEdit)
        Me.GroupBox4.Controls.Add(Me.chkTPower)
        Me.GroupBox4.Controls.Add(Me.chkTCRSEdit)
        Me.GroupBox4.Controls.Add(Me.chkTCRSSave)
        Me.GroupBox4.Controls.Add(Me.chkTVideoOutput)
        Me.GroupBox4.Controls.Add(Me.chkTPtnSave)
        Me.GroupBox4.Controls.Add(Me.chkTAudioOutput)
        Me.GroupBox4.Controls.Add(Me.chkTAudioInput)
        Me.GroupBox4.Controls.Add(Me.chkTName)
        Me.GroupBox4.Controls.Add(Me.chkTVideoStatus)
        Me.GroupBox4.Controls.Add(Me.chkTConnect)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'chkTFunctionAssignCommand
        '
        resources.ApplyResources(Me.chkTFunctionAssignCommand, "chkTFunctionAssignCommand")
        Me.chkTFunctionAssignCommand.Name = "chkTFunctionAssignCommand"
        Me.chkTFunctionAssignCommand.UseVisualStyleBackColor = True
        '
        'chkTOverlayBitmap
        '
        resources.ApplyResources(Me.chkTOverlayBitmap, "chkTOverlayBitmap")
        Me.chkTOverlayBitmap.Name = "chkTOverlayBitmap"
        Me.chkTOverlayBitmap.UseVisualStyleBackColor = True
        '
        'chkTVideoFunction
        '
        resources.ApplyResources(Me.chkTVideoFunction, "chkTVideoFunction")
        Me.chkTVideoFunction.Name = "chkTVideoFunction"
        Me.chkTVideoFunction.UseVisualStyleBackColor = True
        '
        'chkParallelInitalize
        '
        resources.ApplyResources(Me.chkParallelInitalize, "chkParallelInitalize")
        Me.chkParallelInitalize.Name = "chkParallelInitalize"
        Me.chkParallelInitalize.UseVisualStyleBackColor = True
        '
        'chkParallelSettings
        '
        resources.ApplyResources(Me.chkParallelSettings, "chkParallelSettings")
        Me.chkParallelSettings.Name = "chkParallelSettings"
        Me.chkParallelSettings.UseVisualStyleBackColor = True
        '
        'chkTUserInit
        '
        resources.ApplyResources(Me.chkTUserInit, "chkTUserInit")
        Me.chkTUserInit.Name = "chkTUserInit"
        Me.chkTUserInit.UseVisualStyleBackColor = True
        '
        'chkFunctionAssign
        '
        resources.ApplyResources(Me.chkFunctionAssign, "chkFunctionAssign")
        Me.chkFunctionAssign.Name = "chkFunctionAssign"
        Me.chkFunctionAssign.UseVisualStyleBackColor = True
        '
        'chkSwitchingMode
        '
        resources.ApplyResources(Me.chkSwitchingMode, "chkSwitchingMode")
        Me.chkSwitchingMode.Name = "chkSwitchingMode"
        Me.chkSwitchingMode.UseVisualStyleBackColor = True
        '
        'chkTVideoInput
        '
        resources.ApplyResources(Me.chkTVideoInput, "chkTVideoInput")
        Me.chkTVideoInput.Name = "chkTVideoInput"
        Me.chkTVideoInput.UseVisualStyleBackColor = True
        '
        'chkTBmpEdit
        '
        resources.ApplyResources(Me.chkTBmpEdit, "chkTBmpEdit")
        Me.chkTBmpEdit.Name = "chkTBmpEdit"
        Me.chkTBmpEdit.UseVisualStyleBackColor = True
        '
        'chkTBmpCap
        '
        resources.ApplyResources(Me.chkTBmpCap, "chkTBmpCap")
        Me.chkTBmpCap.Name = "chkTBmpCap"
        Me.chkTBmpCap.UseVisualStyleBackColor = True
        '
        'chkTVideoEDID
        '
        resources.ApplyResources(Me.chkTVideoEDID, "chkTVideoEDID")
        Me.chkTVideoEDID.Name = "chkTVideoEDID"
        Me.chkTVideoEDID.UseVisualStyleBackColor = True
        '
        'chkTUserCommon
        '
        resources.ApplyResources(Me.chkTUserCommon, "chkTUserCommon")
        Me.chkTUserCommon.Name = "chkTUserCommon"
        Me.chkTUserCommon.UseVisualStyleBackColor = True
        '
        'chkTKey
        '
        resources.ApplyResources(Me.chkTKey, "chkTKey")
        Me.chkTKey.Name = "chkTKey"
        Me.chkTKey.UseVisualStyleBackColor = True
        '
        'chkTRestore
        '
        resources.ApplyResources(Me.chkTRestore, "chkTRestore")
        Me.chkTRestore.Name = "chkTRestore"
        Me.chkTRestore.UseVisualStyleBackColor = True
        '
        'chkTBackup
        '
        resources.ApplyResources(Me.chkTBackup, "chkTBackup")
        Me.chkTBackup.Name = "chkTBackup"
        Me.chkTBackup.UseVisualStyleBackColor = True
        '
        'chkTBmpDisp
        '
        resources.ApplyResources(Me.chkTBmpDisp, "chkTBmpDisp")
        Me.chkTBmpDisp.Name = "chkTBmpDisp"
        Me.chkTBmpDisp.UseVisualStyleBackColor = True
        '
        'chkTIP
        '
        resources.ApplyResources(Me.chkTIP, "chkTIP")
        Me.chkTIP.Name = "chkTIP"
        Me.chkTIP.UseVisualStyleBackColor = True
        '
        'chkTCmdButton
        '
        resources.ApplyResources(Me.chkTCmdButton, "chkTCmdButton")
        Me.chkTCmdButton.Name = "chkTCmdButton"
        Me.chkTCmdButton.UseVisualStyleBackColor = True
        '
        'chkTCmdLink
        '
        resources.ApplyResources(Me.chkTCmdLink, "chkTCmdLink")
        Me.chkTCmdLink.Name = "chkTCmdLink"
        Me.chkTCmdLink.UseVisualStyleBackColor = True
        '
        'chkTCmdRecv
        '
        resources.ApplyResources(Me.chkTCmdRecv, "chkTCmdRecv")
        Me.chkTCmdRecv.Name = "chkTCmdRecv"
        Me.chkTCmdRecv.UseVisualStyleBackColor = True
        '
        'chkTCmdEdit
        '
        resources.ApplyResources(Me.chkTCmdEdit, "chkTCmdEdit")
        Me.chkTCmdEdit.Name = "chkTCmdEdit"
        Me.chkTCmdEdit.UseVisualStyleBackColor = True
        '
        'chkTPower
        '
        resources.ApplyResources(Me.chkTPower, "chkTPower")
        Me.chkTPower.Name = "chkTPower"
        Me.chkTPower.UseVisualStyleBackColor = True
        '
        'chkTCRSEdit
        '
        resources.ApplyResources(Me.chkTCRSEdit, "chkTCRSEdit")
        Me.chkTCRSEdit.Name = "chkTCRSEdit"
        Me.chkTCRSEdit.UseVisualStyleBackColor = True
        '
        'chkTCRSSave
        '
        resources.ApplyResources(Me.chkTCRSSave, "chkTCRSSave")
        Me.chkTCRSSave.Name = "chkTCRSSave"
        Me.chkTCRSSave.UseVisualStyleBackColor = True
        '
        'chkTVideoOutput
        '
        resources.ApplyResources(Me.chkTVideoOutput, "chkTVideoOutput")
        Me.chkTVideoOutput.Name = "chkTVideoOutput"
        Me.chkTVideoOutput.UseVisualStyleBackColor = True
        '
        'chkTPtnSave
        '
        resources.ApplyResources(Me.chkTPtnSave, "chkTPtnSave")
        Me.chkTPtnSave.Name = "chkTPtnSave"
        Me.chkTPtnSave.UseVisualStyleBackColor = True
        '
        'chkTAudioOutput
        '
        resources.ApplyResources(Me.chkTAudioOutput, "chkTAudioOutput")
        Me.chkTAudioOutput.Name = "chkTAudioOutput"
        Me.chkTAudioOutput.UseVisualStyleBackColor = True
        '
        'chkTAudioInput
        '
        resources.ApplyResources(Me.chkTAudioInput, "chkTAudioInput")
        Me.chkTAudioInput.Name = "chkTAudioInput"
        Me.chkTAudioInput.UseVisualStyleBackColor = True
        '
        'chkTName
        '
        resources.ApplyResources(Me.chkTName, "chkTName")
        Me.chkTName.Name = "chkTName"
        Me.chkTName.UseVisualStyleBackColor = True
        '
        'chkTVideoStatus
        '
        resources.ApplyResources(Me.chkTVideoStatus, "chkTVideoStatus")
        Me.chkTVideoStatus.Name = "chkTVideoStatus"
        Me.chkTVideoStatus.UseVisualStyleBackColor = True
        '
        'chkTConnect
        '
        resources.ApplyResources(Me.chkTConnect, "chkTConnect")
        Me.chkTConnect.Name = "chkTConnect"
        Me.chkTConnect.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkMTSwitchingMode)
        Me.GroupBox5.Controls.Add(Me.chkMTChannel)
        Me.GroupBox5.Controls.Add(Me.chkMTAudio)
        Me.GroupBox5.Controls.Add(Me.chkMTDisp)
        Me.GroupBox5.Controls.Add(Me.chkMTCmd)
        Me.GroupBox5.Controls.Add(Me.chkMTCRSLoad)
        Me.GroupBox5.Controls.Add(Me.chkMTPtn)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'chkMTSwitchingMode
        '
        resources.ApplyResources(Me.chkMTSwitchingMode, "chkMTSwitchingMode")
        Me.chkMTSwitchingMode.Name = "chkMTSwitchingMode"
        Me.chkMTSwitchingMode.UseVisualStyleBackColor = True
        '
        'chkMTChannel
        '
        resources.ApplyResources(Me.chkMTChannel, "chkMTChannel")
        Me.chkMTChannel.Name = "chkMTChannel"
        Me.chkMTChannel.UseVisualStyleBackColor = True
        '
        'chkMTAudio
        '
        resources.ApplyResources(Me.chkMTAudio, "chkMTAudio")
        Me.chkMTAudio.Name = "chkMTAudio"
        Me.chkMTAudio.UseVisualStyleBackColor = True
        '
        'chkMTDisp
        '
        resources.ApplyResources(Me.chkMTDisp, "chkMTDisp")
        Me.chkMTDisp.Name = "chkMTDisp"
        Me.chkMTDisp.UseVisualStyleBackColor = True
        '
        'chkMTCmd
        '
        resources.ApplyResources(Me.chkMTCmd, "chkMTCmd")
        Me.chkMTCmd.Name = "chkMTCmd"
        Me.chkMTCmd.UseVisualStyleBackColor = True
        '
        'chkMTCRSLoad
        '
        resources.ApplyResources(Me.chkMTCRSLoad, "chkMTCRSLoad")
        Me.chkMTCRSLoad.Name = "chkMTCRSLoad"
        Me.chkMTCRSLoad.UseVisualStyleBackColor = True
        '
        'chkMTPtn
        '
        resources.ApplyResources(Me.chkMTPtn, "chkMTPtn")
        Me.chkMTPtn.Name = "chkMTPtn"
        Me.chkMTPtn.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Name = "Button2"
        '
        'frmOptions
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTBmpEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkTBmpCap As System.Windows.Forms.CheckBox
    Friend WithEvents chkTVideoEDID As System.Windows.Forms.CheckBox
    Friend WithEvents chkTUserCommon As System.Windows.Forms.CheckBox
    Friend WithEvents chkTUserInit As System.Windows.Forms.CheckBox
    Friend WithEvents chkTKey As System.Windows.Forms.CheckBox
    Friend WithEvents chkTRestore As System.Windows.Forms.CheckBox
    Friend WithEvents chkTBackup As System.Windows.Forms.CheckBox
    Friend WithEvents chkTBmpDisp As System.Windows.Forms.CheckBox
    Friend WithEvents chkTIP As System.Windows.Forms.CheckBox
    Friend WithEvents chkTCmdButton As System.Windows.Forms.CheckBox
    Friend WithEvents chkTCmdLink As System.Windows.Forms.CheckBox
    Friend WithEvents chkTCmdRecv As System.Windows.Forms.CheckBox
    Friend WithEvents chkTCmdEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkTPower As System.Windows.Forms.CheckBox
    Friend WithEvents chkTCRSEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkTCRSSave As System.Windows.Forms.CheckBox
    Friend WithEvents chkTVideoOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkTPtnSave As System.Windows.Forms.CheckBox
    Friend WithEvents chkTAudioOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkTAudioInput As System.Windows.Forms.CheckBox
    Friend WithEvents chkTVideoStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkTVideoInput As System.Windows.Forms.CheckBox
    Friend WithEvents chkTConnect As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMTDisp As System.Windows.Forms.CheckBox
    Friend WithEvents chkMTCmd As System.Windows.Forms.CheckBox
    Friend WithEvents chkMTCRSLoad As System.Windows.Forms.CheckBox
    Friend WithEvents chkMTPtn As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents chkTName As System.Windows.Forms.CheckBox
    Friend WithEvents chkMTAudio As System.Windows.Forms.CheckBox
    Friend WithEvents chkSwitchingMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkFunctionAssign As System.Windows.Forms.CheckBox
    Friend WithEvents chkParallelSettings As System.Windows.Forms.CheckBox
    Friend WithEvents chkParallelInitalize As System.Windows.Forms.CheckBox
    Friend WithEvents chkMTChannel As System.Windows.Forms.CheckBox
    Friend WithEvents chkMTSwitchingMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkTVideoFunction As System.Windows.Forms.CheckBox
    Friend WithEvents chkTOverlayBitmap As CheckBox
    Friend WithEvents chkTFunctionAssignCommand As CheckBox
End Class
End Namespace
