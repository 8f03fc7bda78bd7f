Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EDIDInformationPanel2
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EDIDInformationPanel2))
        Me.btnGet1 = New System.Windows.Forms.Button()
        Me.lblEDIDInfo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnGet1
        '
        resources.ApplyResources(Me.btnGet1, "btnGet1")
        Me.btnGet1.Name = "btnGet1"
        Me.btnGet1.UseVisualStyleBackColor = True
        '
        'lblEDIDInfo
        '
        resources.ApplyResources(Me.lblEDIDInfo, "lblEDIDInfo")
        Me.lblEDIDInfo.Name = "lblEDIDInfo"
        '
        'EDIDInformationPanel2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnGet1)
        Me.Controls.Add(Me.lblEDIDInfo)
        Me.Name = "EDIDInformationPanel2"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnGet1 As System.Windows.Forms.Button
    Friend WithEvents lblEDIDInfo As System.Windows.Forms.Label

End Class
End Namespace
