Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVersion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVersion))
        Me.lblSystemName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblMachineName2 = New System.Windows.Forms.Label()
        Me.lblFirmVer = New System.Windows.Forms.Label()
        Me.lblSoftName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.lblSoftVer = New System.Windows.Forms.Label()
        Me.lblTimeCap = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSystemName
        '
        Me.lblSystemName.BackColor = System.Drawing.SystemColors.Control
        Me.lblSystemName.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblSystemName, "lblSystemName")
        Me.lblSystemName.Name = "lblSystemName"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblMachineName2)
        Me.GroupBox1.Controls.Add(Me.lblFirmVer)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'lblMachineName2
        '
        Me.lblMachineName2.BackColor = System.Drawing.SystemColors.Control
        Me.lblMachineName2.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblMachineName2, "lblMachineName2")
        Me.lblMachineName2.Name = "lblMachineName2"
        '
        'lblFirmVer
        '
        Me.lblFirmVer.BackColor = System.Drawing.SystemColors.Control
        Me.lblFirmVer.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblFirmVer, "lblFirmVer")
        Me.lblFirmVer.Name = "lblFirmVer"
        '
        'lblSoftName
        '
        Me.lblSoftName.BackColor = System.Drawing.SystemColors.Control
        Me.lblSoftName.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblSoftName, "lblSoftName")
        Me.lblSoftName.Name = "lblSoftName"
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
        'lblSoftVer
        '
        Me.lblSoftVer.BackColor = System.Drawing.SystemColors.Control
        Me.lblSoftVer.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblSoftVer, "lblSoftVer")
        Me.lblSoftVer.Name = "lblSoftVer"
        '
        'lblTimeCap
        '
        Me.lblTimeCap.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimeCap.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblTimeCap, "lblTimeCap")
        Me.lblTimeCap.Name = "lblTimeCap"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'frmVersion
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.lblTimeCap)
        Me.Controls.Add(Me.lblSoftVer)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblSoftName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblSystemName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVersion"
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblSystemName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSoftName As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lblFirmVer As System.Windows.Forms.Label
    Friend WithEvents lblMachineName2 As System.Windows.Forms.Label
    Friend WithEvents lblSoftVer As System.Windows.Forms.Label
    Friend WithEvents lblTimeCap As System.Windows.Forms.Label
    Friend WithEvents Button2 As Button
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
End Namespace
