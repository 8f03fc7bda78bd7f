Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtransmissionmode
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtransmissionmode))
        Me.grpRS = New System.Windows.Forms.GroupBox()
        Me.grdTransmission = New TordaFen.UserDatagridview()
        Me.LabelTransmissionCritical = New System.Windows.Forms.Label()
        Me.grpTransmissionMode = New System.Windows.Forms.GroupBox()
        Me.RadioTrandmissionMode = New System.Windows.Forms.RadioButton()
        Me.RadioNormalMode = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFCancel2 = New System.Windows.Forms.Button()
        Me.btnFOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.OUT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpRS.SuspendLayout()
        CType(Me.grdTransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTransmissionMode.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpRS
        '
        resources.ApplyResources(Me.grpRS, "grpRS")
        Me.grpRS.Controls.Add(Me.grdTransmission)
        Me.grpRS.Controls.Add(Me.LabelTransmissionCritical)
        Me.grpRS.Controls.Add(Me.grpTransmissionMode)
        Me.grpRS.Name = "grpRS"
        Me.grpRS.TabStop = False
        '
        'grdTransmission
        '
        resources.ApplyResources(Me.grdTransmission, "grdTransmission")
        Me.grdTransmission.AllowUserToAddRows = False
        Me.grdTransmission.AllowUserToDeleteRows = False
        Me.grdTransmission.AllowUserToResizeColumns = False
        Me.grdTransmission.AllowUserToResizeRows = False
        Me.grdTransmission.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransmission.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OUT})
        Me.grdTransmission.Name = "grdTransmission"
        Me.grdTransmission.RowHeadersVisible = False
        Me.grdTransmission.RowTemplate.Height = 21
        '
        'LabelTransmissionCritical
        '
        resources.ApplyResources(Me.LabelTransmissionCritical, "LabelTransmissionCritical")
        Me.LabelTransmissionCritical.Name = "LabelTransmissionCritical"
        '
        'grpTransmissionMode
        '
        resources.ApplyResources(Me.grpTransmissionMode, "grpTransmissionMode")
        Me.grpTransmissionMode.Controls.Add(Me.RadioTrandmissionMode)
        Me.grpTransmissionMode.Controls.Add(Me.RadioNormalMode)
        Me.grpTransmissionMode.Name = "grpTransmissionMode"
        Me.grpTransmissionMode.TabStop = False
        '
        'RadioTrandmissionMode
        '
        resources.ApplyResources(Me.RadioTrandmissionMode, "RadioTrandmissionMode")
        Me.RadioTrandmissionMode.Name = "RadioTrandmissionMode"
        Me.RadioTrandmissionMode.TabStop = True
        Me.RadioTrandmissionMode.UseVisualStyleBackColor = True
        '
        'RadioNormalMode
        '
        resources.ApplyResources(Me.RadioNormalMode, "RadioNormalMode")
        Me.RadioNormalMode.Name = "RadioNormalMode"
        Me.RadioNormalMode.TabStop = True
        Me.RadioNormalMode.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnFCancel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabStop = True
        '
        'btnFCancel2
        '
        resources.ApplyResources(Me.btnFCancel2, "btnFCancel2")
        Me.btnFCancel2.Name = "btnFCancel2"
        '
        'btnFOK
        '
        resources.ApplyResources(Me.btnFOK, "btnFOK")
        Me.btnFOK.Name = "btnFOK"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'OUT
        '
        resources.ApplyResources(Me.OUT, "OUT")
        Me.OUT.Name = "OUT"
        Me.OUT.ReadOnly = True
        Me.OUT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OUT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmtransmissionmode
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.grpRS)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmtransmissionmode"
        Me.ShowInTaskbar = False
        Me.grpRS.ResumeLayout(False)
        Me.grpRS.PerformLayout()
        CType(Me.grdTransmission, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTransmissionMode.ResumeLayout(False)
        Me.grpTransmissionMode.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpRS As GroupBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnFOK As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents btnFCancel2 As Button
    Friend WithEvents grpTransmissionMode As GroupBox
    Friend WithEvents LabelTransmissionCritical As Label
    Friend WithEvents grdTransmission As UserDatagridview
    Friend WithEvents RadioNormalMode As RadioButton
    Friend WithEvents RadioTrandmissionMode As RadioButton
    Friend WithEvents OUT As DataGridViewTextBoxColumn
End Class
End Namespace
