Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmdataBackup
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmdataBackup))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.txFileName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkWebBrowserName = New System.Windows.Forms.CheckBox()
        Me.chkCommandLink = New System.Windows.Forms.CheckBox()
        Me.chkReplyCommand = New System.Windows.Forms.CheckBox()
        Me.chkPresetCommand = New System.Windows.Forms.CheckBox()
        Me.chkEDID = New System.Windows.Forms.CheckBox()
        Me.chkCrossPoint = New System.Windows.Forms.CheckBox()
        Me.chkInputVideo = New System.Windows.Forms.CheckBox()
        Me.chkUnitData = New System.Windows.Forms.CheckBox()
        Me.chkPresetMemory = New System.Windows.Forms.CheckBox()
        Me.chkIP = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'btnOpen
        '
        Me.btnOpen.AccessibleDescription = Nothing
        Me.btnOpen.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOpen, "btnOpen")
        Me.btnOpen.BackgroundImage = Nothing
        Me.btnOpen.Font = Nothing
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'txFileName
        '
        Me.txFileName.AccessibleDescription = Nothing
        Me.txFileName.AccessibleName = Nothing
        resources.ApplyResources(Me.txFileName, "txFileName")
        Me.txFileName.BackgroundImage = Nothing
        Me.txFileName.Font = Nothing
        Me.txFileName.Name = "txFileName"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'pnl
        '
        Me.pnl.AccessibleDescription = Nothing
        Me.pnl.AccessibleName = Nothing
        resources.ApplyResources(Me.pnl, "pnl")
        Me.pnl.BackgroundImage = Nothing
        Me.pnl.Controls.Add(Me.lblInfo)
        Me.pnl.Controls.Add(Me.Label2)
        Me.pnl.Controls.Add(Me.ProgressBar1)
        Me.pnl.Font = Nothing
        Me.pnl.Name = "pnl"
        '
        'lblInfo
        '
        Me.lblInfo.AccessibleDescription = Nothing
        Me.lblInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.lblInfo, "lblInfo")
        Me.lblInfo.Font = Nothing
        Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblInfo.Name = "lblInfo"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.AccessibleDescription = Nothing
        Me.ProgressBar1.AccessibleName = Nothing
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.BackgroundImage = Nothing
        Me.ProgressBar1.Font = Nothing
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleDescription = Nothing
        Me.OK_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.BackgroundImage = Nothing
        Me.OK_Button.Font = Nothing
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleDescription = Nothing
        Me.Cancel_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.BackgroundImage = Nothing
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = Nothing
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.chkWebBrowserName)
        Me.GroupBox1.Controls.Add(Me.chkCommandLink)
        Me.GroupBox1.Controls.Add(Me.chkReplyCommand)
        Me.GroupBox1.Controls.Add(Me.chkPresetCommand)
        Me.GroupBox1.Controls.Add(Me.chkEDID)
        Me.GroupBox1.Controls.Add(Me.chkCrossPoint)
        Me.GroupBox1.Controls.Add(Me.chkInputVideo)
        Me.GroupBox1.Controls.Add(Me.chkUnitData)
        Me.GroupBox1.Controls.Add(Me.chkPresetMemory)
        Me.GroupBox1.Controls.Add(Me.chkIP)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'chkWebBrowserName
        '
        Me.chkWebBrowserName.AccessibleDescription = Nothing
        Me.chkWebBrowserName.AccessibleName = Nothing
        resources.ApplyResources(Me.chkWebBrowserName, "chkWebBrowserName")
        Me.chkWebBrowserName.BackgroundImage = Nothing
        Me.chkWebBrowserName.Checked = True
        Me.chkWebBrowserName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWebBrowserName.Font = Nothing
        Me.chkWebBrowserName.Name = "chkWebBrowserName"
        Me.chkWebBrowserName.UseVisualStyleBackColor = True
        '
        'chkCommandLink
        '
        Me.chkCommandLink.AccessibleDescription = Nothing
        Me.chkCommandLink.AccessibleName = Nothing
        resources.ApplyResources(Me.chkCommandLink, "chkCommandLink")
        Me.chkCommandLink.BackgroundImage = Nothing
        Me.chkCommandLink.Checked = True
        Me.chkCommandLink.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCommandLink.Font = Nothing
        Me.chkCommandLink.Name = "chkCommandLink"
        Me.chkCommandLink.Tag = "Not including IP address"
        Me.chkCommandLink.UseVisualStyleBackColor = True
        '
        'chkReplyCommand
        '
        Me.chkReplyCommand.AccessibleDescription = Nothing
        Me.chkReplyCommand.AccessibleName = Nothing
        resources.ApplyResources(Me.chkReplyCommand, "chkReplyCommand")
        Me.chkReplyCommand.BackgroundImage = Nothing
        Me.chkReplyCommand.Checked = True
        Me.chkReplyCommand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReplyCommand.Font = Nothing
        Me.chkReplyCommand.Name = "chkReplyCommand"
        Me.chkReplyCommand.UseVisualStyleBackColor = True
        '
        'chkPresetCommand
        '
        Me.chkPresetCommand.AccessibleDescription = Nothing
        Me.chkPresetCommand.AccessibleName = Nothing
        resources.ApplyResources(Me.chkPresetCommand, "chkPresetCommand")
        Me.chkPresetCommand.BackgroundImage = Nothing
        Me.chkPresetCommand.Checked = True
        Me.chkPresetCommand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPresetCommand.Font = Nothing
        Me.chkPresetCommand.Name = "chkPresetCommand"
        Me.chkPresetCommand.UseVisualStyleBackColor = True
        '
        'chkEDID
        '
        Me.chkEDID.AccessibleDescription = Nothing
        Me.chkEDID.AccessibleName = Nothing
        resources.ApplyResources(Me.chkEDID, "chkEDID")
        Me.chkEDID.BackgroundImage = Nothing
        Me.chkEDID.Checked = True
        Me.chkEDID.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEDID.Font = Nothing
        Me.chkEDID.Name = "chkEDID"
        Me.chkEDID.UseVisualStyleBackColor = True
        '
        'chkCrossPoint
        '
        Me.chkCrossPoint.AccessibleDescription = Nothing
        Me.chkCrossPoint.AccessibleName = Nothing
        resources.ApplyResources(Me.chkCrossPoint, "chkCrossPoint")
        Me.chkCrossPoint.BackgroundImage = Nothing
        Me.chkCrossPoint.Checked = True
        Me.chkCrossPoint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCrossPoint.Font = Nothing
        Me.chkCrossPoint.Name = "chkCrossPoint"
        Me.chkCrossPoint.Tag = "Not including IP address"
        Me.chkCrossPoint.UseVisualStyleBackColor = True
        '
        'chkInputVideo
        '
        Me.chkInputVideo.AccessibleDescription = Nothing
        Me.chkInputVideo.AccessibleName = Nothing
        resources.ApplyResources(Me.chkInputVideo, "chkInputVideo")
        Me.chkInputVideo.BackgroundImage = Nothing
        Me.chkInputVideo.Checked = True
        Me.chkInputVideo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInputVideo.Font = Nothing
        Me.chkInputVideo.Name = "chkInputVideo"
        Me.chkInputVideo.UseVisualStyleBackColor = True
        '
        'chkUnitData
        '
        Me.chkUnitData.AccessibleDescription = Nothing
        Me.chkUnitData.AccessibleName = Nothing
        resources.ApplyResources(Me.chkUnitData, "chkUnitData")
        Me.chkUnitData.BackgroundImage = Nothing
        Me.chkUnitData.Checked = True
        Me.chkUnitData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUnitData.Font = Nothing
        Me.chkUnitData.Name = "chkUnitData"
        Me.chkUnitData.UseVisualStyleBackColor = True
        '
        'chkPresetMemory
        '
        Me.chkPresetMemory.AccessibleDescription = Nothing
        Me.chkPresetMemory.AccessibleName = Nothing
        resources.ApplyResources(Me.chkPresetMemory, "chkPresetMemory")
        Me.chkPresetMemory.BackgroundImage = Nothing
        Me.chkPresetMemory.Checked = True
        Me.chkPresetMemory.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPresetMemory.Font = Nothing
        Me.chkPresetMemory.Name = "chkPresetMemory"
        Me.chkPresetMemory.UseVisualStyleBackColor = True
        '
        'chkIP
        '
        Me.chkIP.AccessibleDescription = Nothing
        Me.chkIP.AccessibleName = Nothing
        resources.ApplyResources(Me.chkIP, "chkIP")
        Me.chkIP.BackgroundImage = Nothing
        Me.chkIP.Checked = True
        Me.chkIP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIP.Font = Nothing
        Me.chkIP.Name = "chkIP"
        Me.chkIP.Tag = "Not including IP address"
        Me.chkIP.UseVisualStyleBackColor = True
        '
        'frmdataBackup
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.pnl)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.txFileName)
        Me.Controls.Add(Me.Label1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmdataBackup"
        Me.ShowInTaskbar = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl.ResumeLayout(False)
        Me.pnl.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents btnOpen As Button
    Friend WithEvents txFileName As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents pnl As Panel
    Friend WithEvents lblInfo As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents chkWebBrowserName As CheckBox
    Friend WithEvents chkCommandLink As CheckBox
    Friend WithEvents chkReplyCommand As CheckBox
    Friend WithEvents chkPresetCommand As CheckBox
    Friend WithEvents chkEDID As CheckBox
    Friend WithEvents chkCrossPoint As CheckBox
    Friend WithEvents chkInputVideo As CheckBox
    Friend WithEvents chkUnitData As CheckBox
    Friend WithEvents chkPresetMemory As CheckBox
    Friend WithEvents chkIP As CheckBox
End Class
End Namespace
