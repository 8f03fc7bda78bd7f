Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WindowSettinAllPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WindowSettinAllPanel))
        Me.pnlWindow = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WindowSettingsPanel4 = New TordaFen.WindowSettingsPanel()
        Me.WindowSettingsPanel3 = New TordaFen.WindowSettingsPanel()
        Me.WindowSettingsPanel2 = New TordaFen.WindowSettingsPanel()
        Me.WindowSettingsPanel1 = New TordaFen.WindowSettingsPanel()
        Me.lblPri = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlWindow.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlWindow
        '
        resources.ApplyResources(Me.pnlWindow, "pnlWindow")
        Me.pnlWindow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWindow.Controls.Add(Me.Label1)
        Me.pnlWindow.Controls.Add(Me.WindowSettingsPanel4)
        Me.pnlWindow.Controls.Add(Me.WindowSettingsPanel3)
        Me.pnlWindow.Controls.Add(Me.WindowSettingsPanel2)
        Me.pnlWindow.Controls.Add(Me.WindowSettingsPanel1)
        Me.pnlWindow.Controls.Add(Me.lblPri)
        Me.pnlWindow.Controls.Add(Me.Label12)
        Me.pnlWindow.Controls.Add(Me.Label11)
        Me.pnlWindow.Controls.Add(Me.Label10)
        Me.pnlWindow.Controls.Add(Me.Label9)
        Me.pnlWindow.Controls.Add(Me.Label8)
        Me.pnlWindow.Controls.Add(Me.Label7)
        Me.pnlWindow.Name = "pnlWindow"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'WindowSettingsPanel4
        '
        resources.ApplyResources(Me.WindowSettingsPanel4, "WindowSettingsPanel4")
        Me.WindowSettingsPanel4.Name = "WindowSettingsPanel4"
        Me.WindowSettingsPanel4.WindowNumber = 4
        '
        'WindowSettingsPanel3
        '
        resources.ApplyResources(Me.WindowSettingsPanel3, "WindowSettingsPanel3")
        Me.WindowSettingsPanel3.Name = "WindowSettingsPanel3"
        Me.WindowSettingsPanel3.WindowNumber = 3
        '
        'WindowSettingsPanel2
        '
        resources.ApplyResources(Me.WindowSettingsPanel2, "WindowSettingsPanel2")
        Me.WindowSettingsPanel2.Name = "WindowSettingsPanel2"
        Me.WindowSettingsPanel2.WindowNumber = 2
        '
        'WindowSettingsPanel1
        '
        resources.ApplyResources(Me.WindowSettingsPanel1, "WindowSettingsPanel1")
        Me.WindowSettingsPanel1.Name = "WindowSettingsPanel1"
        Me.WindowSettingsPanel1.WindowNumber = 1
        '
        'lblPri
        '
        resources.ApplyResources(Me.lblPri, "lblPri")
        Me.lblPri.ForeColor = System.Drawing.Color.Black
        Me.lblPri.Name = "lblPri"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'WindowSettinAllPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlWindow)
        Me.Name = "WindowSettinAllPanel"
        Me.pnlWindow.ResumeLayout(False)
        Me.pnlWindow.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlWindow As Panel
    Friend WithEvents lblPri As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents WindowSettingsPanel4 As WindowSettingsPanel
    Friend WithEvents WindowSettingsPanel3 As WindowSettingsPanel
    Friend WithEvents WindowSettingsPanel2 As WindowSettingsPanel
    Friend WithEvents WindowSettingsPanel1 As WindowSettingsPanel
    Friend WithEvents Label1 As Label
End Class
End Namespace
