Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelNameUpDown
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelNameUpDown))
        Me.chkDisplay = New System.Windows.Forms.CheckBox()
        Me.txChDown = New System.Windows.Forms.TextBox()
        Me.txChUp = New System.Windows.Forms.TextBox()
        Me.LabelTarget = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chkDisplay
        '
        resources.ApplyResources(Me.chkDisplay, "chkDisplay")
        Me.chkDisplay.Name = "chkDisplay"
        Me.chkDisplay.TabStop = False
        Me.chkDisplay.UseVisualStyleBackColor = True
        '
        'txChDown
        '
        resources.ApplyResources(Me.txChDown, "txChDown")
        Me.txChDown.Name = "txChDown"
        '
        'txChUp
        '
        resources.ApplyResources(Me.txChUp, "txChUp")
        Me.txChUp.Name = "txChUp"
        '
        'LabelTarget
        '
        resources.ApplyResources(Me.LabelTarget, "LabelTarget")
        Me.LabelTarget.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelTarget.Name = "LabelTarget"
        '
        'PanelNameUpDown
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkDisplay)
        Me.Controls.Add(Me.txChDown)
        Me.Controls.Add(Me.txChUp)
        Me.Controls.Add(Me.LabelTarget)
        Me.Name = "PanelNameUpDown"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkDisplay As CheckBox
    Friend WithEvents txChDown As TextBox
    Friend WithEvents txChUp As TextBox
    Friend WithEvents LabelTarget As Label
End Class
End Namespace
