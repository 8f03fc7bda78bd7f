Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LEDView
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlLED = New System.Windows.Forms.Panel()
        Me.grdLed = New System.Windows.Forms.DataGridView()
        Me.pnlSwitchingMode = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblOut35 = New System.Windows.Forms.Label()
        Me.lblOut40 = New System.Windows.Forms.Label()
        Me.lblOut60 = New System.Windows.Forms.Label()
        Me.lblOut45 = New System.Windows.Forms.Label()
        Me.lblOut50 = New System.Windows.Forms.Label()
        Me.lblOut55 = New System.Windows.Forms.Label()
        Me.lblIN40 = New System.Windows.Forms.Label()
        Me.lblIN60 = New System.Windows.Forms.Label()
        Me.lblIN55 = New System.Windows.Forms.Label()
        Me.lblIN45 = New System.Windows.Forms.Label()
        Me.lblIN35 = New System.Windows.Forms.Label()
        Me.lblIN50 = New System.Windows.Forms.Label()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.lblIN5 = New System.Windows.Forms.Label()
        Me.lblOut5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblOut25 = New System.Windows.Forms.Label()
        Me.lblIN25 = New System.Windows.Forms.Label()
        Me.lblIN20 = New System.Windows.Forms.Label()
        Me.lblIN10 = New System.Windows.Forms.Label()
        Me.lblOut10 = New System.Windows.Forms.Label()
        Me.lblIN30 = New System.Windows.Forms.Label()
        Me.lblOut30 = New System.Windows.Forms.Label()
        Me.lblIN1 = New System.Windows.Forms.Label()
        Me.lblOut15 = New System.Windows.Forms.Label()
        Me.lblIN15 = New System.Windows.Forms.Label()
        Me.lblOut20 = New System.Windows.Forms.Label()
        Me.Input = New System.Windows.Forms.Label()
        Me.pnlLED.SuspendLayout()
        CType(Me.grdLed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSwitchingMode.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLED
        '
        Me.pnlLED.Controls.Add(Me.grdLed)
        Me.pnlLED.Controls.Add(Me.pnlSwitchingMode)
        Me.pnlLED.Controls.Add(Me.lblOut35)
        Me.pnlLED.Controls.Add(Me.lblOut40)
        Me.pnlLED.Controls.Add(Me.lblOut60)
        Me.pnlLED.Controls.Add(Me.lblOut45)
        Me.pnlLED.Controls.Add(Me.lblOut50)
        Me.pnlLED.Controls.Add(Me.lblOut55)
        Me.pnlLED.Controls.Add(Me.lblIN40)
        Me.pnlLED.Controls.Add(Me.lblIN60)
        Me.pnlLED.Controls.Add(Me.lblIN55)
        Me.pnlLED.Controls.Add(Me.lblIN45)
        Me.pnlLED.Controls.Add(Me.lblIN35)
        Me.pnlLED.Controls.Add(Me.lblIN50)
        Me.pnlLED.Controls.Add(Me.lblOut1)
        Me.pnlLED.Controls.Add(Me.lblIN5)
        Me.pnlLED.Controls.Add(Me.lblOut5)
        Me.pnlLED.Controls.Add(Me.Label2)
        Me.pnlLED.Controls.Add(Me.lblOut25)
        Me.pnlLED.Controls.Add(Me.lblIN25)
        Me.pnlLED.Controls.Add(Me.lblIN20)
        Me.pnlLED.Controls.Add(Me.lblIN10)
        Me.pnlLED.Controls.Add(Me.lblOut10)
        Me.pnlLED.Controls.Add(Me.lblIN30)
        Me.pnlLED.Controls.Add(Me.lblOut30)
        Me.pnlLED.Controls.Add(Me.lblIN1)
        Me.pnlLED.Controls.Add(Me.lblOut15)
        Me.pnlLED.Controls.Add(Me.lblIN15)
        Me.pnlLED.Controls.Add(Me.lblOut20)
        Me.pnlLED.Controls.Add(Me.Input)
        Me.pnlLED.Location = New System.Drawing.Point(-28, 3)
        Me.pnlLED.Name = "pnlLED"
        Me.pnlLED.Size = New System.Drawing.Size(512, 391)
        Me.pnlLED.TabIndex = 145
        '
        'grdLed
        '
        Me.grdLed.AllowUserToAddRows = False
        Me.grdLed.AllowUserToDeleteRows = False
        Me.grdLed.AllowUserToResizeColumns = False
        Me.grdLed.AllowUserToResizeRows = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLed.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grdLed.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLed.ColumnHeadersVisible = False
        Me.grdLed.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdLed.DefaultCellStyle = DataGridViewCellStyle14
        Me.grdLed.Location = New System.Drawing.Point(65, 23)
        Me.grdLed.MultiSelect = False
        Me.grdLed.Name = "grdLed"
        Me.grdLed.RowHeadersVisible = False
        Me.grdLed.RowHeadersWidth = 14
        Me.grdLed.RowTemplate.Height = 21
        Me.grdLed.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdLed.Size = New System.Drawing.Size(431, 336)
        Me.grdLed.TabIndex = 81
        '
        'pnlSwitchingMode
        '
        Me.pnlSwitchingMode.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlSwitchingMode.Controls.Add(Me.Label7)
        Me.pnlSwitchingMode.Controls.Add(Me.Label8)
        Me.pnlSwitchingMode.Controls.Add(Me.Label10)
        Me.pnlSwitchingMode.Controls.Add(Me.Label9)
        Me.pnlSwitchingMode.Controls.Add(Me.Label12)
        Me.pnlSwitchingMode.Controls.Add(Me.Label11)
        Me.pnlSwitchingMode.Location = New System.Drawing.Point(175, 365)
        Me.pnlSwitchingMode.Name = "pnlSwitchingMode"
        Me.pnlSwitchingMode.Size = New System.Drawing.Size(188, 21)
        Me.pnlSwitchingMode.TabIndex = 144
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(15, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 10)
        Me.Label7.TabIndex = 146
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.UseMnemonic = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(31, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 14)
        Me.Label8.TabIndex = 147
        Me.Label8.Text = "V&&A"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.GreenYellow
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(68, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 10)
        Me.Label10.TabIndex = 148
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.UseMnemonic = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(84, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 14)
        Me.Label9.TabIndex = 149
        Me.Label9.Text = "Video"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(126, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(10, 10)
        Me.Label12.TabIndex = 150
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label12.UseMnemonic = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(142, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 14)
        Me.Label11.TabIndex = 151
        Me.Label11.Text = "Audio"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut35
        '
        Me.lblOut35.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut35.Location = New System.Drawing.Point(40, 452)
        Me.lblOut35.Name = "lblOut35"
        Me.lblOut35.Size = New System.Drawing.Size(20, 18)
        Me.lblOut35.TabIndex = 171
        Me.lblOut35.Text = "35"
        Me.lblOut35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOut40
        '
        Me.lblOut40.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut40.Location = New System.Drawing.Point(17, 501)
        Me.lblOut40.Name = "lblOut40"
        Me.lblOut40.Size = New System.Drawing.Size(30, 23)
        Me.lblOut40.TabIndex = 177
        Me.lblOut40.Text = "40"
        Me.lblOut40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOut60
        '
        Me.lblOut60.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut60.Location = New System.Drawing.Point(17, 761)
        Me.lblOut60.Name = "lblOut60"
        Me.lblOut60.Size = New System.Drawing.Size(30, 23)
        Me.lblOut60.TabIndex = 175
        Me.lblOut60.Text = "60"
        Me.lblOut60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOut45
        '
        Me.lblOut45.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut45.Location = New System.Drawing.Point(17, 562)
        Me.lblOut45.Name = "lblOut45"
        Me.lblOut45.Size = New System.Drawing.Size(30, 23)
        Me.lblOut45.TabIndex = 174
        Me.lblOut45.Text = "45"
        Me.lblOut45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOut50
        '
        Me.lblOut50.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut50.Location = New System.Drawing.Point(17, 626)
        Me.lblOut50.Name = "lblOut50"
        Me.lblOut50.Size = New System.Drawing.Size(30, 23)
        Me.lblOut50.TabIndex = 176
        Me.lblOut50.Text = "50"
        Me.lblOut50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOut55
        '
        Me.lblOut55.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut55.Location = New System.Drawing.Point(17, 690)
        Me.lblOut55.Name = "lblOut55"
        Me.lblOut55.Size = New System.Drawing.Size(30, 23)
        Me.lblOut55.TabIndex = 173
        Me.lblOut55.Text = "55"
        Me.lblOut55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIN40
        '
        Me.lblIN40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN40.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN40.Location = New System.Drawing.Point(573, 7)
        Me.lblIN40.Name = "lblIN40"
        Me.lblIN40.Size = New System.Drawing.Size(18, 20)
        Me.lblIN40.TabIndex = 170
        Me.lblIN40.Text = "40"
        Me.lblIN40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN60
        '
        Me.lblIN60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN60.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN60.Location = New System.Drawing.Point(841, 6)
        Me.lblIN60.Name = "lblIN60"
        Me.lblIN60.Size = New System.Drawing.Size(18, 20)
        Me.lblIN60.TabIndex = 168
        Me.lblIN60.Text = "60"
        Me.lblIN60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN55
        '
        Me.lblIN55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN55.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN55.Location = New System.Drawing.Point(774, 7)
        Me.lblIN55.Name = "lblIN55"
        Me.lblIN55.Size = New System.Drawing.Size(18, 20)
        Me.lblIN55.TabIndex = 167
        Me.lblIN55.Text = "55"
        Me.lblIN55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN45
        '
        Me.lblIN45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN45.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN45.Location = New System.Drawing.Point(640, 8)
        Me.lblIN45.Name = "lblIN45"
        Me.lblIN45.Size = New System.Drawing.Size(18, 20)
        Me.lblIN45.TabIndex = 166
        Me.lblIN45.Text = "45"
        Me.lblIN45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN35
        '
        Me.lblIN35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN35.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN35.Location = New System.Drawing.Point(506, 7)
        Me.lblIN35.Name = "lblIN35"
        Me.lblIN35.Size = New System.Drawing.Size(18, 20)
        Me.lblIN35.TabIndex = 164
        Me.lblIN35.Text = "35"
        Me.lblIN35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN50
        '
        Me.lblIN50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN50.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN50.Location = New System.Drawing.Point(707, 8)
        Me.lblIN50.Name = "lblIN50"
        Me.lblIN50.Size = New System.Drawing.Size(18, 20)
        Me.lblIN50.TabIndex = 169
        Me.lblIN50.Text = "50"
        Me.lblIN50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut1
        '
        Me.lblOut1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblOut1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOut1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut1.Location = New System.Drawing.Point(40, 22)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(20, 18)
        Me.lblOut1.TabIndex = 140
        Me.lblOut1.Text = "1"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIN5
        '
        Me.lblIN5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN5.Location = New System.Drawing.Point(92, 6)
        Me.lblIN5.Name = "lblIN5"
        Me.lblIN5.Size = New System.Drawing.Size(18, 20)
        Me.lblIN5.TabIndex = 163
        Me.lblIN5.Text = "5"
        Me.lblIN5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut5
        '
        Me.lblOut5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblOut5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut5.Location = New System.Drawing.Point(40, 86)
        Me.lblOut5.Name = "lblOut5"
        Me.lblOut5.Size = New System.Drawing.Size(20, 18)
        Me.lblOut5.TabIndex = 162
        Me.lblOut5.Text = "5"
        Me.lblOut5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(12, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 23)
        Me.Label2.TabIndex = 161
        Me.Label2.Text = "OUT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "↓"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut25
        '
        Me.lblOut25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblOut25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut25.Location = New System.Drawing.Point(40, 346)
        Me.lblOut25.Name = "lblOut25"
        Me.lblOut25.Size = New System.Drawing.Size(20, 18)
        Me.lblOut25.TabIndex = 157
        Me.lblOut25.Text = "25"
        Me.lblOut25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIN25
        '
        Me.lblIN25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN25.Location = New System.Drawing.Point(372, 6)
        Me.lblIN25.Name = "lblIN25"
        Me.lblIN25.Size = New System.Drawing.Size(18, 20)
        Me.lblIN25.TabIndex = 156
        Me.lblIN25.Text = "25"
        Me.lblIN25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN20
        '
        Me.lblIN20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN20.Location = New System.Drawing.Point(305, 6)
        Me.lblIN20.Name = "lblIN20"
        Me.lblIN20.Size = New System.Drawing.Size(18, 20)
        Me.lblIN20.TabIndex = 155
        Me.lblIN20.Text = "20"
        Me.lblIN20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN10
        '
        Me.lblIN10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN10.Location = New System.Drawing.Point(146, 6)
        Me.lblIN10.Name = "lblIN10"
        Me.lblIN10.Size = New System.Drawing.Size(18, 20)
        Me.lblIN10.TabIndex = 154
        Me.lblIN10.Text = "10"
        Me.lblIN10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut10
        '
        Me.lblOut10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblOut10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut10.Location = New System.Drawing.Point(40, 147)
        Me.lblOut10.Name = "lblOut10"
        Me.lblOut10.Size = New System.Drawing.Size(20, 18)
        Me.lblOut10.TabIndex = 153
        Me.lblOut10.Text = "10"
        Me.lblOut10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIN30
        '
        Me.lblIN30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN30.Location = New System.Drawing.Point(439, 6)
        Me.lblIN30.Name = "lblIN30"
        Me.lblIN30.Size = New System.Drawing.Size(18, 20)
        Me.lblIN30.TabIndex = 145
        Me.lblIN30.Text = "30"
        Me.lblIN30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut30
        '
        Me.lblOut30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblOut30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut30.Location = New System.Drawing.Point(40, 407)
        Me.lblOut30.Name = "lblOut30"
        Me.lblOut30.Size = New System.Drawing.Size(20, 18)
        Me.lblOut30.TabIndex = 142
        Me.lblOut30.Text = "30"
        Me.lblOut30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIN1
        '
        Me.lblIN1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN1.Location = New System.Drawing.Point(63, 5)
        Me.lblIN1.Name = "lblIN1"
        Me.lblIN1.Size = New System.Drawing.Size(18, 20)
        Me.lblIN1.TabIndex = 141
        Me.lblIN1.Text = "1"
        Me.lblIN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut15
        '
        Me.lblOut15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblOut15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut15.Location = New System.Drawing.Point(40, 211)
        Me.lblOut15.Name = "lblOut15"
        Me.lblOut15.Size = New System.Drawing.Size(20, 18)
        Me.lblOut15.TabIndex = 159
        Me.lblOut15.Text = "15"
        Me.lblOut15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIN15
        '
        Me.lblIN15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblIN15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblIN15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIN15.Location = New System.Drawing.Point(204, 6)
        Me.lblIN15.Name = "lblIN15"
        Me.lblIN15.Size = New System.Drawing.Size(18, 20)
        Me.lblIN15.TabIndex = 158
        Me.lblIN15.Text = "15"
        Me.lblIN15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut20
        '
        Me.lblOut20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lblOut20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut20.Location = New System.Drawing.Point(40, 275)
        Me.lblOut20.Name = "lblOut20"
        Me.lblOut20.Size = New System.Drawing.Size(20, 18)
        Me.lblOut20.TabIndex = 152
        Me.lblOut20.Text = "20"
        Me.lblOut20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Input
        '
        Me.Input.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.Input.ForeColor = System.Drawing.Color.DimGray
        Me.Input.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Input.Location = New System.Drawing.Point(10, 5)
        Me.Input.Name = "Input"
        Me.Input.Size = New System.Drawing.Size(44, 23)
        Me.Input.TabIndex = 160
        Me.Input.Text = "IN→"
        Me.Input.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LEDView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlLED)
        Me.Name = "LEDView"
        Me.Size = New System.Drawing.Size(456, 396)
        Me.pnlLED.ResumeLayout(False)
        CType(Me.grdLed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSwitchingMode.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlLED As Panel
    Friend WithEvents grdLed As DataGridView
    Friend WithEvents pnlSwitchingMode As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblOut35 As Label
    Friend WithEvents lblOut40 As Label
    Friend WithEvents lblOut60 As Label
    Friend WithEvents lblOut45 As Label
    Friend WithEvents lblOut50 As Label
    Friend WithEvents lblOut55 As Label
    Friend WithEvents lblIN40 As Label
    Friend WithEvents lblIN60 As Label
    Friend WithEvents lblIN55 As Label
    Friend WithEvents lblIN45 As Label
    Friend WithEvents lblIN35 As Label
    Friend WithEvents lblIN50 As Label
    Friend WithEvents lblOut1 As Label
    Friend WithEvents lblIN5 As Label
    Friend WithEvents lblOut5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblOut25 As Label
    Friend WithEvents lblIN25 As Label
    Friend WithEvents lblIN20 As Label
    Friend WithEvents lblIN10 As Label
    Friend WithEvents lblOut10 As Label
    Friend WithEvents lblIN30 As Label
    Friend WithEvents lblOut30 As Label
    Friend WithEvents lblIN1 As Label
    Friend WithEvents lblOut15 As Label
    Friend WithEvents lblIN15 As Label
    Friend WithEvents lblOut20 As Label
    Friend WithEvents Input As Label
End Class
End Namespace
