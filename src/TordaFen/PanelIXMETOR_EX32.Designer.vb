Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelIXMETOR_EX32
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelIXMETOR_EX32))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdChannel = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpAll = New System.Windows.Forms.Panel()
        Me.grpSwitchingMode = New System.Windows.Forms.GroupBox()
        Me.btnAudio = New System.Windows.Forms.Button()
        Me.btnVideo = New System.Windows.Forms.Button()
        Me.btnVA = New System.Windows.Forms.Button()
        Me.lblSwitchingMode = New System.Windows.Forms.Label()
        Me.grpChannel = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblOUT = New System.Windows.Forms.Label()
        Me.lblIN = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnSend1 = New System.Windows.Forms.Button()
        Me.numOUT1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numIN1 = New System.Windows.Forms.NumericUpDown()
        Me.pnlAudio = New System.Windows.Forms.Panel()
        Me.LayoutPanelAudioOutput = New System.Windows.Forms.TableLayoutPanel()
        Me.TabFrontPanel = New System.Windows.Forms.TabControl()
        Me.Tab0 = New System.Windows.Forms.TabPage()
        Me.lblCmd0 = New System.Windows.Forms.Label()
        Me.PicCmd0 = New System.Windows.Forms.PictureBox()
        Me.btnCmd9 = New System.Windows.Forms.Button()
        Me.picCmd9 = New System.Windows.Forms.PictureBox()
        Me.btnCmd8 = New System.Windows.Forms.Button()
        Me.picCmd8 = New System.Windows.Forms.PictureBox()
        Me.picCmd7 = New System.Windows.Forms.PictureBox()
        Me.btnCmd1 = New System.Windows.Forms.Button()
        Me.btnCmd0 = New System.Windows.Forms.Button()
        Me.picCmd6 = New System.Windows.Forms.PictureBox()
        Me.btnCmd2 = New System.Windows.Forms.Button()
        Me.picCmd5 = New System.Windows.Forms.PictureBox()
        Me.btnCmd3 = New System.Windows.Forms.Button()
        Me.picCmd4 = New System.Windows.Forms.PictureBox()
        Me.btnCmd7 = New System.Windows.Forms.Button()
        Me.picCmd3 = New System.Windows.Forms.PictureBox()
        Me.btnCmd5 = New System.Windows.Forms.Button()
        Me.picCmd2 = New System.Windows.Forms.PictureBox()
        Me.btnCmd4 = New System.Windows.Forms.Button()
        Me.picCmd1 = New System.Windows.Forms.PictureBox()
        Me.btnCmd6 = New System.Windows.Forms.Button()
        Me.lblCmd9 = New System.Windows.Forms.Label()
        Me.lblCmd1 = New System.Windows.Forms.Label()
        Me.lblCmd8 = New System.Windows.Forms.Label()
        Me.lblCmd2 = New System.Windows.Forms.Label()
        Me.lblCmd7 = New System.Windows.Forms.Label()
        Me.lblCmd3 = New System.Windows.Forms.Label()
        Me.lblCmd6 = New System.Windows.Forms.Label()
        Me.lblCmd4 = New System.Windows.Forms.Label()
        Me.lblCmd5 = New System.Windows.Forms.Label()
        Me.Tab1 = New System.Windows.Forms.TabPage()
        Me.LayoutPanelCrossPoint = New System.Windows.Forms.TableLayoutPanel()
        Me.Tab2 = New System.Windows.Forms.TabPage()
        Me.LayoutPanelPreset = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCrossPointEx = New System.Windows.Forms.Label()
        Me.grpOutputAudio = New System.Windows.Forms.GroupBox()
        CType(Me.grdChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAll.SuspendLayout()
        Me.grpSwitchingMode.SuspendLayout()
        Me.grpChannel.SuspendLayout()
        CType(Me.numOUT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAudio.SuspendLayout()
        Me.TabFrontPanel.SuspendLayout()
        Me.Tab0.SuspendLayout()
        CType(Me.PicCmd0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab1.SuspendLayout()
        Me.Tab2.SuspendLayout()
        Me.grpOutputAudio.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdChannel
        '
        Me.grdChannel.AllowUserToAddRows = False
        Me.grdChannel.AllowUserToDeleteRows = False
        Me.grdChannel.AllowUserToResizeColumns = False
        Me.grdChannel.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grdChannel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdChannel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdChannel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdChannel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdChannel.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.grdChannel, "grdChannel")
        Me.grdChannel.MultiSelect = False
        Me.grdChannel.Name = "grdChannel"
        Me.grdChannel.ReadOnly = True
        Me.grdChannel.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdChannel.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdChannel.RowHeadersVisible = False
        Me.grdChannel.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.grdChannel.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grdChannel.RowTemplate.Height = 21
        Me.grdChannel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdChannel.TabStop = False
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.FillWeight = 120.0!
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column2.FillWeight = 120.0!
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column3.FillWeight = 120.0!
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column4.FillWeight = 120.0!
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column5.FillWeight = 120.0!
        resources.ApplyResources(Me.Column5, "Column5")
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column6.FillWeight = 120.0!
        resources.ApplyResources(Me.Column6, "Column6")
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column7.FillWeight = 120.0!
        resources.ApplyResources(Me.Column7, "Column7")
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column8.FillWeight = 120.0!
        resources.ApplyResources(Me.Column8, "Column8")
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column9
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column9.FillWeight = 120.0!
        resources.ApplyResources(Me.Column9, "Column9")
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column10
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column10.FillWeight = 120.0!
        resources.ApplyResources(Me.Column10, "Column10")
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column11
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column11.FillWeight = 120.0!
        resources.ApplyResources(Me.Column11, "Column11")
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column12
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column12.FillWeight = 120.0!
        resources.ApplyResources(Me.Column12, "Column12")
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'grpAll
        '
        Me.grpAll.Controls.Add(Me.grpSwitchingMode)
        Me.grpAll.Controls.Add(Me.grpChannel)
        resources.ApplyResources(Me.grpAll, "grpAll")
        Me.grpAll.Name = "grpAll"
        '
        'grpSwitchingMode
        '
        Me.grpSwitchingMode.Controls.Add(Me.btnAudio)
        Me.grpSwitchingMode.Controls.Add(Me.btnVideo)
        Me.grpSwitchingMode.Controls.Add(Me.btnVA)
        Me.grpSwitchingMode.Controls.Add(Me.lblSwitchingMode)
        resources.ApplyResources(Me.grpSwitchingMode, "grpSwitchingMode")
        Me.grpSwitchingMode.Name = "grpSwitchingMode"
        Me.grpSwitchingMode.TabStop = False
        '
        'btnAudio
        '
        Me.btnAudio.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnAudio, "btnAudio")
        Me.btnAudio.ForeColor = System.Drawing.Color.Black
        Me.btnAudio.Name = "btnAudio"
        Me.btnAudio.UseVisualStyleBackColor = True
        '
        'btnVideo
        '
        resources.ApplyResources(Me.btnVideo, "btnVideo")
        Me.btnVideo.ForeColor = System.Drawing.Color.Black
        Me.btnVideo.Name = "btnVideo"
        Me.btnVideo.UseVisualStyleBackColor = True
        '
        'btnVA
        '
        resources.ApplyResources(Me.btnVA, "btnVA")
        Me.btnVA.ForeColor = System.Drawing.Color.Black
        Me.btnVA.Name = "btnVA"
        Me.btnVA.UseVisualStyleBackColor = True
        '
        'lblSwitchingMode
        '
        Me.lblSwitchingMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblSwitchingMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblSwitchingMode, "lblSwitchingMode")
        Me.lblSwitchingMode.ForeColor = System.Drawing.Color.Black
        Me.lblSwitchingMode.Name = "lblSwitchingMode"
        Me.lblSwitchingMode.UseMnemonic = False
        '
        'grpChannel
        '
        Me.grpChannel.Controls.Add(Me.Label2)
        Me.grpChannel.Controls.Add(Me.lblOUT)
        Me.grpChannel.Controls.Add(Me.lblIN)
        Me.grpChannel.Controls.Add(Me.Label18)
        Me.grpChannel.Controls.Add(Me.Label17)
        Me.grpChannel.Controls.Add(Me.btnSend1)
        Me.grpChannel.Controls.Add(Me.numOUT1)
        Me.grpChannel.Controls.Add(Me.Label1)
        Me.grpChannel.Controls.Add(Me.numIN1)
        resources.ApplyResources(Me.grpChannel, "grpChannel")
        Me.grpChannel.Name = "grpChannel"
        Me.grpChannel.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'lblOUT
        '
        resources.ApplyResources(Me.lblOUT, "lblOUT")
        Me.lblOUT.Name = "lblOUT"
        '
        'lblIN
        '
        resources.ApplyResources(Me.lblIN, "lblIN")
        Me.lblIN.Name = "lblIN"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'btnSend1
        '
        resources.ApplyResources(Me.btnSend1, "btnSend1")
        Me.btnSend1.Name = "btnSend1"
        Me.btnSend1.UseVisualStyleBackColor = True
        '
        'numOUT1
        '
        resources.ApplyResources(Me.numOUT1, "numOUT1")
        Me.numOUT1.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numOUT1.Name = "numOUT1"
        Me.numOUT1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'numIN1
        '
        resources.ApplyResources(Me.numIN1, "numIN1")
        Me.numIN1.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numIN1.Name = "numIN1"
        Me.numIN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'pnlAudio
        '
        resources.ApplyResources(Me.pnlAudio, "pnlAudio")
        Me.pnlAudio.Controls.Add(Me.LayoutPanelAudioOutput)
        Me.pnlAudio.Name = "pnlAudio"
        '
        'LayoutPanelAudioOutput
        '
        resources.ApplyResources(Me.LayoutPanelAudioOutput, "LayoutPanelAudioOutput")
        Me.LayoutPanelAudioOutput.Name = "LayoutPanelAudioOutput"
        '
        'TabFrontPanel
        '
        Me.TabFrontPanel.Controls.Add(Me.Tab0)
        Me.TabFrontPanel.Controls.Add(Me.Tab1)
        Me.TabFrontPanel.Controls.Add(Me.Tab2)
        Me.TabFrontPanel.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        resources.ApplyResources(Me.TabFrontPanel, "TabFrontPanel")
        Me.TabFrontPanel.Name = "TabFrontPanel"
        Me.TabFrontPanel.SelectedIndex = 0
        Me.TabFrontPanel.TabStop = False
        '
        'Tab0
        '
        Me.Tab0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Tab0.Controls.Add(Me.lblCmd0)
        Me.Tab0.Controls.Add(Me.PicCmd0)
        Me.Tab0.Controls.Add(Me.btnCmd9)
        Me.Tab0.Controls.Add(Me.picCmd9)
        Me.Tab0.Controls.Add(Me.btnCmd8)
        Me.Tab0.Controls.Add(Me.picCmd8)
        Me.Tab0.Controls.Add(Me.picCmd7)
        Me.Tab0.Controls.Add(Me.btnCmd1)
        Me.Tab0.Controls.Add(Me.btnCmd0)
        Me.Tab0.Controls.Add(Me.picCmd6)
        Me.Tab0.Controls.Add(Me.btnCmd2)
        Me.Tab0.Controls.Add(Me.picCmd5)
        Me.Tab0.Controls.Add(Me.btnCmd3)
        Me.Tab0.Controls.Add(Me.picCmd4)
        Me.Tab0.Controls.Add(Me.btnCmd7)
        Me.Tab0.Controls.Add(Me.picCmd3)
        Me.Tab0.Controls.Add(Me.btnCmd5)
        Me.Tab0.Controls.Add(Me.picCmd2)
        Me.Tab0.Controls.Add(Me.btnCmd4)
        Me.Tab0.Controls.Add(Me.picCmd1)
        Me.Tab0.Controls.Add(Me.btnCmd6)
        Me.Tab0.Controls.Add(Me.lblCmd9)
        Me.Tab0.Controls.Add(Me.lblCmd1)
        Me.Tab0.Controls.Add(Me.lblCmd8)
        Me.Tab0.Controls.Add(Me.lblCmd2)
        Me.Tab0.Controls.Add(Me.lblCmd7)
        Me.Tab0.Controls.Add(Me.lblCmd3)
        Me.Tab0.Controls.Add(Me.lblCmd6)
        Me.Tab0.Controls.Add(Me.lblCmd4)
        Me.Tab0.Controls.Add(Me.lblCmd5)
        resources.ApplyResources(Me.Tab0, "Tab0")
        Me.Tab0.Name = "Tab0"
        '
        'lblCmd0
        '
        resources.ApplyResources(Me.lblCmd0, "lblCmd0")
        Me.lblCmd0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd0.Name = "lblCmd0"
        Me.lblCmd0.UseMnemonic = False
        '
        'PicCmd0
        '
        Me.PicCmd0.BackColor = System.Drawing.Color.Gray
        Me.PicCmd0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PicCmd0, "PicCmd0")
        Me.PicCmd0.Name = "PicCmd0"
        Me.PicCmd0.TabStop = False
        '
        'btnCmd9
        '
        Me.btnCmd9.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd9, "btnCmd9")
        Me.btnCmd9.Name = "btnCmd9"
        Me.btnCmd9.TabStop = False
        Me.btnCmd9.UseVisualStyleBackColor = False
        '
        'picCmd9
        '
        Me.picCmd9.BackColor = System.Drawing.Color.Gray
        Me.picCmd9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picCmd9, "picCmd9")
        Me.picCmd9.Name = "picCmd9"
        Me.picCmd9.TabStop = False
        '
        'btnCmd8
        '
        Me.btnCmd8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd8, "btnCmd8")
        Me.btnCmd8.Name = "btnCmd8"
        Me.btnCmd8.TabStop = False
        Me.btnCmd8.UseVisualStyleBackColor = False
        '
        'picCmd8
        '
        Me.picCmd8.BackColor = System.Drawing.Color.Gray
        Me.picCmd8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picCmd8, "picCmd8")
        Me.picCmd8.Name = "picCmd8"
        Me.picCmd8.TabStop = False
        '
        'picCmd7
        '
        Me.picCmd7.BackColor = System.Drawing.Color.Gray
        Me.picCmd7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picCmd7, "picCmd7")
        Me.picCmd7.Name = "picCmd7"
        Me.picCmd7.TabStop = False
        '
        'btnCmd1
        '
        Me.btnCmd1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd1, "btnCmd1")
        Me.btnCmd1.Name = "btnCmd1"
        Me.btnCmd1.TabStop = False
        Me.btnCmd1.UseVisualStyleBackColor = False
        '
        'btnCmd0
        '
        Me.btnCmd0.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd0, "btnCmd0")
        Me.btnCmd0.Name = "btnCmd0"
        Me.btnCmd0.TabStop = False
        Me.btnCmd0.UseVisualStyleBackColor = False
        '
        'picCmd6
        '
        Me.picCmd6.BackColor = System.Drawing.Color.Gray
        Me.picCmd6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picCmd6, "picCmd6")
        Me.picCmd6.Name = "picCmd6"
        Me.picCmd6.TabStop = False
        '
        'btnCmd2
        '
        Me.btnCmd2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd2, "btnCmd2")
        Me.btnCmd2.Name = "btnCmd2"
        Me.btnCmd2.TabStop = False
        Me.btnCmd2.UseVisualStyleBackColor = False
        '
        'picCmd5
        '
        Me.picCmd5.BackColor = System.Drawing.Color.Gray
        Me.picCmd5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picCmd5, "picCmd5")
        Me.picCmd5.Name = "picCmd5"
        Me.picCmd5.TabStop = False
        '
        'btnCmd3
        '
        Me.btnCmd3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd3, "btnCmd3")
        Me.btnCmd3.Name = "btnCmd3"
        Me.btnCmd3.TabStop = False
        Me.btnCmd3.UseVisualStyleBackColor = False
        '
        'picCmd4
        '
        Me.picCmd4.BackColor = System.Drawing.Color.Gray
        Me.picCmd4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picCmd4, "picCmd4")
        Me.picCmd4.Name = "picCmd4"
        Me.picCmd4.TabStop = False
        '
        'btnCmd7
        '
        Me.btnCmd7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd7, "btnCmd7")
        Me.btnCmd7.Name = "btnCmd7"
        Me.btnCmd7.TabStop = False
        Me.btnCmd7.UseVisualStyleBackColor = False
        '
        'picCmd3
        '
        Me.picCmd3.BackColor = System.Drawing.Color.Gray
        Me.picCmd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picCmd3, "picCmd3")
        Me.picCmd3.Name = "picCmd3"
        Me.picCmd3.TabStop = False
        '
        'btnCmd5
        '
        Me.btnCmd5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd5, "btnCmd5")
        Me.btnCmd5.Name = "btnCmd5"
        Me.btnCmd5.TabStop = False
        Me.btnCmd5.UseVisualStyleBackColor = False
        '
        'picCmd2
        '
        Me.picCmd2.BackColor = System.Drawing.Color.Gray
        Me.picCmd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picCmd2, "picCmd2")
        Me.picCmd2.Name = "picCmd2"
        Me.picCmd2.TabStop = False
        '
        'btnCmd4
        '
        Me.btnCmd4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd4, "btnCmd4")
        Me.btnCmd4.Name = "btnCmd4"
        Me.btnCmd4.TabStop = False
        Me.btnCmd4.UseVisualStyleBackColor = False
        '
        'picCmd1
        '
        Me.picCmd1.BackColor = System.Drawing.Color.Gray
        Me.picCmd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.picCmd1, "picCmd1")
        Me.picCmd1.Name = "picCmd1"
        Me.picCmd1.TabStop = False
        '
        'btnCmd6
        '
        Me.btnCmd6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCmd6, "btnCmd6")
        Me.btnCmd6.Name = "btnCmd6"
        Me.btnCmd6.TabStop = False
        Me.btnCmd6.UseVisualStyleBackColor = False
        '
        'lblCmd9
        '
        resources.ApplyResources(Me.lblCmd9, "lblCmd9")
        Me.lblCmd9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd9.Name = "lblCmd9"
        Me.lblCmd9.UseMnemonic = False
        '
        'lblCmd1
        '
        resources.ApplyResources(Me.lblCmd1, "lblCmd1")
        Me.lblCmd1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd1.Name = "lblCmd1"
        Me.lblCmd1.UseMnemonic = False
        '
        'lblCmd8
        '
        resources.ApplyResources(Me.lblCmd8, "lblCmd8")
        Me.lblCmd8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd8.Name = "lblCmd8"
        Me.lblCmd8.UseMnemonic = False
        '
        'lblCmd2
        '
        resources.ApplyResources(Me.lblCmd2, "lblCmd2")
        Me.lblCmd2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd2.Name = "lblCmd2"
        Me.lblCmd2.UseMnemonic = False
        '
        'lblCmd7
        '
        resources.ApplyResources(Me.lblCmd7, "lblCmd7")
        Me.lblCmd7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd7.Name = "lblCmd7"
        Me.lblCmd7.UseMnemonic = False
        '
        'lblCmd3
        '
        resources.ApplyResources(Me.lblCmd3, "lblCmd3")
        Me.lblCmd3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd3.Name = "lblCmd3"
        Me.lblCmd3.UseMnemonic = False
        '
        'lblCmd6
        '
        resources.ApplyResources(Me.lblCmd6, "lblCmd6")
        Me.lblCmd6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd6.Name = "lblCmd6"
        Me.lblCmd6.UseMnemonic = False
        '
        'lblCmd4
        '
        resources.ApplyResources(Me.lblCmd4, "lblCmd4")
        Me.lblCmd4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd4.Name = "lblCmd4"
        Me.lblCmd4.UseMnemonic = False
        '
        'lblCmd5
        '
        resources.ApplyResources(Me.lblCmd5, "lblCmd5")
        Me.lblCmd5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCmd5.Name = "lblCmd5"
        Me.lblCmd5.UseMnemonic = False
        '
        'Tab1
        '
        resources.ApplyResources(Me.Tab1, "Tab1")
        Me.Tab1.Controls.Add(Me.LayoutPanelCrossPoint)
        Me.Tab1.Name = "Tab1"
        '
        'LayoutPanelCrossPoint
        '
        resources.ApplyResources(Me.LayoutPanelCrossPoint, "LayoutPanelCrossPoint")
        Me.LayoutPanelCrossPoint.Name = "LayoutPanelCrossPoint"
        '
        'Tab2
        '
        resources.ApplyResources(Me.Tab2, "Tab2")
        Me.Tab2.Controls.Add(Me.LayoutPanelPreset)
        Me.Tab2.Name = "Tab2"
        '
        'LayoutPanelPreset
        '
        resources.ApplyResources(Me.LayoutPanelPreset, "LayoutPanelPreset")
        Me.LayoutPanelPreset.Name = "LayoutPanelPreset"
        '
        'lblCrossPointEx
        '
        resources.ApplyResources(Me.lblCrossPointEx, "lblCrossPointEx")
        Me.lblCrossPointEx.Name = "lblCrossPointEx"
        '
        'grpOutputAudio
        '
        Me.grpOutputAudio.Controls.Add(Me.pnlAudio)
        resources.ApplyResources(Me.grpOutputAudio, "grpOutputAudio")
        Me.grpOutputAudio.Name = "grpOutputAudio"
        Me.grpOutputAudio.TabStop = False
        '
        'PanelIXMETOR_EX32
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdChannel)
        Me.Controls.Add(Me.grpAll)
        Me.Controls.Add(Me.TabFrontPanel)
        Me.Controls.Add(Me.lblCrossPointEx)
        Me.Controls.Add(Me.grpOutputAudio)
        Me.Name = "PanelIXMETOR_EX32"
        CType(Me.grdChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAll.ResumeLayout(False)
        Me.grpSwitchingMode.ResumeLayout(False)
        Me.grpChannel.ResumeLayout(False)
        CType(Me.numOUT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAudio.ResumeLayout(False)
        Me.pnlAudio.PerformLayout()
        Me.TabFrontPanel.ResumeLayout(False)
        Me.Tab0.ResumeLayout(False)
        CType(Me.PicCmd0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.Tab2.ResumeLayout(False)
        Me.Tab2.PerformLayout()
        Me.grpOutputAudio.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdChannel As DataGridView
    Friend WithEvents grpAll As Panel
    Friend WithEvents grpSwitchingMode As GroupBox
    Friend WithEvents btnAudio As Button
    Friend WithEvents btnVideo As Button
    Friend WithEvents btnVA As Button
    Friend WithEvents lblSwitchingMode As Label
    Friend WithEvents grpChannel As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lblOUT As Label
    Friend WithEvents lblIN As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents btnSend1 As Button
    Friend WithEvents numOUT1 As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents numIN1 As NumericUpDown
    Friend WithEvents pnlAudio As Panel
    Friend WithEvents TabFrontPanel As TabControl
    Friend WithEvents Tab0 As TabPage
    Friend WithEvents picCmd9 As PictureBox
    Friend WithEvents btnCmd8 As Button
    Friend WithEvents picCmd8 As PictureBox
    Friend WithEvents btnCmd0 As Button
    Friend WithEvents picCmd7 As PictureBox
    Friend WithEvents btnCmd1 As Button
    Friend WithEvents picCmd6 As PictureBox
    Friend WithEvents btnCmd2 As Button
    Friend WithEvents picCmd5 As PictureBox
    Friend WithEvents btnCmd3 As Button
    Friend WithEvents picCmd4 As PictureBox
    Friend WithEvents btnCmd7 As Button
    Friend WithEvents picCmd3 As PictureBox
    Friend WithEvents btnCmd5 As Button
    Friend WithEvents picCmd2 As PictureBox
    Friend WithEvents btnCmd4 As Button
    Friend WithEvents picCmd1 As PictureBox
    Friend WithEvents btnCmd6 As Button
    Friend WithEvents lblCmd9 As Label
    Friend WithEvents lblCmd1 As Label
    Friend WithEvents lblCmd8 As Label
    Friend WithEvents lblCmd2 As Label
    Friend WithEvents lblCmd7 As Label
    Friend WithEvents lblCmd3 As Label
    Friend WithEvents lblCmd6 As Label
    Friend WithEvents lblCmd4 As Label
    Friend WithEvents lblCmd5 As Label
    Friend WithEvents Tab1 As TabPage
    Friend WithEvents Tab2 As TabPage
    Friend WithEvents lblCrossPointEx As Label
    Friend WithEvents LayoutPanelPreset As TableLayoutPanel
    Friend WithEvents LayoutPanelAudioOutput As TableLayoutPanel
    Friend WithEvents LayoutPanelCrossPoint As TableLayoutPanel
    Friend WithEvents grpOutputAudio As GroupBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents PicCmd0 As PictureBox
    Friend WithEvents btnCmd9 As Button
    Friend WithEvents lblCmd0 As Label
End Class
End Namespace
