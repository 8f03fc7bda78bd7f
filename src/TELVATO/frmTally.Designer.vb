Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTally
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTally))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.btnCansel = New System.Windows.Forms.Button
        Me.btnPaste = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.chkLink = New System.Windows.Forms.CheckBox
        Me.grdParallel = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.キー項目コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.キー項目貼付ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnFOK = New System.Windows.Forms.Button
        Me.btnFApply = New System.Windows.Forms.Button
        Me.btnF_Cancel = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        CType(Me.grdParallel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabStop = False
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        resources.ApplyResources(Me.btnCopy, "btnCopy")
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.TabStop = False
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnCansel
        '
        resources.ApplyResources(Me.btnCansel, "btnCansel")
        Me.btnCansel.Name = "btnCansel"
        Me.btnCansel.TabStop = False
        Me.btnCansel.UseVisualStyleBackColor = True
        '
        'btnPaste
        '
        resources.ApplyResources(Me.btnPaste, "btnPaste")
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.TabStop = False
        Me.btnPaste.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        resources.ApplyResources(Me.btnEdit, "btnEdit")
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabStop = False
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'chkLink
        '
        resources.ApplyResources(Me.chkLink, "chkLink")
        Me.chkLink.Checked = True
        Me.chkLink.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLink.Name = "chkLink"
        Me.chkLink.TabStop = False
        Me.chkLink.UseVisualStyleBackColor = True
        '
        'grdParallel
        '
        Me.grdParallel.AllowUserToAddRows = False
        Me.grdParallel.AllowUserToDeleteRows = False
        Me.grdParallel.AllowUserToResizeColumns = False
        Me.grdParallel.AllowUserToResizeRows = False
        Me.grdParallel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdParallel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.grdParallel.ContextMenuStrip = Me.ContextMenuStrip1
        resources.ApplyResources(Me.grdParallel, "grdParallel")
        Me.grdParallel.MultiSelect = False
        Me.grdParallel.Name = "grdParallel"
        Me.grdParallel.ReadOnly = True
        Me.grdParallel.RowHeadersVisible = False
        Me.grdParallel.RowTemplate.Height = 21
        Me.grdParallel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdParallel.TabStop = False
        '
        'Column1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.キー項目コピーToolStripMenuItem, Me.キー項目貼付ToolStripMenuItem, Me.ToolStripMenuItem1, Me.削除ToolStripMenuItem, Me.ToolStripMenuItem2, Me.編集ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'キー項目コピーToolStripMenuItem
        '
        resources.ApplyResources(Me.キー項目コピーToolStripMenuItem, "キー項目コピーToolStripMenuItem")
        Me.キー項目コピーToolStripMenuItem.Name = "キー項目コピーToolStripMenuItem"
        '
        'キー項目貼付ToolStripMenuItem
        '
        resources.ApplyResources(Me.キー項目貼付ToolStripMenuItem, "キー項目貼付ToolStripMenuItem")
        Me.キー項目貼付ToolStripMenuItem.Name = "キー項目貼付ToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        '削除ToolStripMenuItem
        '
        resources.ApplyResources(Me.削除ToolStripMenuItem, "削除ToolStripMenuItem")
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        '編集ToolStripMenuItem
        '
        resources.ApplyResources(Me.編集ToolStripMenuItem, "編集ToolStripMenuItem")
        Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnFOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFApply, 2, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnFOK
        '
        resources.ApplyResources(Me.btnFOK, "btnFOK")
        Me.btnFOK.Name = "btnFOK"
        '
        'btnFApply
        '
        resources.ApplyResources(Me.btnFApply, "btnFApply")
        Me.btnFApply.Name = "btnFApply"
        '
        'btnF_Cancel
        '
        resources.ApplyResources(Me.btnF_Cancel, "btnF_Cancel")
        Me.btnF_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnF_Cancel.Name = "btnF_Cancel"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'frmTally
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.grdParallel)
        Me.Controls.Add(Me.chkLink)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnCansel)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnPaste)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTally"
        Me.ShowInTaskbar = False
        CType(Me.grdParallel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnCansel As System.Windows.Forms.Button
    Friend WithEvents btnPaste As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents chkLink As System.Windows.Forms.CheckBox
    Friend WithEvents grdParallel As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents キー項目コピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents キー項目貼付ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 編集ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFOK As System.Windows.Forms.Button
    Friend WithEvents btnFApply As System.Windows.Forms.Button
    Friend WithEvents btnF_Cancel As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
End Namespace
