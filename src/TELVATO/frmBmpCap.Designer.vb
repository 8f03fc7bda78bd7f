Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBmpCap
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBmpCap))
		Me.numBmpNo = New System.Windows.Forms.NumericUpDown
		Me.Label6 = New System.Windows.Forms.Label
		Me.numOutCh = New System.Windows.Forms.NumericUpDown
		Me.Label1 = New System.Windows.Forms.Label
		Me.lblInfo = New System.Windows.Forms.Label
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
		Me.OK_Button = New System.Windows.Forms.Button
		Me.Cancel_Button = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Panel1 = New System.Windows.Forms.Panel
		CType(Me.numBmpNo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.numOutCh, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TableLayoutPanel1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'numBmpNo
		'
		resources.ApplyResources(Me.numBmpNo, "numBmpNo")
		Me.numBmpNo.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
		Me.numBmpNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.numBmpNo.Name = "numBmpNo"
		Me.numBmpNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.Label6, "Label6")
		Me.Label6.Name = "Label6"
		'
		'numOutCh
		'
		resources.ApplyResources(Me.numOutCh, "numOutCh")
		Me.numOutCh.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
		Me.numOutCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.numOutCh.Name = "numOutCh"
		Me.numOutCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.Label1, "Label1")
		Me.Label1.Name = "Label1"
		'
		'lblInfo
		'
		Me.lblInfo.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.lblInfo, "lblInfo")
		Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lblInfo.Name = "lblInfo"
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
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.Label2, "Label2")
		Me.Label2.Name = "Label2"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.Label3, "Label3")
		Me.Label3.Name = "Label3"
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Controls.Add(Me.lblInfo)
		Me.Panel1.Controls.Add(Me.numOutCh)
		Me.Panel1.Controls.Add(Me.Label1)
		Me.Panel1.Controls.Add(Me.numBmpNo)
		Me.Panel1.Controls.Add(Me.Label6)
		resources.ApplyResources(Me.Panel1, "Panel1")
		Me.Panel1.Name = "Panel1"
		'
		'frmBmpCap
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmBmpCap"
		Me.ShowInTaskbar = False
		CType(Me.numBmpNo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.numOutCh, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents numBmpNo As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents numOutCh As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lblInfo As System.Windows.Forms.Label
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents OK_Button As System.Windows.Forms.Button
	Friend WithEvents Cancel_Button As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
End Namespace
