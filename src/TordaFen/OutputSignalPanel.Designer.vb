Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputSignalPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutputSignalPanel))
        Me.lblSample = New System.Windows.Forms.Label()
        Me.cmbOutputConnector = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbAudio = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lblSample
        '
        resources.ApplyResources(Me.lblSample, "lblSample")
        Me.lblSample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSample.Name = "lblSample"
        '
        'cmbOutputConnector
        '
        resources.ApplyResources(Me.cmbOutputConnector, "cmbOutputConnector")
        Me.cmbOutputConnector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputConnector.FormattingEnabled = True
        Me.cmbOutputConnector.Items.AddRange(New Object() {resources.GetString("cmbOutputConnector.Items"), resources.GetString("cmbOutputConnector.Items1"), resources.GetString("cmbOutputConnector.Items2")})
        Me.cmbOutputConnector.Name = "cmbOutputConnector"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'cmbAudio
        '
        resources.ApplyResources(Me.cmbAudio, "cmbAudio")
        Me.cmbAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAudio.FormattingEnabled = True
        Me.cmbAudio.Items.AddRange(New Object() {resources.GetString("cmbAudio.Items"), resources.GetString("cmbAudio.Items1")})
        Me.cmbAudio.Name = "cmbAudio"
        '
        'OutputSignalPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbAudio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblSample)
        Me.Controls.Add(Me.cmbOutputConnector)
        Me.Name = "OutputSignalPanel"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSample As Label
    Friend WithEvents cmbOutputConnector As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbAudio As ComboBox
End Class
End Namespace
