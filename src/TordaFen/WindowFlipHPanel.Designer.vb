Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WindowFlipHPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WindowFlipHPanel))
        Me.chkWindowFlipH1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkWindowFlipH6 = New System.Windows.Forms.CheckBox()
        Me.chkWindowFlipH7 = New System.Windows.Forms.CheckBox()
        Me.chkWindowFlipH8 = New System.Windows.Forms.CheckBox()
        Me.chkWindowFlipH5 = New System.Windows.Forms.CheckBox()
        Me.chkWindowFlipH4 = New System.Windows.Forms.CheckBox()
        Me.chkWindowFlipH3 = New System.Windows.Forms.CheckBox()
        Me.chkWindowFlipH2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkWindowFlipH1
        '
        resources.ApplyResources(Me.chkWindowFlipH1, "chkWindowFlipH1")
        Me.chkWindowFlipH1.Name = "chkWindowFlipH1"
        Me.chkWindowFlipH1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.chkWindowFlipH6)
        Me.GroupBox1.Controls.Add(Me.chkWindowFlipH7)
        Me.GroupBox1.Controls.Add(Me.chkWindowFlipH8)
        Me.GroupBox1.Controls.Add(Me.chkWindowFlipH5)
        Me.GroupBox1.Controls.Add(Me.chkWindowFlipH4)
        Me.GroupBox1.Controls.Add(Me.chkWindowFlipH3)
        Me.GroupBox1.Controls.Add(Me.chkWindowFlipH2)
        Me.GroupBox1.Controls.Add(Me.chkWindowFlipH1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'chkWindowFlipH6
        '
        resources.ApplyResources(Me.chkWindowFlipH6, "chkWindowFlipH6")
        Me.chkWindowFlipH6.Name = "chkWindowFlipH6"
        Me.chkWindowFlipH6.UseVisualStyleBackColor = True
        '
        'chkWindowFlipH7
        '
        resources.ApplyResources(Me.chkWindowFlipH7, "chkWindowFlipH7")
        Me.chkWindowFlipH7.Name = "chkWindowFlipH7"
        Me.chkWindowFlipH7.UseVisualStyleBackColor = True
        '
        'chkWindowFlipH8
        '
        resources.ApplyResources(Me.chkWindowFlipH8, "chkWindowFlipH8")
        Me.chkWindowFlipH8.Name = "chkWindowFlipH8"
        Me.chkWindowFlipH8.UseVisualStyleBackColor = True
        '
        'chkWindowFlipH5
        '
        resources.ApplyResources(Me.chkWindowFlipH5, "chkWindowFlipH5")
        Me.chkWindowFlipH5.Name = "chkWindowFlipH5"
        Me.chkWindowFlipH5.UseVisualStyleBackColor = True
        '
        'chkWindowFlipH4
        '
        resources.ApplyResources(Me.chkWindowFlipH4, "chkWindowFlipH4")
        Me.chkWindowFlipH4.Name = "chkWindowFlipH4"
        Me.chkWindowFlipH4.UseVisualStyleBackColor = True
        '
        'chkWindowFlipH3
        '
        resources.ApplyResources(Me.chkWindowFlipH3, "chkWindowFlipH3")
        Me.chkWindowFlipH3.Name = "chkWindowFlipH3"
        Me.chkWindowFlipH3.UseVisualStyleBackColor = True
        '
        'chkWindowFlipH2
        '
        resources.ApplyResources(Me.chkWindowFlipH2, "chkWindowFlipH2")
        Me.chkWindowFlipH2.Name = "chkWindowFlipH2"
        Me.chkWindowFlipH2.UseVisualStyleBackColor = True
        '
        'WindowFlipHPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "WindowFlipHPanel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chkWindowFlipH1 As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents chkWindowFlipH6 As CheckBox
    Friend WithEvents chkWindowFlipH7 As CheckBox
    Friend WithEvents chkWindowFlipH8 As CheckBox
    Friend WithEvents chkWindowFlipH5 As CheckBox
    Friend WithEvents chkWindowFlipH4 As CheckBox
    Friend WithEvents chkWindowFlipH3 As CheckBox
    Friend WithEvents chkWindowFlipH2 As CheckBox
End Class
End Namespace
