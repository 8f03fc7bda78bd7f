Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCmdList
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCmdList))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnCmdCancel = New System.Windows.Forms.Button()
        Me.btnCmdPaste = New System.Windows.Forms.Button()
        Me.btnCmdCopy = New System.Windows.Forms.Button()
        Me.btnCmdEdit = New System.Windows.Forms.Button()
        Me.btnCmdDelete = New System.Windows.Forms.Button()
        Me.grdCmd = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.キー項目コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.キー項目貼付ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        CType(Me.grdCmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCmdCancel
        '
        resources.ApplyResources(Me.btnCmdCancel, "btnCmdCancel")
        Me.btnCmdCancel.Name = "btnCmdCancel"
        Me.btnCmdCancel.TabStop = False
        Me.btnCmdCancel.UseVisualStyleBackColor = True
        '
        'btnCmdPaste
        '
        resources.ApplyResources(Me.btnCmdPaste, "btnCmdPaste")
        Me.btnCmdPaste.Name = "btnCmdPaste"
        Me.btnCmdPaste.TabStop = False
        Me.btnCmdPaste.UseVisualStyleBackColor = True
        '
        'btnCmdCopy
        '
        resources.ApplyResources(Me.btnCmdCopy, "btnCmdCopy")
        Me.btnCmdCopy.Name = "btnCmdCopy"
        Me.btnCmdCopy.TabStop = False
        Me.btnCmdCopy.UseVisualStyleBackColor = True
        '
        'btnCmdEdit
        '
        resources.ApplyResources(Me.btnCmdEdit, "btnCmdEdit")
        Me.btnCmdEdit.Name = "btnCmdEdit"
        Me.btnCmdEdit.TabStop = False
        Me.btnCmdEdit.UseVisualStyleBackColor = True
        '
        'btnCmdDelete
        '
        resources.ApplyResources(Me.btnCmdDelete, "btnCmdDelete")
        Me.btnCmdDelete.Name = "btnCmdDelete"
        Me.btnCmdDelete.TabStop = False
        Me.btnCmdDelete.UseVisualStyleBackColor = True
        '
        'grdCmd
        '
        Me.grdCmd.AllowUserToAddRows = False
        Me.grdCmd.AllowUserToDeleteRows = False
        Me.grdCmd.AllowUserToResizeColumns = False
        Me.grdCmd.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCmd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdCmd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCmd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column14, Me.Column15})
        Me.grdCmd.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdCmd.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.grdCmd, "grdCmd")
        Me.grdCmd.MultiSelect = False
        Me.grdCmd.Name = "grdCmd"
        Me.grdCmd.ReadOnly = True
        Me.grdCmd.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCmd.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdCmd.RowHeadersVisible = False
        Me.grdCmd.RowTemplate.Height = 21
        Me.grdCmd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Column1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Menu
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column14
        '
        resources.ApplyResources(Me.Column14, "Column14")
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column15
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.Column15, "Column15")
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        'frmCmdList
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnCmdCopy)
        Me.Controls.Add(Me.grdCmd)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnCmdPaste)
        Me.Controls.Add(Me.btnCmdDelete)
        Me.Controls.Add(Me.btnCmdCancel)
        Me.Controls.Add(Me.btnCmdEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCmdList"
        Me.ShowInTaskbar = False
        CType(Me.grdCmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCmdCancel As System.Windows.Forms.Button
    Friend WithEvents btnCmdPaste As System.Windows.Forms.Button
    Friend WithEvents btnCmdCopy As System.Windows.Forms.Button
    Friend WithEvents btnCmdEdit As System.Windows.Forms.Button
    Friend WithEvents btnCmdDelete As System.Windows.Forms.Button
    Friend WithEvents grdCmd As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents キー項目コピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents キー項目貼付ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 編集ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
