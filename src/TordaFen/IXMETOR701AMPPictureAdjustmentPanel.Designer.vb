Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPPictureAdjustmentPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPPictureAdjustmentPanel))
        Me.tabPinP = New System.Windows.Forms.TabControl()
        Me.TabMain = New System.Windows.Forms.TabPage()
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
        Me.TabSub = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numOutputGamma2 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnEffect2 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numBrightness2 = New System.Windows.Forms.NumericUpDown()
        Me.numContrastG2 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numContrastR2 = New System.Windows.Forms.NumericUpDown()
        Me.numContrastB2 = New System.Windows.Forms.NumericUpDown()
        Me.tabPinP.SuspendLayout()
        Me.TabMain.SuspendLayout()
        CType(Me.numOutputGamma1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBrightness1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConrastG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContrastR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConrastB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSub.SuspendLayout()
        CType(Me.numOutputGamma2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBrightness2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContrastG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContrastR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContrastB2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabPinP
        '
        Me.tabPinP.Controls.Add(Me.TabMain)
        Me.tabPinP.Controls.Add(Me.TabSub)
        resources.ApplyResources(Me.tabPinP, "tabPinP")
        Me.tabPinP.Name = "tabPinP"
        Me.tabPinP.SelectedIndex = 0
        '
        'TabMain
        '
        Me.TabMain.Controls.Add(Me.lblOutputGamma1)
        Me.TabMain.Controls.Add(Me.numOutputGamma1)
        Me.TabMain.Controls.Add(Me.Label1)
        Me.TabMain.Controls.Add(Me.Label3)
        Me.TabMain.Controls.Add(Me.Label4)
        Me.TabMain.Controls.Add(Me.Label5)
        Me.TabMain.Controls.Add(Me.btnEffect1)
        Me.TabMain.Controls.Add(Me.Label112)
        Me.TabMain.Controls.Add(Me.Label108)
        Me.TabMain.Controls.Add(Me.numBrightness1)
        Me.TabMain.Controls.Add(Me.numConrastG)
        Me.TabMain.Controls.Add(Me.Label111)
        Me.TabMain.Controls.Add(Me.Label109)
        Me.TabMain.Controls.Add(Me.Label110)
        Me.TabMain.Controls.Add(Me.numContrastR1)
        Me.TabMain.Controls.Add(Me.numConrastB)
        resources.ApplyResources(Me.TabMain, "TabMain")
        Me.TabMain.Name = "TabMain"
        Me.TabMain.UseVisualStyleBackColor = True
        '
        'lblOutputGamma1
        '
        resources.ApplyResources(Me.lblOutputGamma1, "lblOutputGamma1")
        Me.lblOutputGamma1.Name = "lblOutputGamma1"
        '
        'numOutputGamma1
        '
        Me.numOutputGamma1.DecimalPlaces = 1
        Me.numOutputGamma1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.numOutputGamma1, "numOutputGamma1")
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
        'TabSub
        '
        Me.TabSub.Controls.Add(Me.Label2)
        Me.TabSub.Controls.Add(Me.numOutputGamma2)
        Me.TabSub.Controls.Add(Me.Label6)
        Me.TabSub.Controls.Add(Me.Label7)
        Me.TabSub.Controls.Add(Me.Label8)
        Me.TabSub.Controls.Add(Me.Label9)
        Me.TabSub.Controls.Add(Me.btnEffect2)
        Me.TabSub.Controls.Add(Me.Label10)
        Me.TabSub.Controls.Add(Me.Label11)
        Me.TabSub.Controls.Add(Me.numBrightness2)
        Me.TabSub.Controls.Add(Me.numContrastG2)
        Me.TabSub.Controls.Add(Me.Label12)
        Me.TabSub.Controls.Add(Me.Label13)
        Me.TabSub.Controls.Add(Me.Label14)
        Me.TabSub.Controls.Add(Me.numContrastR2)
        Me.TabSub.Controls.Add(Me.numContrastB2)
        resources.ApplyResources(Me.TabSub, "TabSub")
        Me.TabSub.Name = "TabSub"
        Me.TabSub.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'numOutputGamma2
        '
        Me.numOutputGamma2.DecimalPlaces = 1
        Me.numOutputGamma2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.numOutputGamma2, "numOutputGamma2")
        Me.numOutputGamma2.Maximum = New Decimal(New Integer() {30, 0, 0, 65536})
        Me.numOutputGamma2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numOutputGamma2.Name = "numOutputGamma2"
        Me.numOutputGamma2.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'btnEffect2
        '
        resources.ApplyResources(Me.btnEffect2, "btnEffect2")
        Me.btnEffect2.Name = "btnEffect2"
        Me.btnEffect2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'numBrightness2
        '
        resources.ApplyResources(Me.numBrightness2, "numBrightness2")
        Me.numBrightness2.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBrightness2.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBrightness2.Name = "numBrightness2"
        Me.numBrightness2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContrastG2
        '
        resources.ApplyResources(Me.numContrastG2, "numContrastG2")
        Me.numContrastG2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContrastG2.Name = "numContrastG2"
        Me.numContrastG2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'numContrastR2
        '
        resources.ApplyResources(Me.numContrastR2, "numContrastR2")
        Me.numContrastR2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContrastR2.Name = "numContrastR2"
        Me.numContrastR2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContrastB2
        '
        resources.ApplyResources(Me.numContrastB2, "numContrastB2")
        Me.numContrastB2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContrastB2.Name = "numContrastB2"
        Me.numContrastB2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'IXMETOR701AMPPictureAdjustmentPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabPinP)
        Me.Name = "IXMETOR701AMPPictureAdjustmentPanel"
        Me.tabPinP.ResumeLayout(false)
        Me.TabMain.ResumeLayout(false)
        Me.TabMain.PerformLayout
        CType(Me.numOutputGamma1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.numBrightness1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.numConrastG,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.numContrastR1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.numConrastB,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabSub.ResumeLayout(false)
        Me.TabSub.PerformLayout
        CType(Me.numOutputGamma2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.numBrightness2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.numContrastG2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.numContrastR2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.numContrastB2,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents tabPinP As TabControl
    Friend WithEvents TabMain As System.Windows.Forms.TabPage
    Friend WithEvents TabSub As System.Windows.Forms.TabPage
    Friend WithEvents lblOutputGamma1 As System.Windows.Forms.Label
    Friend WithEvents numOutputGamma1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnEffect1 As System.Windows.Forms.Button
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents numBrightness1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numConrastG As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents numContrastR1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numConrastB As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numOutputGamma2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnEffect2 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numBrightness2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContrastG2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents numContrastR2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContrastB2 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
