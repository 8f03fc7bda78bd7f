Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelOn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOn))
        Me.GrpOn = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbExc9 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbExc8 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbExc5 = New System.Windows.Forms.ComboBox()
        Me.cmbExc2 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbExc7 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbExc0 = New System.Windows.Forms.ComboBox()
        Me.cmbExc4 = New System.Windows.Forms.ComboBox()
        Me.cmbExc1 = New System.Windows.Forms.ComboBox()
        Me.cmbExc6 = New System.Windows.Forms.ComboBox()
        Me.cmbExc3 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GrpOn.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpOn
        '
        resources.ApplyResources(Me.GrpOn, "GrpOn")
        Me.GrpOn.Controls.Add(Me.Label1)
        Me.GrpOn.Controls.Add(Me.cmbExc9)
        Me.GrpOn.Controls.Add(Me.Label12)
        Me.GrpOn.Controls.Add(Me.cmbExc8)
        Me.GrpOn.Controls.Add(Me.Label15)
        Me.GrpOn.Controls.Add(Me.Label16)
        Me.GrpOn.Controls.Add(Me.cmbExc5)
        Me.GrpOn.Controls.Add(Me.cmbExc2)
        Me.GrpOn.Controls.Add(Me.Label11)
        Me.GrpOn.Controls.Add(Me.cmbExc7)
        Me.GrpOn.Controls.Add(Me.Label10)
        Me.GrpOn.Controls.Add(Me.Label9)
        Me.GrpOn.Controls.Add(Me.Label8)
        Me.GrpOn.Controls.Add(Me.Label7)
        Me.GrpOn.Controls.Add(Me.cmbExc0)
        Me.GrpOn.Controls.Add(Me.cmbExc4)
        Me.GrpOn.Controls.Add(Me.cmbExc1)
        Me.GrpOn.Controls.Add(Me.cmbExc6)
        Me.GrpOn.Controls.Add(Me.cmbExc3)
        Me.GrpOn.Controls.Add(Me.Label4)
        Me.GrpOn.Name = "GrpOn"
        Me.GrpOn.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbExc9
        '
        resources.ApplyResources(Me.cmbExc9, "cmbExc9")
        Me.cmbExc9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc9.FormattingEnabled = True
        Me.cmbExc9.Items.AddRange(New Object() {resources.GetString("cmbExc9.Items"), resources.GetString("cmbExc9.Items1"), resources.GetString("cmbExc9.Items2")})
        Me.cmbExc9.Name = "cmbExc9"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'cmbExc8
        '
        resources.ApplyResources(Me.cmbExc8, "cmbExc8")
        Me.cmbExc8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc8.FormattingEnabled = True
        Me.cmbExc8.Items.AddRange(New Object() {resources.GetString("cmbExc8.Items"), resources.GetString("cmbExc8.Items1"), resources.GetString("cmbExc8.Items2")})
        Me.cmbExc8.Name = "cmbExc8"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'cmbExc5
        '
        resources.ApplyResources(Me.cmbExc5, "cmbExc5")
        Me.cmbExc5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc5.FormattingEnabled = True
        Me.cmbExc5.Items.AddRange(New Object() {resources.GetString("cmbExc5.Items"), resources.GetString("cmbExc5.Items1"), resources.GetString("cmbExc5.Items2")})
        Me.cmbExc5.Name = "cmbExc5"
        '
        'cmbExc2
        '
        resources.ApplyResources(Me.cmbExc2, "cmbExc2")
        Me.cmbExc2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc2.FormattingEnabled = True
        Me.cmbExc2.Items.AddRange(New Object() {resources.GetString("cmbExc2.Items"), resources.GetString("cmbExc2.Items1"), resources.GetString("cmbExc2.Items2")})
        Me.cmbExc2.Name = "cmbExc2"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'cmbExc7
        '
        resources.ApplyResources(Me.cmbExc7, "cmbExc7")
        Me.cmbExc7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc7.FormattingEnabled = True
        Me.cmbExc7.Items.AddRange(New Object() {resources.GetString("cmbExc7.Items"), resources.GetString("cmbExc7.Items1"), resources.GetString("cmbExc7.Items2")})
        Me.cmbExc7.Name = "cmbExc7"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'cmbExc0
        '
        resources.ApplyResources(Me.cmbExc0, "cmbExc0")
        Me.cmbExc0.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("cmbExc0.AutoCompleteCustomSource"), resources.GetString("cmbExc0.AutoCompleteCustomSource1"), resources.GetString("cmbExc0.AutoCompleteCustomSource2")})
        Me.cmbExc0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc0.FormattingEnabled = True
        Me.cmbExc0.Items.AddRange(New Object() {resources.GetString("cmbExc0.Items"), resources.GetString("cmbExc0.Items1"), resources.GetString("cmbExc0.Items2")})
        Me.cmbExc0.Name = "cmbExc0"
        '
        'cmbExc4
        '
        resources.ApplyResources(Me.cmbExc4, "cmbExc4")
        Me.cmbExc4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc4.FormattingEnabled = True
        Me.cmbExc4.Items.AddRange(New Object() {resources.GetString("cmbExc4.Items"), resources.GetString("cmbExc4.Items1"), resources.GetString("cmbExc4.Items2")})
        Me.cmbExc4.Name = "cmbExc4"
        '
        'cmbExc1
        '
        resources.ApplyResources(Me.cmbExc1, "cmbExc1")
        Me.cmbExc1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc1.FormattingEnabled = True
        Me.cmbExc1.Items.AddRange(New Object() {resources.GetString("cmbExc1.Items"), resources.GetString("cmbExc1.Items1"), resources.GetString("cmbExc1.Items2")})
        Me.cmbExc1.Name = "cmbExc1"
        '
        'cmbExc6
        '
        resources.ApplyResources(Me.cmbExc6, "cmbExc6")
        Me.cmbExc6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc6.FormattingEnabled = True
        Me.cmbExc6.Items.AddRange(New Object() {resources.GetString("cmbExc6.Items"), resources.GetString("cmbExc6.Items1"), resources.GetString("cmbExc6.Items2")})
        Me.cmbExc6.Name = "cmbExc6"
        '
        'cmbExc3
        '
        resources.ApplyResources(Me.cmbExc3, "cmbExc3")
        Me.cmbExc3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExc3.FormattingEnabled = True
        Me.cmbExc3.Items.AddRange(New Object() {resources.GetString("cmbExc3.Items"), resources.GetString("cmbExc3.Items1"), resources.GetString("cmbExc3.Items2")})
        Me.cmbExc3.Name = "cmbExc3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'PanelOn
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GrpOn)
        Me.Name = "PanelOn"
        Me.GrpOn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpOn As Windows.Forms.GroupBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents cmbExc9 As Windows.Forms.ComboBox
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents cmbExc8 As Windows.Forms.ComboBox
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents cmbExc5 As Windows.Forms.ComboBox
    Friend WithEvents cmbExc2 As Windows.Forms.ComboBox
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents cmbExc7 As Windows.Forms.ComboBox
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents cmbExc0 As Windows.Forms.ComboBox
    Friend WithEvents cmbExc4 As Windows.Forms.ComboBox
    Friend WithEvents cmbExc1 As Windows.Forms.ComboBox
    Friend WithEvents cmbExc6 As Windows.Forms.ComboBox
    Friend WithEvents cmbExc3 As Windows.Forms.ComboBox
    Friend WithEvents Label4 As Windows.Forms.Label
End Class
End Namespace
