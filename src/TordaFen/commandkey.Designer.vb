Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommandKey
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CommandKey))
        Me.btnCmd1 = New System.Windows.Forms.Button()
        Me.picCmd1 = New System.Windows.Forms.PictureBox()
        Me.lblCmd1 = New System.Windows.Forms.Label()
        CType(Me.picCmd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCmd1
        '
        Me.btnCmd1.BackColor = System.Drawing.SystemColors.Control
        Me.btnCmd1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCmd1.Location = New System.Drawing.Point(9, 31)
        Me.btnCmd1.Name = "btnCmd1"
        Me.btnCmd1.Size = New System.Drawing.Size(86, 40)
        Me.btnCmd1.TabIndex = 146
        Me.btnCmd1.TabStop = False
        Me.btnCmd1.UseVisualStyleBackColor = False
        '
        'picCmd1
        '
        Me.picCmd1.BackColor = System.Drawing.Color.Gray
        Me.picCmd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCmd1.Image = CType(resources.GetObject("picCmd1.Image"), System.Drawing.Image)
        Me.picCmd1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCmd1.Location = New System.Drawing.Point(10, 9)
        Me.picCmd1.Name = "picCmd1"
        Me.picCmd1.Size = New System.Drawing.Size(18, 18)
        Me.picCmd1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCmd1.TabIndex = 148
        Me.picCmd1.TabStop = False
        '
        'lblCmd1
        '
        Me.lblCmd1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblCmd1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCmd1.Location = New System.Drawing.Point(30, 9)
        Me.lblCmd1.Name = "lblCmd1"
        Me.lblCmd1.Size = New System.Drawing.Size(73, 18)
        Me.lblCmd1.TabIndex = 147
        Me.lblCmd1.Text = "TEN KEY 1"
        Me.lblCmd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCmd1.UseMnemonic = False
        '
        'CommandKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnCmd1)
        Me.Controls.Add(Me.picCmd1)
        Me.Controls.Add(Me.lblCmd1)
        Me.Name = "CommandKey"
        Me.Size = New System.Drawing.Size(106, 75)
        CType(Me.picCmd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCmd1 As Button
    Friend WithEvents picCmd1 As PictureBox
    Friend WithEvents lblCmd1 As Label
End Class
End Namespace
