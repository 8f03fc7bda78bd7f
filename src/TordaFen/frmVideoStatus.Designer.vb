Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoStatus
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
        Me.components = New System.ComponentModel.Container()
        Me.grdInput = New System.Windows.Forms.DataGridView()
        Me.grdMonitor = New System.Windows.Forms.DataGridView()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.TimerStatus = New System.Windows.Forms.Timer(Me.components)
        CType(Me.grdInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMonitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdInput
        '
        Me.grdInput.AllowUserToAddRows = False
        Me.grdInput.AllowUserToDeleteRows = False
        Me.grdInput.ReadOnly = True
        Me.grdInput.RowHeadersVisible = False
        Me.grdInput.ColumnCount = 5
        Me.grdInput.Columns(0).HeaderText = "Input"
        Me.grdInput.Columns(1).HeaderText = "Signal"
        Me.grdInput.Columns(2).HeaderText = "Format"
        Me.grdInput.Columns(3).HeaderText = "Audio"
        Me.grdInput.Columns(4).HeaderText = "HDCP"
        Me.grdInput.Location = New System.Drawing.Point(12, 12)
        Me.grdInput.Name = "grdInput"
        Me.grdInput.Size = New System.Drawing.Size(520, 230)
        '
        'grdMonitor
        '
        Me.grdMonitor.AllowUserToAddRows = False
        Me.grdMonitor.AllowUserToDeleteRows = False
        Me.grdMonitor.ReadOnly = True
        Me.grdMonitor.RowHeadersVisible = False
        Me.grdMonitor.ColumnCount = 3
        Me.grdMonitor.Columns(0).HeaderText = "Output"
        Me.grdMonitor.Columns(1).HeaderText = "Monitor"
        Me.grdMonitor.Columns(2).HeaderText = "Status"
        Me.grdMonitor.Location = New System.Drawing.Point(12, 250)
        Me.grdMonitor.Name = "grdMonitor"
        Me.grdMonitor.Size = New System.Drawing.Size(520, 140)
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(12, 400)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(90, 25)
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.ForeColor = System.Drawing.Color.Blue
        Me.lblStatus.Location = New System.Drawing.Point(110, 405)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(320, 16)
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(442, 400)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(90, 25)
        Me.OK_Button.Text = "OK"
        '
        'TimerStatus
        '
        Me.TimerStatus.Interval = 1000
        '
        'frmVideoStatus
        '
        Me.ClientSize = New System.Drawing.Size(544, 437)
        Me.Controls.Add(Me.grdInput)
        Me.Controls.Add(Me.grdMonitor)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoStatus"
        Me.Text = "Signal status"
        CType(Me.grdInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMonitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdInput As System.Windows.Forms.DataGridView
    Friend WithEvents grdMonitor As System.Windows.Forms.DataGridView
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents TimerStatus As System.Windows.Forms.Timer
End Class
End Namespace
