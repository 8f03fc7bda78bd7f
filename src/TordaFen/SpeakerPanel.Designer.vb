Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpeakerPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SpeakerPanel))
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.pnlSp1 = New System.Windows.Forms.Panel()
        Me.chkSp10 = New System.Windows.Forms.CheckBox()
        Me.chkSp09 = New System.Windows.Forms.CheckBox()
        Me.chkSp08 = New System.Windows.Forms.CheckBox()
        Me.chkSp07 = New System.Windows.Forms.CheckBox()
        Me.chkSp06 = New System.Windows.Forms.CheckBox()
        Me.chkSp05 = New System.Windows.Forms.CheckBox()
        Me.chkSp03 = New System.Windows.Forms.CheckBox()
        Me.chkSp04 = New System.Windows.Forms.CheckBox()
        Me.chkSp02 = New System.Windows.Forms.CheckBox()
        Me.chkSp01 = New System.Windows.Forms.CheckBox()
        Me.chkSp00 = New System.Windows.Forms.CheckBox()
        Me.btnReg = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.numSpeekers = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox7.SuspendLayout()
        Me.pnlSp1.SuspendLayout()
        CType(Me.numSpeekers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.pnlSp1)
        Me.GroupBox7.Controls.Add(Me.btnReg)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.numSpeekers)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'pnlSp1
        '
        resources.ApplyResources(Me.pnlSp1, "pnlSp1")
        Me.pnlSp1.Controls.Add(Me.chkSp10)
        Me.pnlSp1.Controls.Add(Me.chkSp09)
        Me.pnlSp1.Controls.Add(Me.chkSp08)
        Me.pnlSp1.Controls.Add(Me.chkSp07)
        Me.pnlSp1.Controls.Add(Me.chkSp06)
        Me.pnlSp1.Controls.Add(Me.chkSp05)
        Me.pnlSp1.Controls.Add(Me.chkSp03)
        Me.pnlSp1.Controls.Add(Me.chkSp04)
        Me.pnlSp1.Controls.Add(Me.chkSp02)
        Me.pnlSp1.Controls.Add(Me.chkSp01)
        Me.pnlSp1.Controls.Add(Me.chkSp00)
        Me.pnlSp1.Name = "pnlSp1"
        '
        'chkSp10
        '
        resources.ApplyResources(Me.chkSp10, "chkSp10")
        Me.chkSp10.Name = "chkSp10"
        Me.chkSp10.Tag = "1"
        Me.chkSp10.UseVisualStyleBackColor = True
        '
        'chkSp09
        '
        resources.ApplyResources(Me.chkSp09, "chkSp09")
        Me.chkSp09.Name = "chkSp09"
        Me.chkSp09.Tag = "1"
        Me.chkSp09.UseVisualStyleBackColor = True
        '
        'chkSp08
        '
        resources.ApplyResources(Me.chkSp08, "chkSp08")
        Me.chkSp08.Name = "chkSp08"
        Me.chkSp08.Tag = "2"
        Me.chkSp08.UseVisualStyleBackColor = True
        '
        'chkSp07
        '
        resources.ApplyResources(Me.chkSp07, "chkSp07")
        Me.chkSp07.Name = "chkSp07"
        Me.chkSp07.Tag = "2"
        Me.chkSp07.UseVisualStyleBackColor = True
        '
        'chkSp06
        '
        resources.ApplyResources(Me.chkSp06, "chkSp06")
        Me.chkSp06.Name = "chkSp06"
        Me.chkSp06.Tag = "2"
        Me.chkSp06.UseVisualStyleBackColor = True
        '
        'chkSp05
        '
        resources.ApplyResources(Me.chkSp05, "chkSp05")
        Me.chkSp05.Name = "chkSp05"
        Me.chkSp05.Tag = "2"
        Me.chkSp05.UseVisualStyleBackColor = True
        '
        'chkSp03
        '
        resources.ApplyResources(Me.chkSp03, "chkSp03")
        Me.chkSp03.Name = "chkSp03"
        Me.chkSp03.Tag = "2"
        Me.chkSp03.UseVisualStyleBackColor = True
        '
        'chkSp04
        '
        resources.ApplyResources(Me.chkSp04, "chkSp04")
        Me.chkSp04.Name = "chkSp04"
        Me.chkSp04.Tag = "1"
        Me.chkSp04.UseVisualStyleBackColor = True
        '
        'chkSp02
        '
        resources.ApplyResources(Me.chkSp02, "chkSp02")
        Me.chkSp02.Name = "chkSp02"
        Me.chkSp02.Tag = "1"
        Me.chkSp02.UseVisualStyleBackColor = True
        '
        'chkSp01
        '
        resources.ApplyResources(Me.chkSp01, "chkSp01")
        Me.chkSp01.Name = "chkSp01"
        Me.chkSp01.Tag = "1"
        Me.chkSp01.UseVisualStyleBackColor = True
        '
        'chkSp00
        '
        resources.ApplyResources(Me.chkSp00, "chkSp00")
        Me.chkSp00.Name = "chkSp00"
        Me.chkSp00.Tag = "2"
        Me.chkSp00.UseVisualStyleBackColor = True
        '
        'btnReg
        '
        resources.ApplyResources(Me.btnReg, "btnReg")
        Me.btnReg.Name = "btnReg"
        Me.btnReg.UseVisualStyleBackColor = True
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'numSpeekers
        '
        resources.ApplyResources(Me.numSpeekers, "numSpeekers")
        Me.numSpeekers.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numSpeekers.Name = "numSpeekers"
        Me.numSpeekers.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'SpeakerPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox7)
        Me.Name = "SpeakerPanel"
        Me.GroupBox7.ResumeLayout(False)
        Me.pnlSp1.ResumeLayout(False)
        Me.pnlSp1.PerformLayout()
        CType(Me.numSpeekers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlSp1 As System.Windows.Forms.Panel
    Friend WithEvents chkSp10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp05 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp03 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp04 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp02 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp01 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp00 As System.Windows.Forms.CheckBox
    Friend WithEvents btnReg As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents numSpeekers As System.Windows.Forms.NumericUpDown
End Class
End Namespace
