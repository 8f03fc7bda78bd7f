Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartup))
        Me.opt1 = New System.Windows.Forms.RadioButton
        Me.opt2 = New System.Windows.Forms.RadioButton
        Me.opt4 = New System.Windows.Forms.RadioButton
        Me.opt3 = New System.Windows.Forms.RadioButton
        Me.opt6 = New System.Windows.Forms.RadioButton
        Me.opt5 = New System.Windows.Forms.RadioButton
        Me.opt9 = New System.Windows.Forms.RadioButton
        Me.opt8 = New System.Windows.Forms.RadioButton
        Me.opt7 = New System.Windows.Forms.RadioButton
        Me.opt11 = New System.Windows.Forms.RadioButton
        Me.opt10 = New System.Windows.Forms.RadioButton
        Me.opt19 = New System.Windows.Forms.RadioButton
        Me.opt18 = New System.Windows.Forms.RadioButton
        Me.opt17 = New System.Windows.Forms.RadioButton
        Me.opt16 = New System.Windows.Forms.RadioButton
        Me.opt15 = New System.Windows.Forms.RadioButton
        Me.opt14 = New System.Windows.Forms.RadioButton
        Me.opt13 = New System.Windows.Forms.RadioButton
        Me.opt12 = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'opt1
        '
        resources.ApplyResources(Me.opt1, "opt1")
        Me.opt1.Name = "opt1"
        Me.opt1.TabStop = True
        Me.opt1.UseVisualStyleBackColor = True
        '
        'opt2
        '
        resources.ApplyResources(Me.opt2, "opt2")
        Me.opt2.Name = "opt2"
        Me.opt2.TabStop = True
        Me.opt2.UseVisualStyleBackColor = True
        '
        'opt4
        '
        resources.ApplyResources(Me.opt4, "opt4")
        Me.opt4.Name = "opt4"
        Me.opt4.TabStop = True
        Me.opt4.UseVisualStyleBackColor = True
        '
        'opt3
        '
        resources.ApplyResources(Me.opt3, "opt3")
        Me.opt3.Name = "opt3"
        Me.opt3.TabStop = True
        Me.opt3.UseVisualStyleBackColor = True
        '
        'opt6
        '
        resources.ApplyResources(Me.opt6, "opt6")
        Me.opt6.Name = "opt6"
        Me.opt6.TabStop = True
        Me.opt6.UseVisualStyleBackColor = True
        '
        'opt5
        '
        resources.ApplyResources(Me.opt5, "opt5")
        Me.opt5.Name = "opt5"
        Me.opt5.TabStop = True
        Me.opt5.UseVisualStyleBackColor = True
        '
        'opt9
        '
        resources.ApplyResources(Me.opt9, "opt9")
        Me.opt9.Name = "opt9"
        Me.opt9.TabStop = True
        Me.opt9.UseVisualStyleBackColor = True
        '
        'opt8
        '
        resources.ApplyResources(Me.opt8, "opt8")
        Me.opt8.Name = "opt8"
        Me.opt8.TabStop = True
        Me.opt8.UseVisualStyleBackColor = True
        '
        'opt7
        '
        resources.ApplyResources(Me.opt7, "opt7")
        Me.opt7.Name = "opt7"
        Me.opt7.TabStop = True
        Me.opt7.UseVisualStyleBackColor = True
        '
        'opt11
        '
        resources.ApplyResources(Me.opt11, "opt11")
        Me.opt11.Name = "opt11"
        Me.opt11.TabStop = True
        Me.opt11.UseVisualStyleBackColor = True
        '
        'opt10
        '
        resources.ApplyResources(Me.opt10, "opt10")
        Me.opt10.Name = "opt10"
        Me.opt10.TabStop = True
        Me.opt10.UseVisualStyleBackColor = True
        '
        'opt19
        '
        resources.ApplyResources(Me.opt19, "opt19")
        Me.opt19.Name = "opt19"
        Me.opt19.TabStop = True
        Me.opt19.UseVisualStyleBackColor = True
        '
        'opt18
        '
        resources.ApplyResources(Me.opt18, "opt18")
        Me.opt18.Name = "opt18"
        Me.opt18.TabStop = True
        Me.opt18.UseVisualStyleBackColor = True
        '
        'opt17
        '
        resources.ApplyResources(Me.opt17, "opt17")
        Me.opt17.Name = "opt17"
        Me.opt17.TabStop = True
        Me.opt17.UseVisualStyleBackColor = True
        '
        'opt16
        '
        resources.ApplyResources(Me.opt16, "opt16")
        Me.opt16.Name = "opt16"
        Me.opt16.TabStop = True
        Me.opt16.UseVisualStyleBackColor = True
        '
        'opt15
        '
        resources.ApplyResources(Me.opt15, "opt15")
        Me.opt15.Name = "opt15"
        Me.opt15.TabStop = True
        Me.opt15.UseVisualStyleBackColor = True
        '
        'opt14
        '
        resources.ApplyResources(Me.opt14, "opt14")
        Me.opt14.Name = "opt14"
        Me.opt14.TabStop = True
        Me.opt14.UseVisualStyleBackColor = True
        '
        'opt13
        '
        resources.ApplyResources(Me.opt13, "opt13")
        Me.opt13.Name = "opt13"
        Me.opt13.TabStop = True
        Me.opt13.UseVisualStyleBackColor = True
        '
        'opt12
        '
        resources.ApplyResources(Me.opt12, "opt12")
        Me.opt12.Name = "opt12"
        Me.opt12.TabStop = True
        Me.opt12.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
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
        'frmStartup
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.opt19)
        Me.Controls.Add(Me.opt18)
        Me.Controls.Add(Me.opt17)
        Me.Controls.Add(Me.opt16)
        Me.Controls.Add(Me.opt15)
        Me.Controls.Add(Me.opt14)
        Me.Controls.Add(Me.opt13)
        Me.Controls.Add(Me.opt12)
        Me.Controls.Add(Me.opt11)
        Me.Controls.Add(Me.opt10)
        Me.Controls.Add(Me.opt9)
        Me.Controls.Add(Me.opt8)
        Me.Controls.Add(Me.opt7)
        Me.Controls.Add(Me.opt6)
        Me.Controls.Add(Me.opt5)
        Me.Controls.Add(Me.opt4)
        Me.Controls.Add(Me.opt3)
        Me.Controls.Add(Me.opt2)
        Me.Controls.Add(Me.opt1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStartup"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt6 As System.Windows.Forms.RadioButton
    Friend WithEvents opt5 As System.Windows.Forms.RadioButton
    Friend WithEvents opt9 As System.Windows.Forms.RadioButton
    Friend WithEvents opt8 As System.Windows.Forms.RadioButton
    Friend WithEvents opt7 As System.Windows.Forms.RadioButton
    Friend WithEvents opt11 As System.Windows.Forms.RadioButton
    Friend WithEvents opt10 As System.Windows.Forms.RadioButton
    Friend WithEvents opt19 As System.Windows.Forms.RadioButton
    Friend WithEvents opt18 As System.Windows.Forms.RadioButton
    Friend WithEvents opt17 As System.Windows.Forms.RadioButton
    Friend WithEvents opt16 As System.Windows.Forms.RadioButton
    Friend WithEvents opt15 As System.Windows.Forms.RadioButton
    Friend WithEvents opt14 As System.Windows.Forms.RadioButton
    Friend WithEvents opt13 As System.Windows.Forms.RadioButton
    Friend WithEvents opt12 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
End Namespace
