Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelOutputEDID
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOutputEDID))
        Me.btnGet = New System.Windows.Forms.Button()
        Me.lblEDIDInfo = New System.Windows.Forms.Label()
        Me.grpOutputEDID = New System.Windows.Forms.GroupBox()
        Me.lblOUT = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMemoComment = New System.Windows.Forms.Label()
        Me.txName = New System.Windows.Forms.TextBox()
        Me.numCopyNo = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.LabelOUT = New System.Windows.Forms.Label()
        Me.numOUT = New System.Windows.Forms.NumericUpDown()
        Me.grpMonitorEDID = New System.Windows.Forms.GroupBox()
        Me.grpOutputEDID.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numCopyNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOUT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMonitorEDID.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGet
        '
        resources.ApplyResources(Me.btnGet, "btnGet")
        Me.btnGet.Name = "btnGet"
        Me.btnGet.UseVisualStyleBackColor = True
        '
        'lblEDIDInfo
        '
        Me.lblEDIDInfo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblEDIDInfo, "lblEDIDInfo")
        Me.lblEDIDInfo.Name = "lblEDIDInfo"
        '
        'grpOutputEDID
        '
        Me.grpOutputEDID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.grpOutputEDID.Controls.Add(Me.lblOUT)
        Me.grpOutputEDID.Controls.Add(Me.GroupBox2)
        Me.grpOutputEDID.Controls.Add(Me.LabelOUT)
        Me.grpOutputEDID.Controls.Add(Me.numOUT)
        Me.grpOutputEDID.Controls.Add(Me.grpMonitorEDID)
        resources.ApplyResources(Me.grpOutputEDID, "grpOutputEDID")
        Me.grpOutputEDID.Name = "grpOutputEDID"
        Me.grpOutputEDID.TabStop = False
        '
        'lblOUT
        '
        resources.ApplyResources(Me.lblOUT, "lblOUT")
        Me.lblOUT.Name = "lblOUT"
        '
        'GroupBox2
        '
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
        Me.numCopyNo.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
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
        'LabelOUT
        '
        resources.ApplyResources(Me.LabelOUT, "LabelOUT")
        Me.LabelOUT.Name = "LabelOUT"
        '
        'numOUT
        '
        resources.ApplyResources(Me.numOUT, "numOUT")
        Me.numOUT.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numOUT.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numOUT.Name = "numOUT"
        Me.numOUT.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'grpMonitorEDID
        '
        Me.grpMonitorEDID.Controls.Add(Me.btnGet)
        resources.ApplyResources(Me.grpMonitorEDID, "grpMonitorEDID")
        Me.grpMonitorEDID.Name = "grpMonitorEDID"
        Me.grpMonitorEDID.TabStop = False
        '
        'PanelOutputEDID
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.lblEDIDInfo)
        Me.Controls.Add(Me.grpOutputEDID)
        Me.Name = "PanelOutputEDID"
        Me.grpOutputEDID.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numCopyNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOUT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMonitorEDID.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnGet As System.Windows.Forms.Button
    Friend WithEvents lblEDIDInfo As Label
    Friend WithEvents grpOutputEDID As GroupBox
    Friend WithEvents grpMonitorEDID As GroupBox
    Friend WithEvents LabelOUT As Label
    Friend WithEvents numOUT As NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMemoComment As Label
    Friend WithEvents txName As TextBox
    Friend WithEvents numCopyNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCopy As Button
    Friend WithEvents lblOUT As Label
End Class
End Namespace
