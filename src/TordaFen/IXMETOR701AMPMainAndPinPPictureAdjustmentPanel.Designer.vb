Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IXMETOR701AMPMainAndPinPPictureAdjustmentPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPMainAndPinPPictureAdjustmentPanel))
        Me.lblOutputGamma1 = New System.Windows.Forms.Label()
        Me.numOutputGamma1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnEffect1 = New System.Windows.Forms.Button()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.numBrightness1 = New System.Windows.Forms.NumericUpDown()
        Me.numConrastG = New System.Windows.Forms.NumericUpDown()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.numContrastR1 = New System.Windows.Forms.NumericUpDown()
        Me.numConrastB = New System.Windows.Forms.NumericUpDown()
        CType(Me.numOutputGamma1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBrightness1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConrastG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContrastR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConrastB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOutputGamma1
        '
        resources.ApplyResources(Me.lblOutputGamma1, "lblOutputGamma1")
        Me.lblOutputGamma1.Name = "lblOutputGamma1"
        '
        'numOutputGamma1
        '
        resources.ApplyResources(Me.numOutputGamma1, "numOutputGamma1")
        Me.numOutputGamma1.DecimalPlaces = 1
        Me.numOutputGamma1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numOutputGamma1.Maximum = New Decimal(New Integer() {30, 0, 0, 65536})
        Me.numOutputGamma1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numOutputGamma1.Name = "numOutputGamma1"
        Me.numOutputGamma1.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'btnEffect1
        '
        resources.ApplyResources(Me.btnEffect1, "btnEffect1")
        Me.btnEffect1.Name = "btnEffect1"
        Me.btnEffect1.UseVisualStyleBackColor = True
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.Name = "Label112"
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        '
        'numBrightness1
        '
        resources.ApplyResources(Me.numBrightness1, "numBrightness1")
        Me.numBrightness1.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBrightness1.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBrightness1.Name = "numBrightness1"
        Me.numBrightness1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numConrastG
        '
        resources.ApplyResources(Me.numConrastG, "numConrastG")
        Me.numConrastG.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConrastG.Name = "numConrastG"
        Me.numConrastG.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        '
        'numContrastR1
        '
        resources.ApplyResources(Me.numContrastR1, "numContrastR1")
        Me.numContrastR1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContrastR1.Name = "numContrastR1"
        Me.numContrastR1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numConrastB
        '
        resources.ApplyResources(Me.numConrastB, "numConrastB")
        Me.numConrastB.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConrastB.Name = "numConrastB"
        Me.numConrastB.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'IXMETOR701AMPMainAndPinPPictureAdjustmentPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblOutputGamma1)
        Me.Controls.Add(Me.numOutputGamma1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnEffect1)
        Me.Controls.Add(Me.Label112)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.numBrightness1)
        Me.Controls.Add(Me.numConrastG)
        Me.Controls.Add(Me.Label111)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.Label110)
        Me.Controls.Add(Me.numContrastR1)
        Me.Controls.Add(Me.numConrastB)
        Me.Name = "IXMETOR701AMPMainAndPinPPictureAdjustmentPanel"
        CType(Me.numOutputGamma1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBrightness1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConrastG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContrastR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConrastB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOutputGamma1 As Label
    Friend WithEvents numOutputGamma1 As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnEffect1 As Button
    Friend WithEvents Label112 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents numBrightness1 As NumericUpDown
    Friend WithEvents numConrastG As NumericUpDown
    Friend WithEvents Label111 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents numContrastR1 As NumericUpDown
    Friend WithEvents numConrastB As NumericUpDown
End Class
End Namespace
