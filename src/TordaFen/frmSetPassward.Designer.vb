Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetPassward
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txPasswardNew = New System.Windows.Forms.TextBox()
        Me.btnSet = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Location = New System.Drawing.Point(12, 12)
        Me.Label8.Size = New System.Drawing.Size(220, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "New password (4 digits)"
        '
        'txPasswardNew
        '
        Me.txPasswardNew.Location = New System.Drawing.Point(12, 32)
        Me.txPasswardNew.MaxLength = 4
        Me.txPasswardNew.Name = "txPasswardNew"
        Me.txPasswardNew.PasswordChar = "*"c
        Me.txPasswardNew.Size = New System.Drawing.Size(100, 19)
        Me.txPasswardNew.TabIndex = 0
        '
        'btnSet
        '
        Me.btnSet.Location = New System.Drawing.Point(12, 62)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(100, 23)
        Me.btnSet.TabIndex = 1
        Me.btnSet.Text = "Set"
        Me.btnSet.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(132, 62)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(100, 23)
        Me.btnClear.TabIndex = 2
        Me.btnClear.Text = "Release"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'frmSetPassward
        '
        Me.AcceptButton = Me.btnSet
        Me.ClientSize = New System.Drawing.Size(244, 97)
        Me.Controls.Add(Me.txPasswardNew)
        Me.Controls.Add(Me.btnSet)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetPassward"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label8 As Label
    Friend WithEvents txPasswardNew As TextBox
    Friend WithEvents btnSet As Button
    Friend WithEvents btnClear As Button
End Class
End Namespace
