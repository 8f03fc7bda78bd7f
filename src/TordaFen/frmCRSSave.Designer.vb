Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCRSSave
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRSSave))
        Me.lblMem3 = New System.Windows.Forms.Label()
        Me.lblMem1 = New System.Windows.Forms.Label()
        Me.lblMem9 = New System.Windows.Forms.Label()
        Me.lblMem4 = New System.Windows.Forms.Label()
        Me.lblMem2 = New System.Windows.Forms.Label()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.lblMem8 = New System.Windows.Forms.Label()
        Me.lblMem5 = New System.Windows.Forms.Label()
        Me.lblMem7 = New System.Windows.Forms.Label()
        Me.lblMem6 = New System.Windows.Forms.Label()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMem3
        '
        Me.lblMem3.AccessibleDescription = Nothing
        Me.lblMem3.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMem3, "lblMem3")
        Me.lblMem3.BackColor = System.Drawing.SystemColors.Control
        Me.lblMem3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem3.Name = "lblMem3"
        Me.lblMem3.UseMnemonic = False
        '
        'lblMem1
        '
        Me.lblMem1.AccessibleDescription = Nothing
        Me.lblMem1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMem1, "lblMem1")
        Me.lblMem1.BackColor = System.Drawing.SystemColors.Control
        Me.lblMem1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem1.Name = "lblMem1"
        Me.lblMem1.UseMnemonic = False
        '
        'lblMem9
        '
        Me.lblMem9.AccessibleDescription = Nothing
        Me.lblMem9.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMem9, "lblMem9")
        Me.lblMem9.BackColor = System.Drawing.SystemColors.Control
        Me.lblMem9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem9.Name = "lblMem9"
        Me.lblMem9.UseMnemonic = False
        '
        'lblMem4
        '
        Me.lblMem4.AccessibleDescription = Nothing
        Me.lblMem4.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMem4, "lblMem4")
        Me.lblMem4.BackColor = System.Drawing.SystemColors.Control
        Me.lblMem4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem4.Name = "lblMem4"
        Me.lblMem4.UseMnemonic = False
        '
        'lblMem2
        '
        Me.lblMem2.AccessibleDescription = Nothing
        Me.lblMem2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMem2, "lblMem2")
        Me.lblMem2.BackColor = System.Drawing.SystemColors.Control
        Me.lblMem2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem2.Name = "lblMem2"
        Me.lblMem2.UseMnemonic = False
        '
        'btn9
        '
        Me.btn9.AccessibleDescription = Nothing
        Me.btn9.AccessibleName = Nothing
        resources.ApplyResources(Me.btn9, "btn9")
        Me.btn9.BackgroundImage = Nothing
        Me.btn9.Font = Nothing
        Me.btn9.Name = "btn9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'lblMem8
        '
        Me.lblMem8.AccessibleDescription = Nothing
        Me.lblMem8.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMem8, "lblMem8")
        Me.lblMem8.BackColor = System.Drawing.SystemColors.Control
        Me.lblMem8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem8.Name = "lblMem8"
        Me.lblMem8.UseMnemonic = False
        '
        'lblMem5
        '
        Me.lblMem5.AccessibleDescription = Nothing
        Me.lblMem5.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMem5, "lblMem5")
        Me.lblMem5.BackColor = System.Drawing.SystemColors.Control
        Me.lblMem5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem5.Name = "lblMem5"
        Me.lblMem5.UseMnemonic = False
        '
        'lblMem7
        '
        Me.lblMem7.AccessibleDescription = Nothing
        Me.lblMem7.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMem7, "lblMem7")
        Me.lblMem7.BackColor = System.Drawing.SystemColors.Control
        Me.lblMem7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem7.Name = "lblMem7"
        Me.lblMem7.UseMnemonic = False
        '
        'lblMem6
        '
        Me.lblMem6.AccessibleDescription = Nothing
        Me.lblMem6.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMem6, "lblMem6")
        Me.lblMem6.BackColor = System.Drawing.SystemColors.Control
        Me.lblMem6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem6.Name = "lblMem6"
        Me.lblMem6.UseMnemonic = False
        '
        'btn6
        '
        Me.btn6.AccessibleDescription = Nothing
        Me.btn6.AccessibleName = Nothing
        resources.ApplyResources(Me.btn6, "btn6")
        Me.btn6.BackgroundImage = Nothing
        Me.btn6.Font = Nothing
        Me.btn6.Name = "btn6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.AccessibleDescription = Nothing
        Me.btn5.AccessibleName = Nothing
        resources.ApplyResources(Me.btn5, "btn5")
        Me.btn5.BackgroundImage = Nothing
        Me.btn5.Font = Nothing
        Me.btn5.Name = "btn5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.AccessibleDescription = Nothing
        Me.btn3.AccessibleName = Nothing
        resources.ApplyResources(Me.btn3, "btn3")
        Me.btn3.BackgroundImage = Nothing
        Me.btn3.Font = Nothing
        Me.btn3.Name = "btn3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.AccessibleDescription = Nothing
        Me.btn8.AccessibleName = Nothing
        resources.ApplyResources(Me.btn8, "btn8")
        Me.btn8.BackgroundImage = Nothing
        Me.btn8.Font = Nothing
        Me.btn8.Name = "btn8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.AccessibleDescription = Nothing
        Me.btn2.AccessibleName = Nothing
        resources.ApplyResources(Me.btn2, "btn2")
        Me.btn2.BackgroundImage = Nothing
        Me.btn2.Font = Nothing
        Me.btn2.Name = "btn2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.AccessibleDescription = Nothing
        Me.btn1.AccessibleName = Nothing
        resources.ApplyResources(Me.btn1, "btn1")
        Me.btn1.BackgroundImage = Nothing
        Me.btn1.Font = Nothing
        Me.btn1.Name = "btn1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.AccessibleDescription = Nothing
        Me.btn7.AccessibleName = Nothing
        resources.ApplyResources(Me.btn7, "btn7")
        Me.btn7.BackgroundImage = Nothing
        Me.btn7.Font = Nothing
        Me.btn7.Name = "btn7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.AccessibleDescription = Nothing
        Me.btn4.AccessibleName = Nothing
        resources.ApplyResources(Me.btn4, "btn4")
        Me.btn4.BackgroundImage = Nothing
        Me.btn4.Font = Nothing
        Me.btn4.Name = "btn4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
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
        'frmCRSSave
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblMem3)
        Me.Controls.Add(Me.lblMem1)
        Me.Controls.Add(Me.lblMem9)
        Me.Controls.Add(Me.lblMem4)
        Me.Controls.Add(Me.lblMem2)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.lblMem8)
        Me.Controls.Add(Me.lblMem5)
        Me.Controls.Add(Me.lblMem7)
        Me.Controls.Add(Me.lblMem6)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn4)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCRSSave"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMem3 As System.Windows.Forms.Label
    Friend WithEvents lblMem1 As System.Windows.Forms.Label
    Friend WithEvents lblMem9 As System.Windows.Forms.Label
    Friend WithEvents lblMem4 As System.Windows.Forms.Label
    Friend WithEvents lblMem2 As System.Windows.Forms.Label
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents lblMem8 As System.Windows.Forms.Label
    Friend WithEvents lblMem5 As System.Windows.Forms.Label
    Friend WithEvents lblMem7 As System.Windows.Forms.Label
    Friend WithEvents lblMem6 As System.Windows.Forms.Label
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
End Namespace
