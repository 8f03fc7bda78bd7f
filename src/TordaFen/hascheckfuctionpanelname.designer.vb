Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HasCheckFuctionPanelName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HasCheckFuctionPanelName))
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.CheckBoxIsDisplay = New System.Windows.Forms.CheckBox()
        Me.LabelTarget = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBoxName
        '
        resources.ApplyResources(Me.TextBoxName, "TextBoxName")
        Me.TextBoxName.Name = "TextBoxName"
        '
        'CheckBoxIsDisplay
        '
        resources.ApplyResources(Me.CheckBoxIsDisplay, "CheckBoxIsDisplay")
        Me.CheckBoxIsDisplay.Name = "CheckBoxIsDisplay"
        Me.CheckBoxIsDisplay.TabStop = False
        Me.CheckBoxIsDisplay.UseVisualStyleBackColor = True
        '
        'LabelTarget
        '
        resources.ApplyResources(Me.LabelTarget, "LabelTarget")
        Me.LabelTarget.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelTarget.Name = "LabelTarget"
        '
        'HasCheckFuctionPanelName
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextBoxName)
        Me.Controls.Add(Me.CheckBoxIsDisplay)
        Me.Controls.Add(Me.LabelTarget)
        Me.Name = "HasCheckFuctionPanelName"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxName As TextBox
    Friend WithEvents CheckBoxIsDisplay As CheckBox
    Friend WithEvents LabelTarget As Label
End Class
End Namespace
