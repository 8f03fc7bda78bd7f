Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaveAllSettingsName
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaveAllSettingsName))
    Me.Label1 = New System.Windows.Forms.Label
    Me.numNo = New System.Windows.Forms.NumericUpDown
    Me.Label151 = New System.Windows.Forms.Label
    Me.txName = New System.Windows.Forms.TextBox
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
    Me.OK_Button = New System.Windows.Forms.Button
    Me.Cancel_Button = New System.Windows.Forms.Button
    Me.lblMemoComment = New System.Windows.Forms.Label
    CType(Me.numNo, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label1.Location = New System.Drawing.Point(21, 52)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(100, 37)
    Me.Label1.TabIndex = 665
    Me.Label1.Text = "Preset Memory Name(IXMETOR)"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'numNo
    '
    Me.numNo.Location = New System.Drawing.Point(127, 21)
    Me.numNo.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
    Me.numNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.numNo.Name = "numNo"
    Me.numNo.Size = New System.Drawing.Size(47, 19)
    Me.numNo.TabIndex = 1
    Me.numNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.numNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'Label151
    '
    Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label151.Location = New System.Drawing.Point(8, 21)
    Me.Label151.Name = "Label151"
    Me.Label151.Size = New System.Drawing.Size(113, 18)
    Me.Label151.TabIndex = 664
    Me.Label151.Text = "Preset Memory No"
    Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txName
    '
    Me.txName.Location = New System.Drawing.Point(127, 61)
    Me.txName.MaxLength = 10
    Me.txName.Name = "txName"
    Me.txName.Size = New System.Drawing.Size(105, 19)
    Me.txName.TabIndex = 2
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TableLayoutPanel1.ColumnCount = 2
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(208, 126)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 1
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
    Me.TableLayoutPanel1.TabIndex = 666
    '
    'OK_Button
    '
    Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.OK_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.OK_Button.Location = New System.Drawing.Point(3, 3)
    Me.OK_Button.Name = "OK_Button"
    Me.OK_Button.Size = New System.Drawing.Size(67, 21)
    Me.OK_Button.TabIndex = 0
    Me.OK_Button.Text = "OK"
    '
    'Cancel_Button
    '
    Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
    Me.Cancel_Button.Name = "Cancel_Button"
    Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
    Me.Cancel_Button.TabIndex = 1
    Me.Cancel_Button.Text = "Cancel"
    '
    'lblMemoComment
    '
    Me.lblMemoComment.AutoSize = True
    Me.lblMemoComment.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
    Me.lblMemoComment.ForeColor = System.Drawing.SystemColors.ControlDarkDark
    Me.lblMemoComment.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.lblMemoComment.Location = New System.Drawing.Point(127, 83)
    Me.lblMemoComment.Name = "lblMemoComment"
    Me.lblMemoComment.Size = New System.Drawing.Size(218, 12)
    Me.lblMemoComment.TabIndex = 667
    Me.lblMemoComment.Text = "You can enter up 10 one-byte characters."
    '
    'frmSaveAllSettingsName
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(366, 165)
    Me.Controls.Add(Me.lblMemoComment)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.numNo)
    Me.Controls.Add(Me.Label151)
    Me.Controls.Add(Me.txName)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmSaveAllSettingsName"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Save All Settings"
    CType(Me.numNo, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents numNo As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label151 As System.Windows.Forms.Label
  Friend WithEvents txName As System.Windows.Forms.TextBox
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents OK_Button As System.Windows.Forms.Button
  Friend WithEvents Cancel_Button As System.Windows.Forms.Button
  Friend WithEvents lblMemoComment As System.Windows.Forms.Label
End Class
End Namespace
