Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelRSCommunication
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelRSCommunication))
        Me.cmbStopBit = New System.Windows.Forms.ComboBox()
        Me.cmbParity = New System.Windows.Forms.ComboBox()
        Me.cmbDataBit = New System.Windows.Forms.ComboBox()
        Me.cmbBps = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cmbRS_Func = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblFunctionRS1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbStopBit
        '
        resources.ApplyResources(Me.cmbStopBit, "cmbStopBit")
        Me.cmbStopBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBit.FormattingEnabled = True
        Me.cmbStopBit.Items.AddRange(New Object() {resources.GetString("cmbStopBit.Items"), resources.GetString("cmbStopBit.Items1")})
        Me.cmbStopBit.Name = "cmbStopBit"
        '
        'cmbParity
        '
        resources.ApplyResources(Me.cmbParity, "cmbParity")
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.FormattingEnabled = True
        Me.cmbParity.Items.AddRange(New Object() {resources.GetString("cmbParity.Items"), resources.GetString("cmbParity.Items1"), resources.GetString("cmbParity.Items2")})
        Me.cmbParity.Name = "cmbParity"
        '
        'cmbDataBit
        '
        resources.ApplyResources(Me.cmbDataBit, "cmbDataBit")
        Me.cmbDataBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataBit.FormattingEnabled = True
        Me.cmbDataBit.Items.AddRange(New Object() {resources.GetString("cmbDataBit.Items"), resources.GetString("cmbDataBit.Items1")})
        Me.cmbDataBit.Name = "cmbDataBit"
        '
        'cmbBps
        '
        resources.ApplyResources(Me.cmbBps, "cmbBps")
        Me.cmbBps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBps.FormattingEnabled = True
        Me.cmbBps.Items.AddRange(New Object() {resources.GetString("cmbBps.Items"), resources.GetString("cmbBps.Items1"), resources.GetString("cmbBps.Items2"), resources.GetString("cmbBps.Items3")})
        Me.cmbBps.Name = "cmbBps"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label55.Name = "Label55"
        '
        'cmbRS_Func
        '
        resources.ApplyResources(Me.cmbRS_Func, "cmbRS_Func")
        Me.cmbRS_Func.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRS_Func.FormattingEnabled = True
        Me.cmbRS_Func.Items.AddRange(New Object() {resources.GetString("cmbRS_Func.Items"), resources.GetString("cmbRS_Func.Items1")})
        Me.cmbRS_Func.Name = "cmbRS_Func"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'lblFunctionRS1
        '
        resources.ApplyResources(Me.lblFunctionRS1, "lblFunctionRS1")
        Me.lblFunctionRS1.Name = "lblFunctionRS1"
        '
        'PanelRSCommunication
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Controls.Add(Me.cmbStopBit)
        Me.Controls.Add(Me.cmbParity)
        Me.Controls.Add(Me.cmbDataBit)
        Me.Controls.Add(Me.cmbBps)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.cmbRS_Func)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.lblFunctionRS1)
        Me.Name = "PanelRSCommunication"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbStopBit As ComboBox
    Friend WithEvents cmbParity As ComboBox
    Friend WithEvents cmbDataBit As ComboBox
    Friend WithEvents cmbBps As ComboBox
    Friend WithEvents Label55 As Label
    Friend WithEvents cmbRS_Func As ComboBox
    Friend WithEvents Label53 As Label
    Friend WithEvents lblFunctionRS1 As Label
End Class
End Namespace
