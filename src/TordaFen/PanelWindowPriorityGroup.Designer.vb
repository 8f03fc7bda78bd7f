Namespace TordaFen
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class PanelWindowPriorityGroup
        Inherits System.Windows.Forms.UserControl

        'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
        <System.Diagnostics.DebuggerNonUserCode()>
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
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelWindowPriorityGroup))
            Me.GroupBox3 = New System.Windows.Forms.GroupBox()
            Me.SuspendLayout()
            '
            'GroupBox3
            '
            resources.ApplyResources(Me.GroupBox3, "GroupBox3")
            Me.GroupBox3.Name = "GroupBox3"
            Me.GroupBox3.TabStop = False
            '
            'PanelWindowPriorityGroup
            '
            resources.ApplyResources(Me, "$this")
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Controls.Add(Me.GroupBox3)
            Me.Name = "PanelWindowPriorityGroup"
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents GroupBox3 As GroupBox
    End Class
End Namespace
