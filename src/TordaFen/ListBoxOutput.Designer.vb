Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListBoxOutput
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListBoxOutput))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListChannel = New TordaFen.UserListBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListChannel)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'ListChannel
        '
        Me.ListChannel.AutoColumnWidth = True
        Me.ListChannel.ColumnSpace = 16
        resources.ApplyResources(Me.ListChannel, "ListChannel")
        Me.ListChannel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListChannel.FormattingEnabled = True
        Me.ListChannel.GradietionMode = True
        Me.ListChannel.IsBold = True
        Me.ListChannel.ItemBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListChannel.ItemBorderWidth = 2
        Me.ListChannel.Name = "ListChannel"
        Me.ListChannel.TextAligment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListBoxOutput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ListBoxOutput"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListChannel As UserListBox
End Class
End Namespace
