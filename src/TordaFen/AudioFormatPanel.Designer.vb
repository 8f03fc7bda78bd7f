Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AudioFormatPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AudioFormatPanel))
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cmbFreq7 = New System.Windows.Forms.ComboBox()
        Me.cmbFreq6 = New System.Windows.Forms.ComboBox()
        Me.cmbFreq5 = New System.Windows.Forms.ComboBox()
        Me.cmbFreq4 = New System.Windows.Forms.ComboBox()
        Me.cmbFreq3 = New System.Windows.Forms.ComboBox()
        Me.cmbFreq2 = New System.Windows.Forms.ComboBox()
        Me.cmbFreq1 = New System.Windows.Forms.ComboBox()
        Me.btnRegAudio1 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cmbFreq7)
        Me.GroupBox10.Controls.Add(Me.cmbFreq6)
        Me.GroupBox10.Controls.Add(Me.cmbFreq5)
        Me.GroupBox10.Controls.Add(Me.cmbFreq4)
        Me.GroupBox10.Controls.Add(Me.cmbFreq3)
        Me.GroupBox10.Controls.Add(Me.cmbFreq2)
        Me.GroupBox10.Controls.Add(Me.cmbFreq1)
        Me.GroupBox10.Controls.Add(Me.btnRegAudio1)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.Label37)
        Me.GroupBox10.Controls.Add(Me.Label197)
        Me.GroupBox10.Controls.Add(Me.Label198)
        Me.GroupBox10.Controls.Add(Me.Label199)
        Me.GroupBox10.Controls.Add(Me.Label200)
        Me.GroupBox10.Controls.Add(Me.Label201)
        Me.GroupBox10.Controls.Add(Me.Label202)
        Me.GroupBox10.Controls.Add(Me.Label203)
        Me.GroupBox10.Controls.Add(Me.Label204)
        Me.GroupBox10.Controls.Add(Me.Label205)
        Me.GroupBox10.Controls.Add(Me.Label206)
        Me.GroupBox10.Controls.Add(Me.Label207)
        Me.GroupBox10.Controls.Add(Me.Label208)
        Me.GroupBox10.Controls.Add(Me.Label209)
        Me.GroupBox10.Controls.Add(Me.Label210)
        Me.GroupBox10.Controls.Add(Me.Label211)
        Me.GroupBox10.Controls.Add(Me.Label212)
        Me.GroupBox10.Controls.Add(Me.Label213)
        Me.GroupBox10.Controls.Add(Me.Label214)
        Me.GroupBox10.Controls.Add(Me.Label215)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'cmbFreq7
        '
        Me.cmbFreq7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq7, "cmbFreq7")
        Me.cmbFreq7.FormattingEnabled = True
        Me.cmbFreq7.Items.AddRange(New Object() {resources.GetString("cmbFreq7.Items"), resources.GetString("cmbFreq7.Items1"), resources.GetString("cmbFreq7.Items2"), resources.GetString("cmbFreq7.Items3"), resources.GetString("cmbFreq7.Items4"), resources.GetString("cmbFreq7.Items5"), resources.GetString("cmbFreq7.Items6")})
        Me.cmbFreq7.Name = "cmbFreq7"
        '
        'cmbFreq6
        '
        Me.cmbFreq6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq6, "cmbFreq6")
        Me.cmbFreq6.FormattingEnabled = True
        Me.cmbFreq6.Items.AddRange(New Object() {resources.GetString("cmbFreq6.Items"), resources.GetString("cmbFreq6.Items1"), resources.GetString("cmbFreq6.Items2"), resources.GetString("cmbFreq6.Items3"), resources.GetString("cmbFreq6.Items4"), resources.GetString("cmbFreq6.Items5"), resources.GetString("cmbFreq6.Items6")})
        Me.cmbFreq6.Name = "cmbFreq6"
        '
        'cmbFreq5
        '
        Me.cmbFreq5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq5, "cmbFreq5")
        Me.cmbFreq5.FormattingEnabled = True
        Me.cmbFreq5.Items.AddRange(New Object() {resources.GetString("cmbFreq5.Items"), resources.GetString("cmbFreq5.Items1"), resources.GetString("cmbFreq5.Items2"), resources.GetString("cmbFreq5.Items3"), resources.GetString("cmbFreq5.Items4")})
        Me.cmbFreq5.Name = "cmbFreq5"
        '
        'cmbFreq4
        '
        Me.cmbFreq4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq4, "cmbFreq4")
        Me.cmbFreq4.FormattingEnabled = True
        Me.cmbFreq4.Items.AddRange(New Object() {resources.GetString("cmbFreq4.Items"), resources.GetString("cmbFreq4.Items1"), resources.GetString("cmbFreq4.Items2"), resources.GetString("cmbFreq4.Items3")})
        Me.cmbFreq4.Name = "cmbFreq4"
        '
        'cmbFreq3
        '
        Me.cmbFreq3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq3, "cmbFreq3")
        Me.cmbFreq3.FormattingEnabled = True
        Me.cmbFreq3.Items.AddRange(New Object() {resources.GetString("cmbFreq3.Items"), resources.GetString("cmbFreq3.Items1"), resources.GetString("cmbFreq3.Items2"), resources.GetString("cmbFreq3.Items3"), resources.GetString("cmbFreq3.Items4"), resources.GetString("cmbFreq3.Items5")})
        Me.cmbFreq3.Name = "cmbFreq3"
        '
        'cmbFreq2
        '
        Me.cmbFreq2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq2, "cmbFreq2")
        Me.cmbFreq2.FormattingEnabled = True
        Me.cmbFreq2.Items.AddRange(New Object() {resources.GetString("cmbFreq2.Items"), resources.GetString("cmbFreq2.Items1"), resources.GetString("cmbFreq2.Items2"), resources.GetString("cmbFreq2.Items3")})
        Me.cmbFreq2.Name = "cmbFreq2"
        '
        'cmbFreq1
        '
        Me.cmbFreq1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFreq1, "cmbFreq1")
        Me.cmbFreq1.FormattingEnabled = True
        Me.cmbFreq1.Items.AddRange(New Object() {resources.GetString("cmbFreq1.Items"), resources.GetString("cmbFreq1.Items1"), resources.GetString("cmbFreq1.Items2"), resources.GetString("cmbFreq1.Items3"), resources.GetString("cmbFreq1.Items4"), resources.GetString("cmbFreq1.Items5"), resources.GetString("cmbFreq1.Items6")})
        Me.cmbFreq1.Name = "cmbFreq1"
        '
        'btnRegAudio1
        '
        resources.ApplyResources(Me.btnRegAudio1, "btnRegAudio1")
        Me.btnRegAudio1.Name = "btnRegAudio1"
        Me.btnRegAudio1.UseVisualStyleBackColor = True
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'Label197
        '
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.Name = "Label197"
        '
        'Label198
        '
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.Name = "Label198"
        '
        'Label199
        '
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.Name = "Label199"
        '
        'Label200
        '
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.Name = "Label200"
        '
        'Label201
        '
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.Name = "Label201"
        '
        'Label202
        '
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.Name = "Label202"
        '
        'Label203
        '
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.Name = "Label203"
        '
        'Label204
        '
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.Name = "Label204"
        '
        'Label205
        '
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.Name = "Label205"
        '
        'Label206
        '
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.Name = "Label206"
        '
        'Label207
        '
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.Name = "Label207"
        '
        'Label208
        '
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.Name = "Label208"
        '
        'Label209
        '
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.Name = "Label209"
        '
        'Label210
        '
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.Name = "Label210"
        '
        'Label211
        '
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.Name = "Label211"
        '
        'Label212
        '
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.Name = "Label212"
        '
        'Label213
        '
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.Name = "Label213"
        '
        'Label214
        '
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.Name = "Label214"
        '
        'Label215
        '
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.Name = "Label215"
        '
        'AudioFormatPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox10)
        Me.Name = "AudioFormatPanel"
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents cmbFreq7 As ComboBox
    Friend WithEvents cmbFreq6 As ComboBox
    Friend WithEvents cmbFreq5 As ComboBox
    Friend WithEvents cmbFreq4 As ComboBox
    Friend WithEvents cmbFreq3 As ComboBox
    Friend WithEvents cmbFreq2 As ComboBox
    Friend WithEvents cmbFreq1 As ComboBox
    Friend WithEvents btnRegAudio1 As Button
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label197 As Label
    Friend WithEvents Label198 As Label
    Friend WithEvents Label199 As Label
    Friend WithEvents Label200 As Label
    Friend WithEvents Label201 As Label
    Friend WithEvents Label202 As Label
    Friend WithEvents Label203 As Label
    Friend WithEvents Label204 As Label
    Friend WithEvents Label205 As Label
    Friend WithEvents Label206 As Label
    Friend WithEvents Label207 As Label
    Friend WithEvents Label208 As Label
    Friend WithEvents Label209 As Label
    Friend WithEvents Label210 As Label
    Friend WithEvents Label211 As Label
    Friend WithEvents Label212 As Label
    Friend WithEvents Label213 As Label
    Friend WithEvents Label214 As Label
    Friend WithEvents Label215 As Label
End Class
End Namespace
