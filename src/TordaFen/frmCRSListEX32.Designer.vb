Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCRSListEX32
	Inherits System.Windows.Forms.Form

	'Form は後処理をクリーンアップするために dispose をオーバーライドします。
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRSListEX32))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.OK_Button = New System.Windows.Forms.Button()
		Me.btnCopy = New System.Windows.Forms.Button()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.btnEdit = New System.Windows.Forms.Button()
		Me.btnDelete = New System.Windows.Forms.Button()
		Me.btnPaste = New System.Windows.Forms.Button()
		Me.btnEscape = New System.Windows.Forms.Button()
		Me.ToolStripMenuItemEdit = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripMenuItemDelete = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemEscape = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemPaste = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemCopy = New System.Windows.Forms.ToolStripMenuItem()
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.grdPresetMemory = New System.Windows.Forms.DataGridView()
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.clmName = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ContextMenuStrip1.SuspendLayout()
		CType(Me.grdPresetMemory, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TableLayoutPanel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'OK_Button
		'
		resources.ApplyResources(Me.OK_Button, "OK_Button")
		Me.OK_Button.Name = "OK_Button"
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
		'btnEdit
		'
		resources.ApplyResources(Me.btnEdit, "btnEdit")
		Me.btnEdit.Name = "btnEdit"
		Me.btnEdit.UseVisualStyleBackColor = True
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
		'btnEscape
		'
		resources.ApplyResources(Me.btnEscape, "btnEscape")
		Me.btnEscape.Name = "btnEscape"
		Me.btnEscape.UseVisualStyleBackColor = True
		'
		'ToolStripMenuItemEdit
		'
		resources.ApplyResources(Me.ToolStripMenuItemEdit, "ToolStripMenuItemEdit")
		Me.ToolStripMenuItemEdit.Name = "ToolStripMenuItemEdit"
		'
		'ToolStripMenuItem2
		'
		resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
		Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
		'
		'ToolStripMenuItemDelete
		'
		resources.ApplyResources(Me.ToolStripMenuItemDelete, "ToolStripMenuItemDelete")
		Me.ToolStripMenuItemDelete.Name = "ToolStripMenuItemDelete"
		'
		'ToolStripMenuItemEscape
		'
		resources.ApplyResources(Me.ToolStripMenuItemEscape, "ToolStripMenuItemEscape")
		Me.ToolStripMenuItemEscape.Name = "ToolStripMenuItemEscape"
		'
		'ToolStripMenuItemPaste
		'
		resources.ApplyResources(Me.ToolStripMenuItemPaste, "ToolStripMenuItemPaste")
		Me.ToolStripMenuItemPaste.Name = "ToolStripMenuItemPaste"
		'
		'ToolStripMenuItemCopy
		'
		resources.ApplyResources(Me.ToolStripMenuItemCopy, "ToolStripMenuItemCopy")
		Me.ToolStripMenuItemCopy.Name = "ToolStripMenuItemCopy"
		'
		'ContextMenuStrip1
		'
		resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
		Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCopy, Me.ToolStripMenuItemPaste, Me.ToolStripMenuItemEscape, Me.ToolStripMenuItemDelete, Me.ToolStripMenuItem2, Me.ToolStripMenuItemEdit})
		Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
		'
		'grdPresetMemory
		'
		resources.ApplyResources(Me.grdPresetMemory, "grdPresetMemory")
		Me.grdPresetMemory.AllowUserToAddRows = False
		Me.grdPresetMemory.AllowUserToDeleteRows = False
		Me.grdPresetMemory.AllowUserToResizeColumns = False
		Me.grdPresetMemory.AllowUserToResizeRows = False
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.grdPresetMemory.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.grdPresetMemory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.grdPresetMemory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.grdPresetMemory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.clmName, Me.Column2, Me.Column3})
		Me.grdPresetMemory.ContextMenuStrip = Me.ContextMenuStrip1
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.grdPresetMemory.DefaultCellStyle = DataGridViewCellStyle3
		Me.grdPresetMemory.MultiSelect = False
		Me.grdPresetMemory.Name = "grdPresetMemory"
		Me.grdPresetMemory.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		Me.grdPresetMemory.RowHeadersVisible = False
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.grdPresetMemory.RowsDefaultCellStyle = DataGridViewCellStyle4
		Me.grdPresetMemory.RowTemplate.Height = 21
		Me.grdPresetMemory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		'
		'TableLayoutPanel1
		'
		resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
		Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		'
		'Column1
		'
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Menu
		Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
		Me.Column1.Frozen = True
		resources.ApplyResources(Me.Column1, "Column1")
		Me.Column1.Name = "Column1"
		Me.Column1.ReadOnly = True
		Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'clmName
		'
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.clmName.DefaultCellStyle = DataGridViewCellStyle6
		Me.clmName.Frozen = True
		resources.ApplyResources(Me.clmName, "clmName")
		Me.clmName.Name = "clmName"
		Me.clmName.ReadOnly = True
		Me.clmName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column2
		'
		DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
		Me.Column2.Frozen = True
		resources.ApplyResources(Me.Column2, "Column2")
		Me.Column2.MaxInputLength = 6
		Me.Column2.Name = "Column2"
		Me.Column2.ReadOnly = True
		Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column3
		'
		DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.Column3.DefaultCellStyle = DataGridViewCellStyle8
		Me.Column3.Frozen = True
		resources.ApplyResources(Me.Column3, "Column3")
		Me.Column3.MaxInputLength = 6
		Me.Column3.Name = "Column3"
		Me.Column3.ReadOnly = True
		Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'frmCRSListEX32
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.btnCopy)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.btnEdit)
		Me.Controls.Add(Me.btnDelete)
		Me.Controls.Add(Me.btnPaste)
		Me.Controls.Add(Me.btnEscape)
		Me.Controls.Add(Me.grdPresetMemory)
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.Name = "frmCRSListEX32"
		Me.ContextMenuStrip1.ResumeLayout(False)
		CType(Me.grdPresetMemory, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents OK_Button As Button
	Friend WithEvents btnCopy As Button
	Friend WithEvents Label6 As Label
	Friend WithEvents btnEdit As Button
	Friend WithEvents btnDelete As Button
	Friend WithEvents btnPaste As Button
	Friend WithEvents btnEscape As Button
	Friend WithEvents ToolStripMenuItemEdit As ToolStripMenuItem
	Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
	Friend WithEvents ToolStripMenuItemDelete As ToolStripMenuItem
	Friend WithEvents ToolStripMenuItemEscape As ToolStripMenuItem
	Friend WithEvents ToolStripMenuItemPaste As ToolStripMenuItem
	Friend WithEvents ToolStripMenuItemCopy As ToolStripMenuItem
	Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
	Friend WithEvents grdPresetMemory As DataGridView
	Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
	Friend WithEvents Column1 As DataGridViewTextBoxColumn
	Friend WithEvents clmName As DataGridViewTextBoxColumn
	Friend WithEvents Column2 As DataGridViewTextBoxColumn
	Friend WithEvents Column3 As DataGridViewTextBoxColumn
End Class
End Namespace
