Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PinPSettingAllPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PinPSettingAllPanel))
        Me.pnlWindow = New System.Windows.Forms.Panel()
        Me.PinPSettingPanel2 = New TordaFen.PinPSettingPanel()
        Me.PinPSettingPanel1 = New TordaFen.PinPSettingPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlWindow.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlWindow
        '
        resources.ApplyResources(Me.pnlWindow, "pnlWindow")
        Me.pnlWindow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWindow.Controls.Add(Me.PinPSettingPanel2)
        Me.pnlWindow.Controls.Add(Me.PinPSettingPanel1)
        Me.pnlWindow.Controls.Add(Me.Label12)
        Me.pnlWindow.Controls.Add(Me.Label11)
        Me.pnlWindow.Controls.Add(Me.Label10)
        Me.pnlWindow.Controls.Add(Me.Label9)
        Me.pnlWindow.Controls.Add(Me.Label8)
        Me.pnlWindow.Name = "pnlWindow"
        '
        'PinPSettingPanel2
        '
        resources.ApplyResources(Me.PinPSettingPanel2, "PinPSettingPanel2")
        Me.PinPSettingPanel2.Name = "PinPSettingPanel2"
        Me.PinPSettingPanel2.PinPWindow = TordaFen.PinPWindow.PinP
        '
        'PinPSettingPanel1
        '
        resources.ApplyResources(Me.PinPSettingPanel1, "PinPSettingPanel1")
        Me.PinPSettingPanel1.Name = "PinPSettingPanel1"
        Me.PinPSettingPanel1.PinPWindow = TordaFen.PinPWindow.Main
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
        'PinPSettingAllPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlWindow)
        Me.Name = "PinPSettingAllPanel"
        Me.pnlWindow.ResumeLayout(False)
        Me.pnlWindow.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlWindow As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents PinPSettingPanel2 As PinPSettingPanel
    Friend WithEvents PinPSettingPanel1 As PinPSettingPanel
End Class
End Namespace
