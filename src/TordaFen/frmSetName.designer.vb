Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetName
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetName))
    Me.txCh1Down = New System.Windows.Forms.TextBox
    Me.txCh1Up = New System.Windows.Forms.TextBox
    Me.Label6 = New System.Windows.Forms.Label
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
    Me.OK_Button = New System.Windows.Forms.Button
    Me.Cancel_Button = New System.Windows.Forms.Button
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'txCh1Down
    '
    resources.ApplyResources(Me.txCh1Down, "txCh1Down")
    Me.txCh1Down.Name = "txCh1Down"
    '
    'txCh1Up
    '
    resources.ApplyResources(Me.txCh1Up, "txCh1Up")
    Me.txCh1Up.Name = "txCh1Up"
    '
    'Label6
    '
    resources.ApplyResources(Me.Label6, "Label6")
    Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
    Me.Label6.Name = "Label6"
    '
    'TableLayoutPanel1
    '
    resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
    Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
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
    'frmSetName
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.txCh1Down)
    Me.Controls.Add(Me.txCh1Up)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmSetName"
    Me.ShowInTaskbar = False
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents txCh1Down As System.Windows.Forms.TextBox
  Friend WithEvents txCh1Up As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents OK_Button As System.Windows.Forms.Button
  Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
End Namespace
