Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackgroundColorPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackgroundColorPanel))
        Me.lblBackColor = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnBackColor1 = New System.Windows.Forms.Button()
        Me.picBackColor1 = New System.Windows.Forms.PictureBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picBackColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBackColor
        '
        resources.ApplyResources(Me.lblBackColor, "lblBackColor")
        Me.lblBackColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBackColor.Name = "lblBackColor"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.btnBackColor1)
        Me.GroupBox3.Controls.Add(Me.picBackColor1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'btnBackColor1
        '
        resources.ApplyResources(Me.btnBackColor1, "btnBackColor1")
        Me.btnBackColor1.Name = "btnBackColor1"
        Me.btnBackColor1.UseVisualStyleBackColor = True
        '
        'picBackColor1
        '
        resources.ApplyResources(Me.picBackColor1, "picBackColor1")
        Me.picBackColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBackColor1.Name = "picBackColor1"
        Me.picBackColor1.TabStop = False
        '
        'BackgroundColorPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblBackColor)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "BackgroundColorPanel"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.picBackColor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblBackColor As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents btnBackColor1 As Button
    Friend WithEvents picBackColor1 As PictureBox
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
End Namespace
