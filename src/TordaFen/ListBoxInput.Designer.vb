Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListBoxInput
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListChannel = New TordaFen.UserListBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListChannel)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(204, 527)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CH"
        '
        'ListChannel
        '
        Me.ListChannel.AutoColumnWidth = True
        Me.ListChannel.ColumnSpace = 16
        Me.ListChannel.ColumnWidth = 200
        Me.ListChannel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListChannel.FormattingEnabled = True
        Me.ListChannel.GradietionMode = True
        Me.ListChannel.IsBold = True
        Me.ListChannel.ItemBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListChannel.ItemBorderWidth = 2
        Me.ListChannel.ItemHeight = 20
        Me.ListChannel.Location = New System.Drawing.Point(12, 18)
        Me.ListChannel.Name = "ListChannel"
        Me.ListChannel.Size = New System.Drawing.Size(179, 484)
        Me.ListChannel.TabIndex = 0
        Me.ListChannel.TextAligment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListBoxInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ListBoxInput"
        Me.Size = New System.Drawing.Size(210, 532)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ListChannel As UserListBox
End Class
End Namespace
