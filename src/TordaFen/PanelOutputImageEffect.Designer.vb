Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelOutputImageEffect
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하여 수정하십시오. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOutputImageEffect))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnEffect = New System.Windows.Forms.Button()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.numBri = New System.Windows.Forms.NumericUpDown()
        Me.numConG = New System.Windows.Forms.NumericUpDown()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.numConR = New System.Windows.Forms.NumericUpDown()
        Me.numConB = New System.Windows.Forms.NumericUpDown()
        CType(Me.numBri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'btnEffect
        '
        resources.ApplyResources(Me.btnEffect, "btnEffect")
        Me.btnEffect.Name = "btnEffect"
        Me.btnEffect.UseVisualStyleBackColor = True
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
        'numBri
        '
        resources.ApplyResources(Me.numBri, "numBri")
        Me.numBri.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBri.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBri.Name = "numBri"
        Me.numBri.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numConG
        '
        resources.ApplyResources(Me.numConG, "numConG")
        Me.numConG.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConG.Name = "numConG"
        Me.numConG.Value = New Decimal(New Integer() {100, 0, 0, 0})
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
        'numConR
        '
        resources.ApplyResources(Me.numConR, "numConR")
        Me.numConR.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConR.Name = "numConR"
        Me.numConR.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numConB
        '
        resources.ApplyResources(Me.numConB, "numConB")
        Me.numConB.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numConB.Name = "numConB"
        Me.numConB.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'PanelOutputImageEffect
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnEffect)
        Me.Controls.Add(Me.Label112)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.numBri)
        Me.Controls.Add(Me.numConG)
        Me.Controls.Add(Me.Label111)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.Label110)
        Me.Controls.Add(Me.numConR)
        Me.Controls.Add(Me.numConB)
        Me.Name = "PanelOutputImageEffect"
        CType(Me.numBri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnEffect As Button
    Friend WithEvents Label112 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents numBri As NumericUpDown
    Friend WithEvents numConG As NumericUpDown
    Friend WithEvents Label111 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents numConR As NumericUpDown
    Friend WithEvents numConB As NumericUpDown
End Class
End Namespace
