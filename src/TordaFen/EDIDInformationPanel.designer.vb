Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EDIDInformationPanel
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

    'ユーザー コントロール デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはユーザー コントロール デザイナーで必要です。
    'ユーザー コントロール デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EDIDInformationPanel))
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
        'EDIDInformationPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnGet1)
        Me.Controls.Add(Me.lblEDIDInfo)
        Me.Name = "EDIDInformationPanel"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnGet1 As Button
    Friend WithEvents lblEDIDInfo As Label
End Class
End Namespace
