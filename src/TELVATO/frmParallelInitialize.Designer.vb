Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParallelInitialize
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParallelInitialize))
        Me.optParallelMode0 = New System.Windows.Forms.RadioButton
        Me.optParallelMode1 = New System.Windows.Forms.RadioButton
        Me.optParallelMode2 = New System.Windows.Forms.RadioButton
        Me.optTallyMode2 = New System.Windows.Forms.RadioButton
        Me.optTallyMode1 = New System.Windows.Forms.RadioButton
        Me.optTallyMode0 = New System.Windows.Forms.RadioButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnToggle = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button1 = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Button2 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'optParallelMode0
        '
        resources.ApplyResources(Me.optParallelMode0, "optParallelMode0")
        Me.optParallelMode0.Checked = True
        Me.optParallelMode0.Name = "optParallelMode0"
        Me.optParallelMode0.TabStop = True
        Me.optParallelMode0.UseVisualStyleBackColor = True
        '
        'optParallelMode1
        '
        resources.ApplyResources(Me.optParallelMode1, "optParallelMode1")
        Me.optParallelMode1.Name = "optParallelMode1"
        Me.optParallelMode1.UseVisualStyleBackColor = True
        '
        'optParallelMode2
        '
        resources.ApplyResources(Me.optParallelMode2, "optParallelMode2")
        Me.optParallelMode2.Name = "optParallelMode2"
        Me.optParallelMode2.UseVisualStyleBackColor = True
        '
        'optTallyMode2
        '
        resources.ApplyResources(Me.optTallyMode2, "optTallyMode2")
        Me.optTallyMode2.Name = "optTallyMode2"
        Me.optTallyMode2.UseVisualStyleBackColor = True
        '
        'optTallyMode1
        '
        resources.ApplyResources(Me.optTallyMode1, "optTallyMode1")
        Me.optTallyMode1.Name = "optTallyMode1"
        Me.optTallyMode1.UseVisualStyleBackColor = True
        '
        'optTallyMode0
        '
        resources.ApplyResources(Me.optTallyMode0, "optTallyMode0")
        Me.optTallyMode0.Checked = True
        Me.optTallyMode0.Name = "optTallyMode0"
        Me.optTallyMode0.TabStop = True
        Me.optTallyMode0.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnToggle)
        Me.TabPage1.Controls.Add(Me.optParallelMode0)
        Me.TabPage1.Controls.Add(Me.optParallelMode2)
        Me.TabPage1.Controls.Add(Me.optParallelMode1)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnToggle
        '
        Me.btnToggle.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.btnToggle, "btnToggle")
        Me.btnToggle.Name = "btnToggle"
        Me.btnToggle.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.optTallyMode0)
        Me.TabPage2.Controls.Add(Me.optTallyMode2)
        Me.TabPage2.Controls.Add(Me.optTallyMode1)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        '
        'frmParallelInitialize
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmParallelInitialize"
        Me.ShowInTaskbar = False
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optParallelMode0 As System.Windows.Forms.RadioButton
    Friend WithEvents optParallelMode1 As System.Windows.Forms.RadioButton
    Friend WithEvents optParallelMode2 As System.Windows.Forms.RadioButton
    Friend WithEvents optTallyMode2 As System.Windows.Forms.RadioButton
    Friend WithEvents optTallyMode1 As System.Windows.Forms.RadioButton
    Friend WithEvents optTallyMode0 As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnToggle As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button2 As System.Windows.Forms.Button

End Class
End Namespace
