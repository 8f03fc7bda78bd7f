Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelDataGridOutput
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            If disposing AndAlso ForRefreshTimer IsNot Nothing Then
                ForRefreshTimer.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grdOutput = New System.Windows.Forms.DataGridView()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnPaste = New System.Windows.Forms.Button()
        Me.btnEscape = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        CType(Me.grdOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdOutput
        '
        Me.grdOutput.AllowUserToAddRows = False
        Me.grdOutput.AllowUserToDeleteRows = False
        Me.grdOutput.AllowUserToResizeRows = False
        Me.grdOutput.MultiSelect = False
        Me.grdOutput.ReadOnly = True
        Me.grdOutput.RowHeadersVisible = False
        Me.grdOutput.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOutput.ColumnCount = 13
        Dim headers() As String = {"Output", "Board", "Resolution", "Position", "Size", "Mask", "Test pattern",
                                   "Brightness", "Contrast", "Equalizer", "Output mode", "HDCP", "Deep color"}
        For i As Integer = 0 To 12
            Me.grdOutput.Columns(i).HeaderText = headers(i)
            Me.grdOutput.Columns(i).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Next
        Me.grdOutput.Columns(0).Frozen = True
        Me.grdOutput.Columns(1).Frozen = True
        Me.grdOutput.Location = New System.Drawing.Point(0, 0)
        Me.grdOutput.Name = "grdOutput"
        Me.grdOutput.Size = New System.Drawing.Size(760, 520)
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(0, 528)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(90, 25)
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnPaste
        '
        Me.btnPaste.Location = New System.Drawing.Point(96, 528)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(90, 25)
        Me.btnPaste.Text = "Paste"
        Me.btnPaste.UseVisualStyleBackColor = True
        '
        'btnEscape
        '
        Me.btnEscape.Location = New System.Drawing.Point(192, 528)
        Me.btnEscape.Name = "btnEscape"
        Me.btnEscape.Size = New System.Drawing.Size(90, 25)
        Me.btnEscape.Text = "Cancel"
        Me.btnEscape.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(288, 528)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(90, 25)
        Me.btnDelete.Text = "Clear"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'PanelDataGridOutput
        '
        Me.Controls.Add(Me.grdOutput)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnPaste)
        Me.Controls.Add(Me.btnEscape)
        Me.Controls.Add(Me.btnDelete)
        Me.Name = "PanelDataGridOutput"
        Me.Size = New System.Drawing.Size(760, 556)
        CType(Me.grdOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdOutput As System.Windows.Forms.DataGridView
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnPaste As System.Windows.Forms.Button
    Friend WithEvents btnEscape As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
End Class
End Namespace
