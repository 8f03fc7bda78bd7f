Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaveAllSettings
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaveAllSettings))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.名前を付けるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblMem8 = New System.Windows.Forms.Label()
        Me.lblMem7 = New System.Windows.Forms.Label()
        Me.lblMem6 = New System.Windows.Forms.Label()
        Me.lblMem5 = New System.Windows.Forms.Label()
        Me.lblMem4 = New System.Windows.Forms.Label()
        Me.lblMem3 = New System.Windows.Forms.Label()
        Me.lblMem2 = New System.Windows.Forms.Label()
        Me.lblMem1 = New System.Windows.Forms.Label()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.名前を付けるToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        '名前を付けるToolStripMenuItem
        '
        resources.ApplyResources(Me.名前を付けるToolStripMenuItem, "名前を付けるToolStripMenuItem")
        Me.名前を付けるToolStripMenuItem.Name = "名前を付けるToolStripMenuItem"
        '
        'lblMem8
        '
        Me.lblMem8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem8, "lblMem8")
        Me.lblMem8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem8.Name = "lblMem8"
        Me.lblMem8.UseMnemonic = False
        '
        'lblMem7
        '
        Me.lblMem7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem7, "lblMem7")
        Me.lblMem7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem7.Name = "lblMem7"
        Me.lblMem7.UseMnemonic = False
        '
        'lblMem6
        '
        Me.lblMem6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem6, "lblMem6")
        Me.lblMem6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem6.Name = "lblMem6"
        Me.lblMem6.UseMnemonic = False
        '
        'lblMem5
        '
        Me.lblMem5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem5, "lblMem5")
        Me.lblMem5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem5.Name = "lblMem5"
        Me.lblMem5.UseMnemonic = False
        '
        'lblMem4
        '
        Me.lblMem4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem4, "lblMem4")
        Me.lblMem4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem4.Name = "lblMem4"
        Me.lblMem4.UseMnemonic = False
        '
        'lblMem3
        '
        Me.lblMem3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem3, "lblMem3")
        Me.lblMem3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem3.Name = "lblMem3"
        Me.lblMem3.UseMnemonic = False
        '
        'lblMem2
        '
        Me.lblMem2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem2, "lblMem2")
        Me.lblMem2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem2.Name = "lblMem2"
        Me.lblMem2.UseMnemonic = False
        '
        'lblMem1
        '
        Me.lblMem1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem1, "lblMem1")
        Me.lblMem1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem1.Name = "lblMem1"
        Me.lblMem1.UseMnemonic = False
        '
        'btn8
        '
        resources.ApplyResources(Me.btn8, "btn8")
        Me.btn8.Name = "btn8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn6
        '
        resources.ApplyResources(Me.btn6, "btn6")
        Me.btn6.Name = "btn6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn7
        '
        resources.ApplyResources(Me.btn7, "btn7")
        Me.btn7.Name = "btn7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn5
        '
        resources.ApplyResources(Me.btn5, "btn5")
        Me.btn5.Name = "btn5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn4
        '
        resources.ApplyResources(Me.btn4, "btn4")
        Me.btn4.Name = "btn4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn3
        '
        resources.ApplyResources(Me.btn3, "btn3")
        Me.btn3.Name = "btn3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn2
        '
        resources.ApplyResources(Me.btn2, "btn2")
        Me.btn2.Name = "btn2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn1
        '
        resources.ApplyResources(Me.btn1, "btn1")
        Me.btn1.Name = "btn1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'frmSaveAllSettings
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.lblMem1)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.lblMem3)
        Me.Controls.Add(Me.lblMem2)
        Me.Controls.Add(Me.lblMem4)
        Me.Controls.Add(Me.lblMem5)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.lblMem8)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.lblMem7)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.lblMem6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSaveAllSettings"
        Me.ShowInTaskbar = False
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMem8 As Label
    Friend WithEvents lblMem7 As Label
    Friend WithEvents lblMem6 As Label
    Friend WithEvents lblMem5 As Label
    Friend WithEvents lblMem4 As Label
    Friend WithEvents lblMem3 As Label
    Friend WithEvents lblMem2 As Label
    Friend WithEvents lblMem1 As Label
    Friend WithEvents btn8 As Button
    Friend WithEvents btn6 As Button
    Friend WithEvents btn7 As Button
    Friend WithEvents btn5 As Button
    Friend WithEvents btn4 As Button
    Friend WithEvents btn3 As Button
    Friend WithEvents btn2 As Button
    Friend WithEvents btn1 As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents 名前を付けるToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
End Class
End Namespace
