Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EDIDCopyPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EDIDCopyPanel))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbOutputNo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMemoComment = New System.Windows.Forms.Label()
        Me.txName = New System.Windows.Forms.TextBox()
        Me.numCopyNo = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numCopyNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbOutputNo)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lblMemoComment)
        Me.GroupBox2.Controls.Add(Me.txName)
        Me.GroupBox2.Controls.Add(Me.numCopyNo)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.btnCopy)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'cmbOutputNo
        '
        Me.cmbOutputNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutputNo, "cmbOutputNo")
        Me.cmbOutputNo.FormattingEnabled = True
        Me.cmbOutputNo.Items.AddRange(New Object() {resources.GetString("cmbOutputNo.Items"), resources.GetString("cmbOutputNo.Items1"), resources.GetString("cmbOutputNo.Items2")})
        Me.cmbOutputNo.Name = "cmbOutputNo"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'lblMemoComment
        '
        resources.ApplyResources(Me.lblMemoComment, "lblMemoComment")
        Me.lblMemoComment.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMemoComment.Name = "lblMemoComment"
        '
        'txName
        '
        resources.ApplyResources(Me.txName, "txName")
        Me.txName.Name = "txName"
        '
        'numCopyNo
        '
        resources.ApplyResources(Me.numCopyNo, "numCopyNo")
        Me.numCopyNo.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numCopyNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCopyNo.Name = "numCopyNo"
        Me.numCopyNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btnCopy
        '
        resources.ApplyResources(Me.btnCopy, "btnCopy")
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'EDIDCopyPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "EDIDCopyPanel"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numCopyNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbOutputNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMemoComment As System.Windows.Forms.Label
    Friend WithEvents txName As System.Windows.Forms.TextBox
    Friend WithEvents numCopyNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button

End Class
End Namespace
