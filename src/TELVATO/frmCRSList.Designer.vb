Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCRSList
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRSList))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdCRS = New System.Windows.Forms.DataGridView
        Me.ClmNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CmAudioOutput = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.貼り付けToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.解除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnEscape = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnPaste = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        CType(Me.grdCRS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmAudioOutput.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdCRS
        '
        Me.grdCRS.AllowUserToAddRows = False
        Me.grdCRS.AllowUserToDeleteRows = False
        Me.grdCRS.AllowUserToResizeColumns = False
        Me.grdCRS.AllowUserToResizeRows = False
        Me.grdCRS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCRS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClmNo, Me.Column2, Me.Column3, Me.clmName})
        Me.grdCRS.ContextMenuStrip = Me.CmAudioOutput
        resources.ApplyResources(Me.grdCRS, "grdCRS")
        Me.grdCRS.MultiSelect = False
        Me.grdCRS.Name = "grdCRS"
        Me.grdCRS.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.grdCRS.RowHeadersVisible = False
        Me.grdCRS.RowTemplate.Height = 21
        Me.grdCRS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCRS.TabStop = False
        '
        'ClmNo
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Menu
        Me.ClmNo.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.ClmNo, "ClmNo")
        Me.ClmNo.Name = "ClmNo"
        Me.ClmNo.ReadOnly = True
        Me.ClmNo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ClmNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.MaxInputLength = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.MaxInputLength = 6
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmName
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clmName.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.clmName, "clmName")
        Me.clmName.Name = "clmName"
        Me.clmName.ReadOnly = True
        Me.clmName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CmAudioOutput
        '
        Me.CmAudioOutput.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピーToolStripMenuItem, Me.貼り付けToolStripMenuItem, Me.解除ToolStripMenuItem, Me.初期化ToolStripMenuItem})
        Me.CmAudioOutput.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.CmAudioOutput, "CmAudioOutput")
        '
        'コピーToolStripMenuItem
        '
        resources.ApplyResources(Me.コピーToolStripMenuItem, "コピーToolStripMenuItem")
        Me.コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        '
        '貼り付けToolStripMenuItem
        '
        resources.ApplyResources(Me.貼り付けToolStripMenuItem, "貼り付けToolStripMenuItem")
        Me.貼り付けToolStripMenuItem.Name = "貼り付けToolStripMenuItem"
        '
        '解除ToolStripMenuItem
        '
        resources.ApplyResources(Me.解除ToolStripMenuItem, "解除ToolStripMenuItem")
        Me.解除ToolStripMenuItem.Name = "解除ToolStripMenuItem"
        '
        '初期化ToolStripMenuItem
        '
        resources.ApplyResources(Me.初期化ToolStripMenuItem, "初期化ToolStripMenuItem")
        Me.初期化ToolStripMenuItem.Name = "初期化ToolStripMenuItem"
        '
        'btnEscape
        '
        resources.ApplyResources(Me.btnEscape, "btnEscape")
        Me.btnEscape.Name = "btnEscape"
        Me.btnEscape.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnPaste
        '
        resources.ApplyResources(Me.btnPaste, "btnPaste")
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        resources.ApplyResources(Me.btnCopy, "btnCopy")
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Name = "Label6"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button2, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Name = "Button2"
        '
        'frmCRSList
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.grdCRS)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnPaste)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnEscape)
        Me.Controls.Add(Me.btnDelete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCRSList"
        Me.ShowInTaskbar = False
        CType(Me.grdCRS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmAudioOutput.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdCRS As System.Windows.Forms.DataGridView
    Friend WithEvents btnEscape As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnPaste As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents CmAudioOutput As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 解除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 初期化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ClmNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
