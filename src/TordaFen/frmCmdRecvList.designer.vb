Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCmdRecvList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCmdRecvList))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnCmdCancel = New System.Windows.Forms.Button()
        Me.btnCmdPaste = New System.Windows.Forms.Button()
        Me.btnCmdCopy = New System.Windows.Forms.Button()
        Me.btnCmdEdit = New System.Windows.Forms.Button()
        Me.btnCmdDelete = New System.Windows.Forms.Button()
        Me.grdRecvCmd = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.キー項目コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.キー項目貼付ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OK_Button = New System.Windows.Forms.Button()
        CType(Me.grdRecvCmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCmdCancel
        '
        Me.btnCmdCancel.AccessibleDescription = Nothing
        Me.btnCmdCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCmdCancel, "btnCmdCancel")
        Me.btnCmdCancel.BackgroundImage = Nothing
        Me.btnCmdCancel.Font = Nothing
        Me.btnCmdCancel.Name = "btnCmdCancel"
        Me.btnCmdCancel.UseVisualStyleBackColor = True
        '
        'btnCmdPaste
        '
        Me.btnCmdPaste.AccessibleDescription = Nothing
        Me.btnCmdPaste.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCmdPaste, "btnCmdPaste")
        Me.btnCmdPaste.BackgroundImage = Nothing
        Me.btnCmdPaste.Font = Nothing
        Me.btnCmdPaste.Name = "btnCmdPaste"
        Me.btnCmdPaste.UseVisualStyleBackColor = True
        '
        'btnCmdCopy
        '
        Me.btnCmdCopy.AccessibleDescription = Nothing
        Me.btnCmdCopy.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCmdCopy, "btnCmdCopy")
        Me.btnCmdCopy.BackgroundImage = Nothing
        Me.btnCmdCopy.Font = Nothing
        Me.btnCmdCopy.Name = "btnCmdCopy"
        Me.btnCmdCopy.UseVisualStyleBackColor = True
        '
        'btnCmdEdit
        '
        Me.btnCmdEdit.AccessibleDescription = Nothing
        Me.btnCmdEdit.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCmdEdit, "btnCmdEdit")
        Me.btnCmdEdit.BackgroundImage = Nothing
        Me.btnCmdEdit.Font = Nothing
        Me.btnCmdEdit.Name = "btnCmdEdit"
        Me.btnCmdEdit.UseVisualStyleBackColor = True
        '
        'btnCmdDelete
        '
        Me.btnCmdDelete.AccessibleDescription = Nothing
        Me.btnCmdDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCmdDelete, "btnCmdDelete")
        Me.btnCmdDelete.BackgroundImage = Nothing
        Me.btnCmdDelete.Font = Nothing
        Me.btnCmdDelete.Name = "btnCmdDelete"
        Me.btnCmdDelete.UseVisualStyleBackColor = True
        '
        'grdRecvCmd
        '
        Me.grdRecvCmd.AccessibleDescription = Nothing
        Me.grdRecvCmd.AccessibleName = Nothing
        Me.grdRecvCmd.AllowUserToAddRows = False
        Me.grdRecvCmd.AllowUserToDeleteRows = False
        Me.grdRecvCmd.AllowUserToResizeColumns = False
        Me.grdRecvCmd.AllowUserToResizeRows = False
        resources.ApplyResources(Me.grdRecvCmd, "grdRecvCmd")
        Me.grdRecvCmd.BackgroundImage = Nothing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdRecvCmd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdRecvCmd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRecvCmd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.grdRecvCmd.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdRecvCmd.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdRecvCmd.Font = Nothing
        Me.grdRecvCmd.MultiSelect = False
        Me.grdRecvCmd.Name = "grdRecvCmd"
        Me.grdRecvCmd.ReadOnly = True
        Me.grdRecvCmd.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdRecvCmd.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdRecvCmd.RowHeadersVisible = False
        Me.grdRecvCmd.RowTemplate.Height = 21
        Me.grdRecvCmd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Column1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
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
        Me.ContextMenuStrip1.AccessibleDescription = Nothing
        Me.ContextMenuStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ContextMenuStrip1.BackgroundImage = Nothing
        Me.ContextMenuStrip1.Font = Nothing
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.キー項目コピーToolStripMenuItem, Me.キー項目貼付ToolStripMenuItem, Me.ToolStripMenuItem1, Me.削除ToolStripMenuItem, Me.ToolStripMenuItem2, Me.編集ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'キー項目コピーToolStripMenuItem
        '
        Me.キー項目コピーToolStripMenuItem.AccessibleDescription = Nothing
        Me.キー項目コピーToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.キー項目コピーToolStripMenuItem, "キー項目コピーToolStripMenuItem")
        Me.キー項目コピーToolStripMenuItem.BackgroundImage = Nothing
        Me.キー項目コピーToolStripMenuItem.Name = "キー項目コピーToolStripMenuItem"
        Me.キー項目コピーToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'キー項目貼付ToolStripMenuItem
        '
        Me.キー項目貼付ToolStripMenuItem.AccessibleDescription = Nothing
        Me.キー項目貼付ToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.キー項目貼付ToolStripMenuItem, "キー項目貼付ToolStripMenuItem")
        Me.キー項目貼付ToolStripMenuItem.BackgroundImage = Nothing
        Me.キー項目貼付ToolStripMenuItem.Name = "キー項目貼付ToolStripMenuItem"
        Me.キー項目貼付ToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AccessibleDescription = Nothing
        Me.ToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.BackgroundImage = Nothing
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeyDisplayString = Nothing
        '
        '削除ToolStripMenuItem
        '
        Me.削除ToolStripMenuItem.AccessibleDescription = Nothing
        Me.削除ToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.削除ToolStripMenuItem, "削除ToolStripMenuItem")
        Me.削除ToolStripMenuItem.BackgroundImage = Nothing
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        Me.削除ToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.AccessibleDescription = Nothing
        Me.ToolStripMenuItem2.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        '編集ToolStripMenuItem
        '
        Me.編集ToolStripMenuItem.AccessibleDescription = Nothing
        Me.編集ToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.編集ToolStripMenuItem, "編集ToolStripMenuItem")
        Me.編集ToolStripMenuItem.BackgroundImage = Nothing
        Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
        Me.編集ToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleDescription = Nothing
        Me.OK_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.BackgroundImage = Nothing
        Me.OK_Button.Font = Nothing
        Me.OK_Button.Name = "OK_Button"
        '
        'frmCmdRecvList
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.btnCmdEdit)
        Me.Controls.Add(Me.grdRecvCmd)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.btnCmdCopy)
        Me.Controls.Add(Me.btnCmdPaste)
        Me.Controls.Add(Me.btnCmdCancel)
        Me.Controls.Add(Me.btnCmdDelete)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCmdRecvList"
        CType(Me.grdRecvCmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCmdCancel As Button
    Friend WithEvents btnCmdPaste As Button
    Friend WithEvents btnCmdCopy As Button
    Friend WithEvents btnCmdEdit As Button
    Friend WithEvents btnCmdDelete As Button
    Friend WithEvents grdRecvCmd As DataGridView
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents キー項目コピーToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents キー項目貼付ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents 編集ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents OK_Button As Button
End Class
End Namespace
