Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAudioOutputEX32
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAudioOutputEX32))
        Me.grpAudioOutputMenu = New System.Windows.Forms.GroupBox()
        Me.lblOUT = New System.Windows.Forms.Label()
        Me.LabelOut = New System.Windows.Forms.Label()
        Me.numOutput = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.grpAudioOutputMenu.SuspendLayout()
        CType(Me.numOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpAudioOutputMenu
        '
        resources.ApplyResources(Me.grpAudioOutputMenu, "grpAudioOutputMenu")
        Me.grpAudioOutputMenu.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.grpAudioOutputMenu.Controls.Add(Me.lblOUT)
        Me.grpAudioOutputMenu.Controls.Add(Me.LabelOut)
        Me.grpAudioOutputMenu.Controls.Add(Me.numOutput)
        Me.grpAudioOutputMenu.Name = "grpAudioOutputMenu"
        Me.grpAudioOutputMenu.TabStop = False
        '
        'lblOUT
        '
        resources.ApplyResources(Me.lblOUT, "lblOUT")
        Me.lblOUT.Name = "lblOUT"
        '
        'LabelOut
        '
        resources.ApplyResources(Me.LabelOut, "LabelOut")
        Me.LabelOut.Name = "LabelOut"
        '
        'numOutput
        '
        resources.ApplyResources(Me.numOutput, "numOutput")
        Me.numOutput.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numOutput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numOutput.Name = "numOutput"
        Me.numOutput.Value = New Decimal(New Integer() {1, 0, 0, 0})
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
        'frmAudioOutputEX32
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grpAudioOutputMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmAudioOutputEX32"
        Me.grpAudioOutputMenu.ResumeLayout(False)
        Me.grpAudioOutputMenu.PerformLayout()
        CType(Me.numOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpAudioOutputMenu As System.Windows.Forms.GroupBox
    Friend WithEvents numOutput As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelOut As System.Windows.Forms.Label
    Friend WithEvents lblOUT As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
End Namespace
