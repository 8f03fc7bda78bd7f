Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ButtonOutputSizing
    Inherits System.Windows.Forms.UserControl

    'Control はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ButtonOutputSizing))
    Me.btnAuto = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'btnAuto
    '
    resources.ApplyResources(Me.btnAuto, "btnAuto")
    Me.btnAuto.Name = "btnAuto"
    Me.btnAuto.UseVisualStyleBackColor = True
    '
    'ButtonOutputSizing
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.btnAuto)
    Me.Name = "ButtonOutputSizing"
    Me.ResumeLayout(False)

  End Sub

    Friend WithEvents btnAuto As Button
End Class
End Namespace
