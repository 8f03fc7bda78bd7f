Namespace TordaFen
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    'メモ： 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCmdRecv))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        'txAscii2
        '
        resources.ApplyResources(Me.txAscii2, "txAscii2")
        Me.txAscii2.BackgroundImage = Nothing
        Me.txAscii2.Name = "txAscii2"
        Me.txAscii2.Tag = "2"
        '
        'lbl1
        '
        Me.lbl1.AccessibleDescription = Nothing
        Me.lbl1.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl1, "lbl1")
        Me.lbl1.Font = Nothing
        Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1.Name = "lbl1"
        '
        'txAscii1
        '
        Me.txAscii1.AccessibleDescription = Nothing
        Me.txAscii1.AccessibleName = Nothing
        resources.ApplyResources(Me.txAscii1, "txAscii1")
        Me.txAscii1.BackgroundImage = Nothing
        Me.txAscii1.Name = "txAscii1"
        Me.txAscii1.Tag = "1"
        '
        'btnClearData
        '
        Me.btnClearData.AccessibleDescription = Nothing
        Me.btnClearData.AccessibleName = Nothing
        resources.ApplyResources(Me.btnClearData, "btnClearData")
        Me.btnClearData.BackgroundImage = Nothing
        Me.btnClearData.Font = Nothing
        Me.btnClearData.Name = "btnClearData"
        Me.btnClearData.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Label80
        '
        Me.Label80.AccessibleDescription = Nothing
        Me.Label80.AccessibleName = Nothing
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Font = Nothing
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Name = "Label80"
        '
        'Label81
        '
        Me.Label81.AccessibleDescription = Nothing
        Me.Label81.AccessibleName = Nothing
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Name = "Label81"
        '
        'Label82
        '
        Me.Label82.AccessibleDescription = Nothing
        Me.Label82.AccessibleName = Nothing
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Font = Nothing
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Name = "Label82"
        '
        'txMask30
        '
        Me.txMask30.AccessibleDescription = Nothing
        Me.txMask30.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask30, "txMask30")
        Me.txMask30.BackgroundImage = Nothing
        Me.txMask30.Name = "txMask30"
        '
        'Label83
        '
        Me.Label83.AccessibleDescription = Nothing
        Me.Label83.AccessibleName = Nothing
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Font = Nothing
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Name = "Label83"
        '
        'txMask29
        '
        Me.txMask29.AccessibleDescription = Nothing
        Me.txMask29.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask29, "txMask29")
        Me.txMask29.BackgroundImage = Nothing
        Me.txMask29.Name = "txMask29"
        '
        'Label84
        '
        Me.Label84.AccessibleDescription = Nothing
        Me.Label84.AccessibleName = Nothing
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Font = Nothing
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.Name = "Label84"
        '
        'txMask28
        '
        Me.txMask28.AccessibleDescription = Nothing
        Me.txMask28.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask28, "txMask28")
        Me.txMask28.BackgroundImage = Nothing
        Me.txMask28.Name = "txMask28"
        '
        'Label85
        '
        Me.Label85.AccessibleDescription = Nothing
        Me.Label85.AccessibleName = Nothing
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Font = Nothing
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Name = "Label85"
        '
        'txMask27
        '
        Me.txMask27.AccessibleDescription = Nothing
        Me.txMask27.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask27, "txMask27")
        Me.txMask27.BackgroundImage = Nothing
        Me.txMask27.Name = "txMask27"
        '
        'Label86
        '
        Me.Label86.AccessibleDescription = Nothing
        Me.Label86.AccessibleName = Nothing
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Font = Nothing
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label86.Name = "Label86"
        '
        'txMask26
        '
        Me.txMask26.AccessibleDescription = Nothing
        Me.txMask26.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask26, "txMask26")
        Me.txMask26.BackgroundImage = Nothing
        Me.txMask26.Name = "txMask26"
        '
        'Label87
        '
        Me.Label87.AccessibleDescription = Nothing
        Me.Label87.AccessibleName = Nothing
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Font = Nothing
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label87.Name = "Label87"
        '
        'txMask25
        '
        Me.txMask25.AccessibleDescription = Nothing
        Me.txMask25.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask25, "txMask25")
        Me.txMask25.BackgroundImage = Nothing
        Me.txMask25.Name = "txMask25"
        '
        'Label88
        '
        Me.Label88.AccessibleDescription = Nothing
        Me.Label88.AccessibleName = Nothing
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Font = Nothing
        Me.Label88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label88.Name = "Label88"
        '
        'txMask24
        '
        Me.txMask24.AccessibleDescription = Nothing
        Me.txMask24.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask24, "txMask24")
        Me.txMask24.BackgroundImage = Nothing
        Me.txMask24.Name = "txMask24"
        '
        'Label89
        '
        Me.Label89.AccessibleDescription = Nothing
        Me.Label89.AccessibleName = Nothing
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Font = Nothing
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.Name = "Label89"
        '
        'txMask23
        '
        Me.txMask23.AccessibleDescription = Nothing
        Me.txMask23.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask23, "txMask23")
        Me.txMask23.BackgroundImage = Nothing
        Me.txMask23.Name = "txMask23"
        '
        'Label90
        '
        Me.Label90.AccessibleDescription = Nothing
        Me.Label90.AccessibleName = Nothing
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Font = Nothing
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Name = "Label90"
        '
        'txMask22
        '
        Me.txMask22.AccessibleDescription = Nothing
        Me.txMask22.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask22, "txMask22")
        Me.txMask22.BackgroundImage = Nothing
        Me.txMask22.Name = "txMask22"
        '
        'Label91
        '
        Me.Label91.AccessibleDescription = Nothing
        Me.Label91.AccessibleName = Nothing
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Font = Nothing
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Name = "Label91"
        '
        'txMask21
        '
        Me.txMask21.AccessibleDescription = Nothing
        Me.txMask21.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask21, "txMask21")
        Me.txMask21.BackgroundImage = Nothing
        Me.txMask21.Name = "txMask21"
        '
        'Label92
        '
        Me.Label92.AccessibleDescription = Nothing
        Me.Label92.AccessibleName = Nothing
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Font = Nothing
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Name = "Label92"
        '
        'txMask20
        '
        Me.txMask20.AccessibleDescription = Nothing
        Me.txMask20.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask20, "txMask20")
        Me.txMask20.BackgroundImage = Nothing
        Me.txMask20.Name = "txMask20"
        '
        'Label93
        '
        Me.Label93.AccessibleDescription = Nothing
        Me.Label93.AccessibleName = Nothing
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Font = Nothing
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Name = "Label93"
        '
        'txMask19
        '
        Me.txMask19.AccessibleDescription = Nothing
        Me.txMask19.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask19, "txMask19")
        Me.txMask19.BackgroundImage = Nothing
        Me.txMask19.Name = "txMask19"
        '
        'Label94
        '
        Me.Label94.AccessibleDescription = Nothing
        Me.Label94.AccessibleName = Nothing
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Font = Nothing
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Name = "Label94"
        '
        'txMask18
        '
        Me.txMask18.AccessibleDescription = Nothing
        Me.txMask18.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask18, "txMask18")
        Me.txMask18.BackgroundImage = Nothing
        Me.txMask18.Name = "txMask18"
        '
        'Label95
        '
        Me.Label95.AccessibleDescription = Nothing
        Me.Label95.AccessibleName = Nothing
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Font = Nothing
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Name = "Label95"
        '
        'txMask17
        '
        Me.txMask17.AccessibleDescription = Nothing
        Me.txMask17.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask17, "txMask17")
        Me.txMask17.BackgroundImage = Nothing
        Me.txMask17.Name = "txMask17"
        '
        'Label103
        '
        Me.Label103.AccessibleDescription = Nothing
        Me.Label103.AccessibleName = Nothing
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Font = Nothing
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.Name = "Label103"
        '
        'txMask16
        '
        Me.txMask16.AccessibleDescription = Nothing
        Me.txMask16.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask16, "txMask16")
        Me.txMask16.BackgroundImage = Nothing
        Me.txMask16.Name = "txMask16"
        '
        'Label104
        '
        Me.Label104.AccessibleDescription = Nothing
        Me.Label104.AccessibleName = Nothing
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.Font = Nothing
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.Name = "Label104"
        '
        'txMask15
        '
        Me.txMask15.AccessibleDescription = Nothing
        Me.txMask15.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask15, "txMask15")
        Me.txMask15.BackgroundImage = Nothing
        Me.txMask15.Name = "txMask15"
        '
        'Label121
        '
        Me.Label121.AccessibleDescription = Nothing
        Me.Label121.AccessibleName = Nothing
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Font = Nothing
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label121.Name = "Label121"
        '
        'txMask14
        '
        Me.txMask14.AccessibleDescription = Nothing
        Me.txMask14.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask14, "txMask14")
        Me.txMask14.BackgroundImage = Nothing
        Me.txMask14.Name = "txMask14"
        '
        'Label123
        '
        Me.Label123.AccessibleDescription = Nothing
        Me.Label123.AccessibleName = Nothing
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.Font = Nothing
        Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label123.Name = "Label123"
        '
        'txMask13
        '
        Me.txMask13.AccessibleDescription = Nothing
        Me.txMask13.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask13, "txMask13")
        Me.txMask13.BackgroundImage = Nothing
        Me.txMask13.Name = "txMask13"
        '
        'Label124
        '
        Me.Label124.AccessibleDescription = Nothing
        Me.Label124.AccessibleName = Nothing
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.Font = Nothing
        Me.Label124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label124.Name = "Label124"
        '
        'txMask12
        '
        Me.txMask12.AccessibleDescription = Nothing
        Me.txMask12.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask12, "txMask12")
        Me.txMask12.BackgroundImage = Nothing
        Me.txMask12.Name = "txMask12"
        '
        'Label125
        '
        Me.Label125.AccessibleDescription = Nothing
        Me.Label125.AccessibleName = Nothing
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.Font = Nothing
        Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label125.Name = "Label125"
        '
        'txMask11
        '
        Me.txMask11.AccessibleDescription = Nothing
        Me.txMask11.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask11, "txMask11")
        Me.txMask11.BackgroundImage = Nothing
        Me.txMask11.Name = "txMask11"
        '
        'Label126
        '
        Me.Label126.AccessibleDescription = Nothing
        Me.Label126.AccessibleName = Nothing
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.Font = Nothing
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.Name = "Label126"
        '
        'txMask10
        '
        Me.txMask10.AccessibleDescription = Nothing
        Me.txMask10.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask10, "txMask10")
        Me.txMask10.BackgroundImage = Nothing
        Me.txMask10.Name = "txMask10"
        '
        'Label127
        '
        Me.Label127.AccessibleDescription = Nothing
        Me.Label127.AccessibleName = Nothing
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.Font = Nothing
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Name = "Label127"
        '
        'txMask9
        '
        Me.txMask9.AccessibleDescription = Nothing
        Me.txMask9.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask9, "txMask9")
        Me.txMask9.BackgroundImage = Nothing
        Me.txMask9.Name = "txMask9"
        '
        'Label128
        '
        Me.Label128.AccessibleDescription = Nothing
        Me.Label128.AccessibleName = Nothing
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.Font = Nothing
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label128.Name = "Label128"
        '
        'txMask8
        '
        Me.txMask8.AccessibleDescription = Nothing
        Me.txMask8.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask8, "txMask8")
        Me.txMask8.BackgroundImage = Nothing
        Me.txMask8.Name = "txMask8"
        '
        'Label129
        '
        Me.Label129.AccessibleDescription = Nothing
        Me.Label129.AccessibleName = Nothing
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.Font = Nothing
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.Name = "Label129"
        '
        'txMask7
        '
        Me.txMask7.AccessibleDescription = Nothing
        Me.txMask7.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask7, "txMask7")
        Me.txMask7.BackgroundImage = Nothing
        Me.txMask7.Name = "txMask7"
        '
        'Label130
        '
        Me.Label130.AccessibleDescription = Nothing
        Me.Label130.AccessibleName = Nothing
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.Font = Nothing
        Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label130.Name = "Label130"
        '
        'txMask6
        '
        Me.txMask6.AccessibleDescription = Nothing
        Me.txMask6.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask6, "txMask6")
        Me.txMask6.BackgroundImage = Nothing
        Me.txMask6.Name = "txMask6"
        '
        'Label131
        '
        Me.Label131.AccessibleDescription = Nothing
        Me.Label131.AccessibleName = Nothing
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.Font = Nothing
        Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label131.Name = "Label131"
        '
        'txMask5
        '
        Me.txMask5.AccessibleDescription = Nothing
        Me.txMask5.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask5, "txMask5")
        Me.txMask5.BackgroundImage = Nothing
        Me.txMask5.Name = "txMask5"
        '
        'Label132
        '
        Me.Label132.AccessibleDescription = Nothing
        Me.Label132.AccessibleName = Nothing
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.Font = Nothing
        Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label132.Name = "Label132"
        '
        'txMask4
        '
        Me.txMask4.AccessibleDescription = Nothing
        Me.txMask4.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask4, "txMask4")
        Me.txMask4.BackgroundImage = Nothing
        Me.txMask4.Name = "txMask4"
        '
        'Label133
        '
        Me.Label133.AccessibleDescription = Nothing
        Me.Label133.AccessibleName = Nothing
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.Font = Nothing
        Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label133.Name = "Label133"
        '
        'txMask3
        '
        Me.txMask3.AccessibleDescription = Nothing
        Me.txMask3.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask3, "txMask3")
        Me.txMask3.BackgroundImage = Nothing
        Me.txMask3.Name = "txMask3"
        '
        'Label134
        '
        Me.Label134.AccessibleDescription = Nothing
        Me.Label134.AccessibleName = Nothing
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.Font = Nothing
        Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label134.Name = "Label134"
        '
        'txMask2
        '
        Me.txMask2.AccessibleDescription = Nothing
        Me.txMask2.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask2, "txMask2")
        Me.txMask2.BackgroundImage = Nothing
        Me.txMask2.Name = "txMask2"
        '
        'Label135
        '
        Me.Label135.AccessibleDescription = Nothing
        Me.Label135.AccessibleName = Nothing
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.Font = Nothing
        Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label135.Name = "Label135"
        '
        'txMask1
        '
        Me.txMask1.AccessibleDescription = Nothing
        Me.txMask1.AccessibleName = Nothing
        resources.ApplyResources(Me.txMask1, "txMask1")
        Me.txMask1.BackgroundImage = Nothing
        Me.txMask1.Name = "txMask1"
        '
        'btnClearMask
        '
        Me.btnClearMask.AccessibleDescription = Nothing
        Me.btnClearMask.AccessibleName = Nothing
        resources.ApplyResources(Me.btnClearMask, "btnClearMask")
        Me.btnClearMask.BackgroundImage = Nothing
        Me.btnClearMask.Font = Nothing
        Me.btnClearMask.Name = "btnClearMask"
        Me.btnClearMask.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'txMemo
        '
        Me.txMemo.AccessibleDescription = Nothing
        Me.txMemo.AccessibleName = Nothing
        resources.ApplyResources(Me.txMemo, "txMemo")
        Me.txMemo.BackgroundImage = Nothing
        Me.txMemo.Font = Nothing
        Me.txMemo.Name = "txMemo"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'cmbJudeg
        '
        Me.cmbJudeg.AccessibleDescription = Nothing
        Me.cmbJudeg.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbJudeg, "cmbJudeg")
        Me.cmbJudeg.BackgroundImage = Nothing
        Me.cmbJudeg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJudeg.Font = Nothing
        Me.cmbJudeg.FormattingEnabled = True
        Me.cmbJudeg.Items.AddRange(New Object() {resources.GetString("cmbJudeg.Items"), resources.GetString("cmbJudeg.Items1"), resources.GetString("cmbJudeg.Items2")})
        Me.cmbJudeg.Name = "cmbJudeg"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'grdPJ
        '
        Me.grdPJ.AccessibleDescription = Nothing
        Me.grdPJ.AccessibleName = Nothing
        Me.grdPJ.AllowUserToAddRows = False
        Me.grdPJ.AllowUserToDeleteRows = False
        Me.grdPJ.AllowUserToResizeColumns = False
        Me.grdPJ.AllowUserToResizeRows = False
        resources.ApplyResources(Me.grdPJ, "grdPJ")
        Me.grdPJ.BackgroundImage = Nothing
        Me.grdPJ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdPJ.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column4})
        Me.grdPJ.Font = Nothing
        Me.grdPJ.MultiSelect = False
        Me.grdPJ.Name = "grdPJ"
        Me.grdPJ.ReadOnly = True
        Me.grdPJ.RowHeadersVisible = False
        Me.grdPJ.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdPJ.RowTemplate.Height = 21
        Me.grdPJ.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPJ.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnInsert
        '
        Me.btnInsert.AccessibleDescription = Nothing
        Me.btnInsert.AccessibleName = Nothing
        resources.ApplyResources(Me.btnInsert, "btnInsert")
        Me.btnInsert.BackgroundImage = Nothing
        Me.btnInsert.Font = Nothing
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.TabStop = False
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'pnlPJLink
        '
        Me.pnlPJLink.AccessibleDescription = Nothing
        Me.pnlPJLink.AccessibleName = Nothing
        resources.ApplyResources(Me.pnlPJLink, "pnlPJLink")
        Me.pnlPJLink.BackgroundImage = Nothing
        Me.pnlPJLink.Controls.Add(Me.cmbPJLink)
        Me.pnlPJLink.Controls.Add(Me.Label46)
        Me.pnlPJLink.Font = Nothing
        Me.pnlPJLink.Name = "pnlPJLink"
        '
        'cmbPJLink
        '
        Me.cmbPJLink.AccessibleDescription = Nothing
        Me.cmbPJLink.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbPJLink, "cmbPJLink")
        Me.cmbPJLink.BackgroundImage = Nothing
        Me.cmbPJLink.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPJLink.Font = Nothing
        Me.cmbPJLink.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPJLink.FormattingEnabled = True
        Me.cmbPJLink.Items.AddRange(New Object() {resources.GetString("cmbPJLink.Items"), resources.GetString("cmbPJLink.Items1"), resources.GetString("cmbPJLink.Items2")})
        Me.cmbPJLink.Name = "cmbPJLink"
        Me.cmbPJLink.TabStop = False
        '
        'Label46
        '
        Me.Label46.AccessibleDescription = Nothing
        Me.Label46.AccessibleName = Nothing
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Font = Nothing
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Name = "Label46"
        '
        'grpMask
        '
        Me.grpMask.AccessibleDescription = Nothing
        Me.grpMask.AccessibleName = Nothing
        resources.ApplyResources(Me.grpMask, "grpMask")
        Me.grpMask.BackgroundImage = Nothing
        Me.grpMask.Controls.Add(Me.lblMask30)
        Me.grpMask.Controls.Add(Me.lblMask29)
        Me.grpMask.Controls.Add(Me.lblMask28)
        Me.grpMask.Controls.Add(Me.lblMask27)
        Me.grpMask.Controls.Add(Me.lblMask26)
        Me.grpMask.Controls.Add(Me.lblMask25)
        Me.grpMask.Controls.Add(Me.lblMask24)
        Me.grpMask.Controls.Add(Me.lblMask23)
        Me.grpMask.Controls.Add(Me.lblMask22)
        Me.grpMask.Controls.Add(Me.lblMask21)
        Me.grpMask.Controls.Add(Me.lblMask20)
        Me.grpMask.Controls.Add(Me.lblMask19)
        Me.grpMask.Controls.Add(Me.lblMask18)
        Me.grpMask.Controls.Add(Me.lblMask17)
        Me.grpMask.Controls.Add(Me.lblMask16)
        Me.grpMask.Controls.Add(Me.lblMask15)
        Me.grpMask.Controls.Add(Me.lblMask14)
        Me.grpMask.Controls.Add(Me.lblMask13)
        Me.grpMask.Controls.Add(Me.lblMask12)
        Me.grpMask.Controls.Add(Me.lblMask11)
        Me.grpMask.Controls.Add(Me.lblMask10)
        Me.grpMask.Controls.Add(Me.lblMask9)
        Me.grpMask.Controls.Add(Me.lblMask8)
        Me.grpMask.Controls.Add(Me.lblMask7)
        Me.grpMask.Controls.Add(Me.lblMask6)
        Me.grpMask.Controls.Add(Me.lblMask5)
        Me.grpMask.Controls.Add(Me.lblMask4)
        Me.grpMask.Controls.Add(Me.lblMask3)
        Me.grpMask.Controls.Add(Me.lblMask2)
        Me.grpMask.Controls.Add(Me.lblMask1)
        Me.grpMask.Controls.Add(Me.txMask1)
        Me.grpMask.Controls.Add(Me.txMask2)
        Me.grpMask.Controls.Add(Me.txMask3)
        Me.grpMask.Controls.Add(Me.txMask4)
        Me.grpMask.Controls.Add(Me.txMask5)
        Me.grpMask.Controls.Add(Me.txMask6)
        Me.grpMask.Controls.Add(Me.txMask7)
        Me.grpMask.Controls.Add(Me.txMask8)
        Me.grpMask.Controls.Add(Me.txMask9)
        Me.grpMask.Controls.Add(Me.txMask10)
        Me.grpMask.Controls.Add(Me.txMask11)
        Me.grpMask.Controls.Add(Me.txMask12)
        Me.grpMask.Controls.Add(Me.txMask13)
        Me.grpMask.Controls.Add(Me.txMask14)
        Me.grpMask.Controls.Add(Me.txMask15)
        Me.grpMask.Controls.Add(Me.txMask16)
        Me.grpMask.Controls.Add(Me.txMask17)
        Me.grpMask.Controls.Add(Me.txMask18)
        Me.grpMask.Controls.Add(Me.txMask30)
        Me.grpMask.Controls.Add(Me.txMask19)
        Me.grpMask.Controls.Add(Me.txMask29)
        Me.grpMask.Controls.Add(Me.txMask20)
        Me.grpMask.Controls.Add(Me.txMask28)
        Me.grpMask.Controls.Add(Me.txMask21)
        Me.grpMask.Controls.Add(Me.txMask27)
        Me.grpMask.Controls.Add(Me.txMask22)
        Me.grpMask.Controls.Add(Me.txMask26)
        Me.grpMask.Controls.Add(Me.txMask23)
        Me.grpMask.Controls.Add(Me.txMask25)
        Me.grpMask.Controls.Add(Me.txMask24)
        Me.grpMask.Controls.Add(Me.btnClearMask)
        Me.grpMask.Controls.Add(Me.Label135)
        Me.grpMask.Controls.Add(Me.Label134)
        Me.grpMask.Controls.Add(Me.Label133)
        Me.grpMask.Controls.Add(Me.Label132)
        Me.grpMask.Controls.Add(Me.Label131)
        Me.grpMask.Controls.Add(Me.Label130)
        Me.grpMask.Controls.Add(Me.Label129)
        Me.grpMask.Controls.Add(Me.Label128)
        Me.grpMask.Controls.Add(Me.Label127)
        Me.grpMask.Controls.Add(Me.Label126)
        Me.grpMask.Controls.Add(Me.Label125)
        Me.grpMask.Controls.Add(Me.Label124)
        Me.grpMask.Controls.Add(Me.Label123)
        Me.grpMask.Controls.Add(Me.Label121)
        Me.grpMask.Controls.Add(Me.Label104)
        Me.grpMask.Controls.Add(Me.Label103)
        Me.grpMask.Controls.Add(Me.Label80)
        Me.grpMask.Controls.Add(Me.Label95)
        Me.grpMask.Controls.Add(Me.Label81)
        Me.grpMask.Controls.Add(Me.Label82)
        Me.grpMask.Controls.Add(Me.Label94)
        Me.grpMask.Controls.Add(Me.Label83)
        Me.grpMask.Controls.Add(Me.Label93)
        Me.grpMask.Controls.Add(Me.Label84)
        Me.grpMask.Controls.Add(Me.Label92)
        Me.grpMask.Controls.Add(Me.Label85)
        Me.grpMask.Controls.Add(Me.Label91)
        Me.grpMask.Controls.Add(Me.Label86)
        Me.grpMask.Controls.Add(Me.Label90)
        Me.grpMask.Controls.Add(Me.Label87)
        Me.grpMask.Controls.Add(Me.Label89)
        Me.grpMask.Controls.Add(Me.Label88)
        Me.grpMask.Font = Nothing
        Me.grpMask.Name = "grpMask"
        Me.grpMask.TabStop = False
        '
        'lblMask30
        '
        Me.lblMask30.AccessibleDescription = Nothing
        Me.lblMask30.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask30, "lblMask30")
        Me.lblMask30.BackgroundImage = Nothing
        Me.lblMask30.Name = "lblMask30"
        Me.lblMask30.Tag = "10"
        '
        'lblMask29
        '
        Me.lblMask29.AccessibleDescription = Nothing
        Me.lblMask29.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask29, "lblMask29")
        Me.lblMask29.BackgroundImage = Nothing
        Me.lblMask29.Name = "lblMask29"
        Me.lblMask29.Tag = "9"
        '
        'lblMask28
        '
        Me.lblMask28.AccessibleDescription = Nothing
        Me.lblMask28.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask28, "lblMask28")
        Me.lblMask28.BackgroundImage = Nothing
        Me.lblMask28.Name = "lblMask28"
        Me.lblMask28.Tag = "8"
        '
        'lblMask27
        '
        Me.lblMask27.AccessibleDescription = Nothing
        Me.lblMask27.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask27, "lblMask27")
        Me.lblMask27.BackgroundImage = Nothing
        Me.lblMask27.Name = "lblMask27"
        Me.lblMask27.Tag = "7"
        '
        'lblMask26
        '
        Me.lblMask26.AccessibleDescription = Nothing
        Me.lblMask26.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask26, "lblMask26")
        Me.lblMask26.BackgroundImage = Nothing
        Me.lblMask26.Name = "lblMask26"
        Me.lblMask26.Tag = "6"
        '
        'lblMask25
        '
        Me.lblMask25.AccessibleDescription = Nothing
        Me.lblMask25.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask25, "lblMask25")
        Me.lblMask25.BackgroundImage = Nothing
        Me.lblMask25.Name = "lblMask25"
        Me.lblMask25.Tag = "5"
        '
        'lblMask24
        '
        Me.lblMask24.AccessibleDescription = Nothing
        Me.lblMask24.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask24, "lblMask24")
        Me.lblMask24.BackgroundImage = Nothing
        Me.lblMask24.Name = "lblMask24"
        Me.lblMask24.Tag = "4"
        '
        'lblMask23
        '
        Me.lblMask23.AccessibleDescription = Nothing
        Me.lblMask23.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask23, "lblMask23")
        Me.lblMask23.BackgroundImage = Nothing
        Me.lblMask23.Name = "lblMask23"
        Me.lblMask23.Tag = "3"
        '
        'lblMask22
        '
        Me.lblMask22.AccessibleDescription = Nothing
        Me.lblMask22.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask22, "lblMask22")
        Me.lblMask22.BackgroundImage = Nothing
        Me.lblMask22.Name = "lblMask22"
        Me.lblMask22.Tag = "2"
        '
        'lblMask21
        '
        Me.lblMask21.AccessibleDescription = Nothing
        Me.lblMask21.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask21, "lblMask21")
        Me.lblMask21.BackgroundImage = Nothing
        Me.lblMask21.Name = "lblMask21"
        Me.lblMask21.Tag = "1"
        '
        'lblMask20
        '
        Me.lblMask20.AccessibleDescription = Nothing
        Me.lblMask20.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask20, "lblMask20")
        Me.lblMask20.BackgroundImage = Nothing
        Me.lblMask20.Name = "lblMask20"
        Me.lblMask20.Tag = "10"
        '
        'lblMask19
        '
        Me.lblMask19.AccessibleDescription = Nothing
        Me.lblMask19.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask19, "lblMask19")
        Me.lblMask19.BackgroundImage = Nothing
        Me.lblMask19.Name = "lblMask19"
        Me.lblMask19.Tag = "9"
        '
        'lblMask18
        '
        Me.lblMask18.AccessibleDescription = Nothing
        Me.lblMask18.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask18, "lblMask18")
        Me.lblMask18.BackgroundImage = Nothing
        Me.lblMask18.Name = "lblMask18"
        Me.lblMask18.Tag = "8"
        '
        'lblMask17
        '
        Me.lblMask17.AccessibleDescription = Nothing
        Me.lblMask17.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask17, "lblMask17")
        Me.lblMask17.BackgroundImage = Nothing
        Me.lblMask17.Name = "lblMask17"
        Me.lblMask17.Tag = "7"
        '
        'lblMask16
        '
        Me.lblMask16.AccessibleDescription = Nothing
        Me.lblMask16.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask16, "lblMask16")
        Me.lblMask16.BackgroundImage = Nothing
        Me.lblMask16.Name = "lblMask16"
        Me.lblMask16.Tag = "6"
        '
        'lblMask15
        '
        Me.lblMask15.AccessibleDescription = Nothing
        Me.lblMask15.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask15, "lblMask15")
        Me.lblMask15.BackgroundImage = Nothing
        Me.lblMask15.Name = "lblMask15"
        Me.lblMask15.Tag = "5"
        '
        'lblMask14
        '
        Me.lblMask14.AccessibleDescription = Nothing
        Me.lblMask14.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask14, "lblMask14")
        Me.lblMask14.BackgroundImage = Nothing
        Me.lblMask14.Name = "lblMask14"
        Me.lblMask14.Tag = "4"
        '
        'lblMask13
        '
        Me.lblMask13.AccessibleDescription = Nothing
        Me.lblMask13.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask13, "lblMask13")
        Me.lblMask13.BackgroundImage = Nothing
        Me.lblMask13.Name = "lblMask13"
        Me.lblMask13.Tag = "3"
        '
        'lblMask12
        '
        Me.lblMask12.AccessibleDescription = Nothing
        Me.lblMask12.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask12, "lblMask12")
        Me.lblMask12.BackgroundImage = Nothing
        Me.lblMask12.Name = "lblMask12"
        Me.lblMask12.Tag = "2"
        '
        'lblMask11
        '
        Me.lblMask11.AccessibleDescription = Nothing
        Me.lblMask11.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask11, "lblMask11")
        Me.lblMask11.BackgroundImage = Nothing
        Me.lblMask11.Name = "lblMask11"
        Me.lblMask11.Tag = "1"
        '
        'lblMask10
        '
        Me.lblMask10.AccessibleDescription = Nothing
        Me.lblMask10.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask10, "lblMask10")
        Me.lblMask10.BackgroundImage = Nothing
        Me.lblMask10.Name = "lblMask10"
        Me.lblMask10.Tag = "10"
        '
        'lblMask9
        '
        Me.lblMask9.AccessibleDescription = Nothing
        Me.lblMask9.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask9, "lblMask9")
        Me.lblMask9.BackgroundImage = Nothing
        Me.lblMask9.Name = "lblMask9"
        Me.lblMask9.Tag = "9"
        '
        'lblMask8
        '
        Me.lblMask8.AccessibleDescription = Nothing
        Me.lblMask8.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask8, "lblMask8")
        Me.lblMask8.BackgroundImage = Nothing
        Me.lblMask8.Name = "lblMask8"
        Me.lblMask8.Tag = "8"
        '
        'lblMask7
        '
        Me.lblMask7.AccessibleDescription = Nothing
        Me.lblMask7.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask7, "lblMask7")
        Me.lblMask7.BackgroundImage = Nothing
        Me.lblMask7.Name = "lblMask7"
        Me.lblMask7.Tag = "7"
        '
        'lblMask6
        '
        Me.lblMask6.AccessibleDescription = Nothing
        Me.lblMask6.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask6, "lblMask6")
        Me.lblMask6.BackgroundImage = Nothing
        Me.lblMask6.Name = "lblMask6"
        Me.lblMask6.Tag = "6"
        '
        'lblMask5
        '
        Me.lblMask5.AccessibleDescription = Nothing
        Me.lblMask5.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask5, "lblMask5")
        Me.lblMask5.BackgroundImage = Nothing
        Me.lblMask5.Name = "lblMask5"
        Me.lblMask5.Tag = "5"
        '
        'lblMask4
        '
        Me.lblMask4.AccessibleDescription = Nothing
        Me.lblMask4.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask4, "lblMask4")
        Me.lblMask4.BackgroundImage = Nothing
        Me.lblMask4.Name = "lblMask4"
        Me.lblMask4.Tag = "4"
        '
        'lblMask3
        '
        Me.lblMask3.AccessibleDescription = Nothing
        Me.lblMask3.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask3, "lblMask3")
        Me.lblMask3.BackgroundImage = Nothing
        Me.lblMask3.Name = "lblMask3"
        Me.lblMask3.Tag = "3"
        '
        'lblMask2
        '
        Me.lblMask2.AccessibleDescription = Nothing
        Me.lblMask2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask2, "lblMask2")
        Me.lblMask2.BackgroundImage = Nothing
        Me.lblMask2.Name = "lblMask2"
        Me.lblMask2.Tag = "2"
        '
        'lblMask1
        '
        Me.lblMask1.AccessibleDescription = Nothing
        Me.lblMask1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMask1, "lblMask1")
        Me.lblMask1.BackgroundImage = Nothing
        Me.lblMask1.Name = "lblMask1"
        Me.lblMask1.Tag = "1"
        '
        'Label47
        '
        Me.Label47.AccessibleDescription = Nothing
        Me.Label47.AccessibleName = Nothing
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Font = Nothing
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label47.Name = "Label47"
        '
        'cmbMask
        '
        Me.cmbMask.AccessibleDescription = Nothing
        Me.cmbMask.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbMask, "cmbMask")
        Me.cmbMask.BackgroundImage = Nothing
        Me.cmbMask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMask.Font = Nothing
        Me.cmbMask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbMask.FormattingEnabled = True
        Me.cmbMask.Items.AddRange(New Object() {resources.GetString("cmbMask.Items"), resources.GetString("cmbMask.Items1")})
        Me.cmbMask.Name = "cmbMask"
        Me.cmbMask.TabStop = False
        '
        'lblRecvNo
        '
        Me.lblRecvNo.AccessibleDescription = Nothing
        Me.lblRecvNo.AccessibleName = Nothing
        resources.ApplyResources(Me.lblRecvNo, "lblRecvNo")
        Me.lblRecvNo.Name = "lblRecvNo"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabStop = True
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Button1.Font = Nothing
        Me.Button1.Name = "Button1"
        '
        'btnApply
        '
        Me.btnApply.AccessibleDescription = Nothing
        Me.btnApply.AccessibleName = Nothing
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.BackgroundImage = Nothing
        Me.btnApply.Font = Nothing
        Me.btnApply.Name = "btnApply"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = Nothing
        Me.btnCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.BackgroundImage = Nothing
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = Nothing
        Me.btnCancel.Name = "btnCancel"
        '
        'grpKeyboard
        '
        Me.grpKeyboard.AccessibleDescription = Nothing
        Me.grpKeyboard.AccessibleName = Nothing
        resources.ApplyResources(Me.grpKeyboard, "grpKeyboard")
        Me.grpKeyboard.BackgroundImage = Nothing
        Me.grpKeyboard.Controls.Add(Me.TabControl1)
        Me.grpKeyboard.Controls.Add(Me.btnKey62)
        Me.grpKeyboard.Controls.Add(Me.btnKey60)
        Me.grpKeyboard.Controls.Add(Me.btnKey59)
        Me.grpKeyboard.Controls.Add(Me.btnKey58)
        Me.grpKeyboard.Controls.Add(Me.btnKey61)
        Me.grpKeyboard.Controls.Add(Me.btnKey57)
        Me.grpKeyboard.Controls.Add(Me.btnKey56)
        Me.grpKeyboard.Controls.Add(Me.btnKey55)
        Me.grpKeyboard.Controls.Add(Me.btnKey54)
        Me.grpKeyboard.Controls.Add(Me.btnKey53)
        Me.grpKeyboard.Controls.Add(Me.btnKey36)
        Me.grpKeyboard.Controls.Add(Me.btnKey1)
        Me.grpKeyboard.Controls.Add(Me.btnKey23)
        Me.grpKeyboard.Controls.Add(Me.btnKey34)
        Me.grpKeyboard.Controls.Add(Me.btnKey21)
        Me.grpKeyboard.Controls.Add(Me.btnKey12)
        Me.grpKeyboard.Controls.Add(Me.btnKey33)
        Me.grpKeyboard.Controls.Add(Me.btnKey20)
        Me.grpKeyboard.Controls.Add(Me.btnKey6)
        Me.grpKeyboard.Controls.Add(Me.btnKey46)
        Me.grpKeyboard.Controls.Add(Me.btnKey7)
        Me.grpKeyboard.Controls.Add(Me.btnKey9)
        Me.grpKeyboard.Controls.Add(Me.btnKey47)
        Me.grpKeyboard.Controls.Add(Me.btnKey8)
        Me.grpKeyboard.Controls.Add(Me.btnKey25)
        Me.grpKeyboard.Controls.Add(Me.btnKey49)
        Me.grpKeyboard.Controls.Add(Me.btnKey10)
        Me.grpKeyboard.Controls.Add(Me.btnKey26)
        Me.grpKeyboard.Controls.Add(Me.btnKey38)
        Me.grpKeyboard.Controls.Add(Me.btnKey27)
        Me.grpKeyboard.Controls.Add(Me.btnKey19)
        Me.grpKeyboard.Controls.Add(Me.btnKey32)
        Me.grpKeyboard.Controls.Add(Me.btnKey28)
        Me.grpKeyboard.Controls.Add(Me.btnKey18)
        Me.grpKeyboard.Controls.Add(Me.btnKey35)
        Me.grpKeyboard.Controls.Add(Me.btnKey29)
        Me.grpKeyboard.Controls.Add(Me.btnKey17)
        Me.grpKeyboard.Controls.Add(Me.btnKey51)
        Me.grpKeyboard.Controls.Add(Me.btnKey30)
        Me.grpKeyboard.Controls.Add(Me.btnKey16)
        Me.grpKeyboard.Controls.Add(Me.btnKey52)
        Me.grpKeyboard.Controls.Add(Me.btnKey31)
        Me.grpKeyboard.Controls.Add(Me.btnKey15)
        Me.grpKeyboard.Controls.Add(Me.btnKey45)
        Me.grpKeyboard.Controls.Add(Me.btnKey37)
        Me.grpKeyboard.Controls.Add(Me.btnKey2)
        Me.grpKeyboard.Controls.Add(Me.btnKey14)
        Me.grpKeyboard.Controls.Add(Me.btnKey44)
        Me.grpKeyboard.Controls.Add(Me.btnKey50)
        Me.grpKeyboard.Controls.Add(Me.btnKey3)
        Me.grpKeyboard.Controls.Add(Me.btnKey13)
        Me.grpKeyboard.Controls.Add(Me.btnKey43)
        Me.grpKeyboard.Controls.Add(Me.btnKey48)
        Me.grpKeyboard.Controls.Add(Me.btnKey4)
        Me.grpKeyboard.Controls.Add(Me.btnKey22)
        Me.grpKeyboard.Controls.Add(Me.btnKey42)
        Me.grpKeyboard.Controls.Add(Me.btnKey39)
        Me.grpKeyboard.Controls.Add(Me.btnKey5)
        Me.grpKeyboard.Controls.Add(Me.btnKey24)
        Me.grpKeyboard.Controls.Add(Me.btnKey41)
        Me.grpKeyboard.Controls.Add(Me.btnKey40)
        Me.grpKeyboard.Controls.Add(Me.btnKey11)
        Me.grpKeyboard.Font = Nothing
        Me.grpKeyboard.Name = "grpKeyboard"
        Me.grpKeyboard.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = Nothing
        Me.TabPage1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackgroundImage = Nothing
        Me.TabPage1.Controls.Add(Me.lblBB1)
        Me.TabPage1.Controls.Add(Me.lblBB2)
        Me.TabPage1.Controls.Add(Me.btnKey63)
        Me.TabPage1.Controls.Add(Me.btnKey70)
        Me.TabPage1.Controls.Add(Me.btnKey76)
        Me.TabPage1.Controls.Add(Me.btnKey84)
        Me.TabPage1.Controls.Add(Me.btnKey91)
        Me.TabPage1.Controls.Add(Me.btnKey64)
        Me.TabPage1.Controls.Add(Me.btnKey77)
        Me.TabPage1.Controls.Add(Me.btnKey78)
        Me.TabPage1.Controls.Add(Me.btnKey85)
        Me.TabPage1.Controls.Add(Me.btnKey92)
        Me.TabPage1.Controls.Add(Me.btnKey65)
        Me.TabPage1.Controls.Add(Me.btnKey72)
        Me.TabPage1.Controls.Add(Me.btnKey71)
        Me.TabPage1.Controls.Add(Me.btnKey80)
        Me.TabPage1.Controls.Add(Me.btnKey79)
        Me.TabPage1.Controls.Add(Me.btnKey87)
        Me.TabPage1.Controls.Add(Me.btnKey86)
        Me.TabPage1.Controls.Add(Me.btnKey94)
        Me.TabPage1.Controls.Add(Me.btnKey93)
        Me.TabPage1.Controls.Add(Me.btnKey67)
        Me.TabPage1.Controls.Add(Me.btnKey66)
        Me.TabPage1.Controls.Add(Me.btnKey73)
        Me.TabPage1.Controls.Add(Me.btnKey81)
        Me.TabPage1.Controls.Add(Me.btnKey88)
        Me.TabPage1.Controls.Add(Me.btnKey95)
        Me.TabPage1.Controls.Add(Me.btnKey68)
        Me.TabPage1.Controls.Add(Me.btnKey74)
        Me.TabPage1.Controls.Add(Me.btnKey82)
        Me.TabPage1.Controls.Add(Me.btnKey89)
        Me.TabPage1.Controls.Add(Me.btnKey96)
        Me.TabPage1.Controls.Add(Me.btnKey69)
        Me.TabPage1.Controls.Add(Me.btnKey75)
        Me.TabPage1.Controls.Add(Me.btnKey83)
        Me.TabPage1.Controls.Add(Me.btnKey90)
        Me.TabPage1.Font = Nothing
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblBB1
        '
        Me.lblBB1.AccessibleDescription = Nothing
        Me.lblBB1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblBB1, "lblBB1")
        Me.lblBB1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblBB1.Name = "lblBB1"
        '
        'lblBB2
        '
        Me.lblBB2.AccessibleDescription = Nothing
        Me.lblBB2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblBB2, "lblBB2")
        Me.lblBB2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblBB2.Name = "lblBB2"
        '
        'btnKey63
        '
        Me.btnKey63.AccessibleDescription = Nothing
        Me.btnKey63.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey63, "btnKey63")
        Me.btnKey63.BackgroundImage = Nothing
        Me.btnKey63.Name = "btnKey63"
        Me.btnKey63.TabStop = False
        Me.btnKey63.Tag = "20"
        Me.btnKey63.UseVisualStyleBackColor = True
        '
        'btnKey70
        '
        Me.btnKey70.AccessibleDescription = Nothing
        Me.btnKey70.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey70, "btnKey70")
        Me.btnKey70.BackgroundImage = Nothing
        Me.btnKey70.Name = "btnKey70"
        Me.btnKey70.TabStop = False
        Me.btnKey70.Tag = "21"
        Me.btnKey70.UseVisualStyleBackColor = True
        '
        'btnKey76
        '
        Me.btnKey76.AccessibleDescription = Nothing
        Me.btnKey76.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey76, "btnKey76")
        Me.btnKey76.BackgroundImage = Nothing
        Me.btnKey76.Name = "btnKey76"
        Me.btnKey76.TabStop = False
        Me.btnKey76.Tag = "22"
        Me.btnKey76.UseVisualStyleBackColor = True
        '
        'btnKey84
        '
        Me.btnKey84.AccessibleDescription = Nothing
        Me.btnKey84.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey84, "btnKey84")
        Me.btnKey84.BackgroundImage = Nothing
        Me.btnKey84.Name = "btnKey84"
        Me.btnKey84.TabStop = False
        Me.btnKey84.Tag = "23"
        Me.btnKey84.UseVisualStyleBackColor = True
        '
        'btnKey91
        '
        Me.btnKey91.AccessibleDescription = Nothing
        Me.btnKey91.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey91, "btnKey91")
        Me.btnKey91.BackgroundImage = Nothing
        Me.btnKey91.Name = "btnKey91"
        Me.btnKey91.TabStop = False
        Me.btnKey91.Tag = "24"
        Me.btnKey91.UseVisualStyleBackColor = True
        '
        'btnKey64
        '
        Me.btnKey64.AccessibleDescription = Nothing
        Me.btnKey64.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey64, "btnKey64")
        Me.btnKey64.BackgroundImage = Nothing
        Me.btnKey64.Name = "btnKey64"
        Me.btnKey64.TabStop = False
        Me.btnKey64.Tag = "25"
        Me.btnKey64.UseVisualStyleBackColor = True
        '
        'btnKey77
        '
        Me.btnKey77.AccessibleDescription = Nothing
        Me.btnKey77.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey77, "btnKey77")
        Me.btnKey77.BackgroundImage = Nothing
        Me.btnKey77.Name = "btnKey77"
        Me.btnKey77.TabStop = False
        Me.btnKey77.Tag = "26"
        Me.btnKey77.UseVisualStyleBackColor = True
        '
        'btnKey78
        '
        Me.btnKey78.AccessibleDescription = Nothing
        Me.btnKey78.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey78, "btnKey78")
        Me.btnKey78.BackgroundImage = Nothing
        Me.btnKey78.Name = "btnKey78"
        Me.btnKey78.TabStop = False
        Me.btnKey78.Tag = "27"
        Me.btnKey78.UseVisualStyleBackColor = True
        '
        'btnKey85
        '
        Me.btnKey85.AccessibleDescription = Nothing
        Me.btnKey85.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey85, "btnKey85")
        Me.btnKey85.BackgroundImage = Nothing
        Me.btnKey85.Name = "btnKey85"
        Me.btnKey85.TabStop = False
        Me.btnKey85.Tag = "28"
        Me.btnKey85.UseVisualStyleBackColor = True
        '
        'btnKey92
        '
        Me.btnKey92.AccessibleDescription = Nothing
        Me.btnKey92.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey92, "btnKey92")
        Me.btnKey92.BackgroundImage = Nothing
        Me.btnKey92.Name = "btnKey92"
        Me.btnKey92.TabStop = False
        Me.btnKey92.Tag = "29"
        Me.btnKey92.UseVisualStyleBackColor = True
        '
        'btnKey65
        '
        Me.btnKey65.AccessibleDescription = Nothing
        Me.btnKey65.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey65, "btnKey65")
        Me.btnKey65.BackgroundImage = Nothing
        Me.btnKey65.Name = "btnKey65"
        Me.btnKey65.TabStop = False
        Me.btnKey65.Tag = "2A"
        Me.btnKey65.UseVisualStyleBackColor = True
        '
        'btnKey72
        '
        Me.btnKey72.AccessibleDescription = Nothing
        Me.btnKey72.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey72, "btnKey72")
        Me.btnKey72.BackgroundImage = Nothing
        Me.btnKey72.Name = "btnKey72"
        Me.btnKey72.TabStop = False
        Me.btnKey72.Tag = "3A"
        Me.btnKey72.UseVisualStyleBackColor = True
        '
        'btnKey71
        '
        Me.btnKey71.AccessibleDescription = Nothing
        Me.btnKey71.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey71, "btnKey71")
        Me.btnKey71.BackgroundImage = Nothing
        Me.btnKey71.Name = "btnKey71"
        Me.btnKey71.TabStop = False
        Me.btnKey71.Tag = "2B"
        Me.btnKey71.UseVisualStyleBackColor = True
        '
        'btnKey80
        '
        Me.btnKey80.AccessibleDescription = Nothing
        Me.btnKey80.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey80, "btnKey80")
        Me.btnKey80.BackgroundImage = Nothing
        Me.btnKey80.Name = "btnKey80"
        Me.btnKey80.TabStop = False
        Me.btnKey80.Tag = "3B"
        Me.btnKey80.UseVisualStyleBackColor = True
        '
        'btnKey79
        '
        Me.btnKey79.AccessibleDescription = Nothing
        Me.btnKey79.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey79, "btnKey79")
        Me.btnKey79.BackgroundImage = Nothing
        Me.btnKey79.Name = "btnKey79"
        Me.btnKey79.TabStop = False
        Me.btnKey79.Tag = "2C"
        Me.btnKey79.UseVisualStyleBackColor = True
        '
        'btnKey87
        '
        Me.btnKey87.AccessibleDescription = Nothing
        Me.btnKey87.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey87, "btnKey87")
        Me.btnKey87.BackgroundImage = Nothing
        Me.btnKey87.Name = "btnKey87"
        Me.btnKey87.TabStop = False
        Me.btnKey87.Tag = "3C"
        Me.btnKey87.UseVisualStyleBackColor = True
        '
        'btnKey86
        '
        Me.btnKey86.AccessibleDescription = Nothing
        Me.btnKey86.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey86, "btnKey86")
        Me.btnKey86.BackgroundImage = Nothing
        Me.btnKey86.Name = "btnKey86"
        Me.btnKey86.TabStop = False
        Me.btnKey86.Tag = "2D"
        Me.btnKey86.UseVisualStyleBackColor = True
        '
        'btnKey94
        '
        Me.btnKey94.AccessibleDescription = Nothing
        Me.btnKey94.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey94, "btnKey94")
        Me.btnKey94.BackgroundImage = Nothing
        Me.btnKey94.Name = "btnKey94"
        Me.btnKey94.TabStop = False
        Me.btnKey94.Tag = "3D"
        Me.btnKey94.UseVisualStyleBackColor = True
        '
        'btnKey93
        '
        Me.btnKey93.AccessibleDescription = Nothing
        Me.btnKey93.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey93, "btnKey93")
        Me.btnKey93.BackgroundImage = Nothing
        Me.btnKey93.Name = "btnKey93"
        Me.btnKey93.TabStop = False
        Me.btnKey93.Tag = "2E"
        Me.btnKey93.UseVisualStyleBackColor = True
        '
        'btnKey67
        '
        Me.btnKey67.AccessibleDescription = Nothing
        Me.btnKey67.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey67, "btnKey67")
        Me.btnKey67.BackgroundImage = Nothing
        Me.btnKey67.Name = "btnKey67"
        Me.btnKey67.TabStop = False
        Me.btnKey67.Tag = "3E"
        Me.btnKey67.UseVisualStyleBackColor = True
        '
        'btnKey66
        '
        Me.btnKey66.AccessibleDescription = Nothing
        Me.btnKey66.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey66, "btnKey66")
        Me.btnKey66.BackgroundImage = Nothing
        Me.btnKey66.Name = "btnKey66"
        Me.btnKey66.TabStop = False
        Me.btnKey66.Tag = "2F"
        Me.btnKey66.UseVisualStyleBackColor = True
        '
        'btnKey73
        '
        Me.btnKey73.AccessibleDescription = Nothing
        Me.btnKey73.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey73, "btnKey73")
        Me.btnKey73.BackgroundImage = Nothing
        Me.btnKey73.Name = "btnKey73"
        Me.btnKey73.TabStop = False
        Me.btnKey73.Tag = "3F"
        Me.btnKey73.UseVisualStyleBackColor = True
        '
        'btnKey81
        '
        Me.btnKey81.AccessibleDescription = Nothing
        Me.btnKey81.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey81, "btnKey81")
        Me.btnKey81.BackgroundImage = Nothing
        Me.btnKey81.Name = "btnKey81"
        Me.btnKey81.TabStop = False
        Me.btnKey81.Tag = "40"
        Me.btnKey81.UseVisualStyleBackColor = True
        '
        'btnKey88
        '
        Me.btnKey88.AccessibleDescription = Nothing
        Me.btnKey88.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey88, "btnKey88")
        Me.btnKey88.BackgroundImage = Nothing
        Me.btnKey88.Name = "btnKey88"
        Me.btnKey88.TabStop = False
        Me.btnKey88.Tag = "5B"
        Me.btnKey88.UseVisualStyleBackColor = True
        '
        'btnKey95
        '
        Me.btnKey95.AccessibleDescription = Nothing
        Me.btnKey95.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey95, "btnKey95")
        Me.btnKey95.BackgroundImage = Nothing
        Me.btnKey95.Name = "btnKey95"
        Me.btnKey95.TabStop = False
        Me.btnKey95.Tag = "5C"
        Me.btnKey95.UseVisualStyleBackColor = True
        '
        'btnKey68
        '
        Me.btnKey68.AccessibleDescription = Nothing
        Me.btnKey68.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey68, "btnKey68")
        Me.btnKey68.BackgroundImage = Nothing
        Me.btnKey68.Name = "btnKey68"
        Me.btnKey68.TabStop = False
        Me.btnKey68.Tag = "5D"
        Me.btnKey68.UseVisualStyleBackColor = True
        '
        'btnKey74
        '
        Me.btnKey74.AccessibleDescription = Nothing
        Me.btnKey74.AccessibleName = Nothing
    End Sub

End Class
End Namespace
