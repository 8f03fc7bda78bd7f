Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelOutputTimingCanTestPatternScroll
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOutputTimingCanTestPatternScroll))
        Me.grpTestPatternScroll = New System.Windows.Forms.GroupBox()
        Me.cmbScroll1 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbTestPattern1 = New System.Windows.Forms.ComboBox()
        Me.PanelOutputTiming1 = New TordaFen.PanelOutputTiming()
        Me.grpTestPatternScroll.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTestPatternScroll
        '
        resources.ApplyResources(Me.grpTestPatternScroll, "grpTestPatternScroll")
        Me.grpTestPatternScroll.Controls.Add(Me.cmbScroll1)
        Me.grpTestPatternScroll.Controls.Add(Me.Label12)
        Me.grpTestPatternScroll.Controls.Add(Me.cmbTestPattern1)
        Me.grpTestPatternScroll.Name = "grpTestPatternScroll"
        Me.grpTestPatternScroll.TabStop = False
        '
        'cmbScroll1
        '
        resources.ApplyResources(Me.cmbScroll1, "cmbScroll1")
        Me.cmbScroll1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScroll1.FormattingEnabled = True
        Me.cmbScroll1.Items.AddRange(New Object() {resources.GetString("cmbScroll1.Items"), resources.GetString("cmbScroll1.Items1"), resources.GetString("cmbScroll1.Items2"), resources.GetString("cmbScroll1.Items3"), resources.GetString("cmbScroll1.Items4"), resources.GetString("cmbScroll1.Items5"), resources.GetString("cmbScroll1.Items6"), resources.GetString("cmbScroll1.Items7"), resources.GetString("cmbScroll1.Items8"), resources.GetString("cmbScroll1.Items9"), resources.GetString("cmbScroll1.Items10")})
        Me.cmbScroll1.Name = "cmbScroll1"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'cmbTestPattern1
        '
        resources.ApplyResources(Me.cmbTestPattern1, "cmbTestPattern1")
        Me.cmbTestPattern1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTestPattern1.FormattingEnabled = True
        Me.cmbTestPattern1.Items.AddRange(New Object() {resources.GetString("cmbTestPattern1.Items"), resources.GetString("cmbTestPattern1.Items1"), resources.GetString("cmbTestPattern1.Items2"), resources.GetString("cmbTestPattern1.Items3"), resources.GetString("cmbTestPattern1.Items4"), resources.GetString("cmbTestPattern1.Items5"), resources.GetString("cmbTestPattern1.Items6"), resources.GetString("cmbTestPattern1.Items7"), resources.GetString("cmbTestPattern1.Items8"), resources.GetString("cmbTestPattern1.Items9"), resources.GetString("cmbTestPattern1.Items10"), resources.GetString("cmbTestPattern1.Items11"), resources.GetString("cmbTestPattern1.Items12"), resources.GetString("cmbTestPattern1.Items13"), resources.GetString("cmbTestPattern1.Items14"), resources.GetString("cmbTestPattern1.Items15"), resources.GetString("cmbTestPattern1.Items16"), resources.GetString("cmbTestPattern1.Items17")})
        Me.cmbTestPattern1.Name = "cmbTestPattern1"
        '
        'PanelOutputTiming1
        '
        resources.ApplyResources(Me.PanelOutputTiming1, "PanelOutputTiming1")
        Me.PanelOutputTiming1.Name = "PanelOutputTiming1"
        '
        'PanelOutputTimingCanTestPatternScroll
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Controls.Add(Me.grpTestPatternScroll)
        Me.Controls.Add(Me.PanelOutputTiming1)
        Me.Name = "PanelOutputTimingCanTestPatternScroll"
        Me.grpTestPatternScroll.ResumeLayout(False)
        Me.grpTestPatternScroll.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpTestPatternScroll As GroupBox
    Friend WithEvents cmbScroll1 As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cmbTestPattern1 As ComboBox
    Friend WithEvents PanelOutputTiming1 As PanelOutputTiming
End Class
End Namespace
