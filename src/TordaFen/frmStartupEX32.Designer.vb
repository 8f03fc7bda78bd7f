Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmStartupEX32
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartupEX32))
        Me.LabelCrossPoint = New System.Windows.Forms.Label()
        Me.numCrossPoint = New System.Windows.Forms.NumericUpDown()
        Me.RadioCrossPoint = New System.Windows.Forms.RadioButton()
        Me.LabelPreset = New System.Windows.Forms.Label()
        Me.numPreset = New System.Windows.Forms.NumericUpDown()
        Me.RadioPreset = New System.Windows.Forms.RadioButton()
        Me.RadioOff = New System.Windows.Forms.RadioButton()
        Me.RadioLast = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.numCrossPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPreset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelCrossPoint
        '
        resources.ApplyResources(Me.LabelCrossPoint, "LabelCrossPoint")
        Me.LabelCrossPoint.Name = "LabelCrossPoint"
        '
        'numCrossPoint
        '
        resources.ApplyResources(Me.numCrossPoint, "numCrossPoint")
        Me.numCrossPoint.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numCrossPoint.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCrossPoint.Name = "numCrossPoint"
        Me.numCrossPoint.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadioCrossPoint
        '
        resources.ApplyResources(Me.RadioCrossPoint, "RadioCrossPoint")
        Me.RadioCrossPoint.Name = "RadioCrossPoint"
        Me.RadioCrossPoint.UseVisualStyleBackColor = True
        '
        'LabelPreset
        '
        resources.ApplyResources(Me.LabelPreset, "LabelPreset")
        Me.LabelPreset.Name = "LabelPreset"
        '
        'numPreset
        '
        resources.ApplyResources(Me.numPreset, "numPreset")
        Me.numPreset.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numPreset.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPreset.Name = "numPreset"
        Me.numPreset.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadioPreset
        '
        resources.ApplyResources(Me.RadioPreset, "RadioPreset")
        Me.RadioPreset.Name = "RadioPreset"
        Me.RadioPreset.TabStop = True
        Me.RadioPreset.UseVisualStyleBackColor = True
        '
        'RadioOff
        '
        resources.ApplyResources(Me.RadioOff, "RadioOff")
        Me.RadioOff.Name = "RadioOff"
        Me.RadioOff.TabStop = True
        Me.RadioOff.UseVisualStyleBackColor = True
        '
        'RadioLast
        '
        resources.ApplyResources(Me.RadioLast, "RadioLast")
        Me.RadioLast.Name = "RadioLast"
        Me.RadioLast.TabStop = True
        Me.RadioLast.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        '
        'frmStartupEX32
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelPreset)
        Me.Controls.Add(Me.numPreset)
        Me.Controls.Add(Me.LabelCrossPoint)
        Me.Controls.Add(Me.RadioPreset)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.numCrossPoint)
        Me.Controls.Add(Me.RadioLast)
        Me.Controls.Add(Me.RadioCrossPoint)
        Me.Controls.Add(Me.RadioOff)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmStartupEX32"
        CType(Me.numCrossPoint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPreset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents numCrossPoint As NumericUpDown
    Friend WithEvents RadioCrossPoint As RadioButton
    Friend WithEvents numPreset As NumericUpDown
    Friend WithEvents RadioPreset As RadioButton
    Friend WithEvents RadioOff As RadioButton
    Friend WithEvents RadioLast As RadioButton
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnOK As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents LabelCrossPoint As Label
    Friend WithEvents LabelPreset As Label
End Class
End Namespace
