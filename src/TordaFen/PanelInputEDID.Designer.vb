Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelInputEDID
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelInputEDID))
        Me.LabelPCResolution = New System.Windows.Forms.Label()
        Me.LabelAVResolution = New System.Windows.Forms.Label()
        Me.LabelEDIDData = New System.Windows.Forms.Label()
        Me.grpSpeaker = New System.Windows.Forms.GroupBox()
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
        Me.grpAudioFormat = New System.Windows.Forms.GroupBox()
        Me.btnRegAudio = New System.Windows.Forms.Button()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.grpEDID = New System.Windows.Forms.GroupBox()
        Me.grpInputEDID = New System.Windows.Forms.GroupBox()
        Me.lblIN = New System.Windows.Forms.Label()
        Me.LabelIN = New System.Windows.Forms.Label()
        Me.numIN = New System.Windows.Forms.NumericUpDown()
        Me.cmbAV = New TordaFen.MalfuctionComboBox()
        Me.cmbFreq11 = New TordaFen.MalfuctionComboBox()
        Me.cmbPC = New TordaFen.MalfuctionComboBox()
        Me.cmbEDID = New TordaFen.MalfuctionComboBox()
        Me.grpSpeaker.SuspendLayout()
        Me.pnlSp1.SuspendLayout()
        CType(Me.numSpeekers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAudioFormat.SuspendLayout()
        Me.grpEDID.SuspendLayout()
        Me.grpInputEDID.SuspendLayout()
        CType(Me.numIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelPCResolution
        '
        resources.ApplyResources(Me.LabelPCResolution, "LabelPCResolution")
        Me.LabelPCResolution.Name = "LabelPCResolution"
        '
        'LabelAVResolution
        '
        resources.ApplyResources(Me.LabelAVResolution, "LabelAVResolution")
        Me.LabelAVResolution.Name = "LabelAVResolution"
        '
        'LabelEDIDData
        '
        resources.ApplyResources(Me.LabelEDIDData, "LabelEDIDData")
        Me.LabelEDIDData.Name = "LabelEDIDData"
        '
        'grpSpeaker
        '
        resources.ApplyResources(Me.grpSpeaker, "grpSpeaker")
        Me.grpSpeaker.Controls.Add(Me.pnlSp1)
        Me.grpSpeaker.Controls.Add(Me.btnReg)
        Me.grpSpeaker.Controls.Add(Me.Label28)
        Me.grpSpeaker.Controls.Add(Me.numSpeekers)
        Me.grpSpeaker.Name = "grpSpeaker"
        Me.grpSpeaker.TabStop = False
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
        'grpAudioFormat
        '
        resources.ApplyResources(Me.grpAudioFormat, "grpAudioFormat")
        Me.grpAudioFormat.Controls.Add(Me.cmbFreq11)
        Me.grpAudioFormat.Controls.Add(Me.btnRegAudio)
        Me.grpAudioFormat.Controls.Add(Me.Label213)
        Me.grpAudioFormat.Controls.Add(Me.Label214)
        Me.grpAudioFormat.Controls.Add(Me.Label215)
        Me.grpAudioFormat.Name = "grpAudioFormat"
        Me.grpAudioFormat.TabStop = False
        '
        'btnRegAudio
        '
        resources.ApplyResources(Me.btnRegAudio, "btnRegAudio")
        Me.btnRegAudio.Name = "btnRegAudio"
        Me.btnRegAudio.UseVisualStyleBackColor = True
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
        'grpEDID
        '
        resources.ApplyResources(Me.grpEDID, "grpEDID")
        Me.grpEDID.Controls.Add(Me.cmbAV)
        Me.grpEDID.Controls.Add(Me.cmbPC)
        Me.grpEDID.Controls.Add(Me.cmbEDID)
        Me.grpEDID.Controls.Add(Me.grpAudioFormat)
        Me.grpEDID.Controls.Add(Me.grpSpeaker)
        Me.grpEDID.Controls.Add(Me.LabelEDIDData)
        Me.grpEDID.Controls.Add(Me.LabelAVResolution)
        Me.grpEDID.Controls.Add(Me.LabelPCResolution)
        Me.grpEDID.Name = "grpEDID"
        Me.grpEDID.TabStop = False
        '
        'grpInputEDID
        '
        resources.ApplyResources(Me.grpInputEDID, "grpInputEDID")
        Me.grpInputEDID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.grpInputEDID.Controls.Add(Me.lblIN)
        Me.grpInputEDID.Controls.Add(Me.LabelIN)
        Me.grpInputEDID.Controls.Add(Me.numIN)
        Me.grpInputEDID.Controls.Add(Me.grpEDID)
        Me.grpInputEDID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpInputEDID.Name = "grpInputEDID"
        Me.grpInputEDID.TabStop = False
        '
        'lblIN
        '
        resources.ApplyResources(Me.lblIN, "lblIN")
        Me.lblIN.Name = "lblIN"
        '
        'LabelIN
        '
        resources.ApplyResources(Me.LabelIN, "LabelIN")
        Me.LabelIN.Name = "LabelIN"
        '
        'numIN
        '
        resources.ApplyResources(Me.numIN, "numIN")
        Me.numIN.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numIN.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIN.Name = "numIN"
        Me.numIN.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbAV
        '
        resources.ApplyResources(Me.cmbAV, "cmbAV")
        Me.cmbAV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAV.FormattingEnabled = True
        Me.cmbAV.Items.AddRange(New Object() {resources.GetString("cmbAV.Items"), resources.GetString("cmbAV.Items1"), resources.GetString("cmbAV.Items2"), resources.GetString("cmbAV.Items3"), resources.GetString("cmbAV.Items4"), resources.GetString("cmbAV.Items5")})
        Me.cmbAV.Name = "cmbAV"
        '
        'cmbFreq11
        '
        resources.ApplyResources(Me.cmbFreq11, "cmbFreq11")
        Me.cmbFreq11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreq11.FormattingEnabled = True
        Me.cmbFreq11.Items.AddRange(New Object() {resources.GetString("cmbFreq11.Items"), resources.GetString("cmbFreq11.Items1"), resources.GetString("cmbFreq11.Items2"), resources.GetString("cmbFreq11.Items3"), resources.GetString("cmbFreq11.Items4"), resources.GetString("cmbFreq11.Items5"), resources.GetString("cmbFreq11.Items6")})
        Me.cmbFreq11.Name = "cmbFreq11"
        '
        'cmbPC
        '
        resources.ApplyResources(Me.cmbPC, "cmbPC")
        Me.cmbPC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPC.FormattingEnabled = True
        Me.cmbPC.Items.AddRange(New Object() {resources.GetString("cmbPC.Items"), resources.GetString("cmbPC.Items1"), resources.GetString("cmbPC.Items2"), resources.GetString("cmbPC.Items3"), resources.GetString("cmbPC.Items4"), resources.GetString("cmbPC.Items5"), resources.GetString("cmbPC.Items6"), resources.GetString("cmbPC.Items7"), resources.GetString("cmbPC.Items8"), resources.GetString("cmbPC.Items9"), resources.GetString("cmbPC.Items10"), resources.GetString("cmbPC.Items11"), resources.GetString("cmbPC.Items12"), resources.GetString("cmbPC.Items13"), resources.GetString("cmbPC.Items14"), resources.GetString("cmbPC.Items15"), resources.GetString("cmbPC.Items16"), resources.GetString("cmbPC.Items17")})
        Me.cmbPC.Name = "cmbPC"
        '
        'cmbEDID
        '
        resources.ApplyResources(Me.cmbEDID, "cmbEDID")
        Me.cmbEDID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEDID.FormattingEnabled = True
        Me.cmbEDID.Items.AddRange(New Object() {resources.GetString("cmbEDID.Items"), resources.GetString("cmbEDID.Items1"), resources.GetString("cmbEDID.Items2"), resources.GetString("cmbEDID.Items3"), resources.GetString("cmbEDID.Items4"), resources.GetString("cmbEDID.Items5"), resources.GetString("cmbEDID.Items6"), resources.GetString("cmbEDID.Items7"), resources.GetString("cmbEDID.Items8"), resources.GetString("cmbEDID.Items9"), resources.GetString("cmbEDID.Items10"), resources.GetString("cmbEDID.Items11"), resources.GetString("cmbEDID.Items12"), resources.GetString("cmbEDID.Items13"), resources.GetString("cmbEDID.Items14"), resources.GetString("cmbEDID.Items15"), resources.GetString("cmbEDID.Items16"), resources.GetString("cmbEDID.Items17"), resources.GetString("cmbEDID.Items18"), resources.GetString("cmbEDID.Items19"), resources.GetString("cmbEDID.Items20"), resources.GetString("cmbEDID.Items21"), resources.GetString("cmbEDID.Items22"), resources.GetString("cmbEDID.Items23"), resources.GetString("cmbEDID.Items24"), resources.GetString("cmbEDID.Items25"), resources.GetString("cmbEDID.Items26"), resources.GetString("cmbEDID.Items27"), resources.GetString("cmbEDID.Items28"), resources.GetString("cmbEDID.Items29"), resources.GetString("cmbEDID.Items30"), resources.GetString("cmbEDID.Items31"), resources.GetString("cmbEDID.Items32"), resources.GetString("cmbEDID.Items33"), resources.GetString("cmbEDID.Items34"), resources.GetString("cmbEDID.Items35"), resources.GetString("cmbEDID.Items36"), resources.GetString("cmbEDID.Items37"), resources.GetString("cmbEDID.Items38"), resources.GetString("cmbEDID.Items39"), resources.GetString("cmbEDID.Items40"), resources.GetString("cmbEDID.Items41"), resources.GetString("cmbEDID.Items42"), resources.GetString("cmbEDID.Items43"), resources.GetString("cmbEDID.Items44"), resources.GetString("cmbEDID.Items45"), resources.GetString("cmbEDID.Items46"), resources.GetString("cmbEDID.Items47"), resources.GetString("cmbEDID.Items48"), resources.GetString("cmbEDID.Items49"), resources.GetString("cmbEDID.Items50"), resources.GetString("cmbEDID.Items51"), resources.GetString("cmbEDID.Items52"), resources.GetString("cmbEDID.Items53"), resources.GetString("cmbEDID.Items54"), resources.GetString("cmbEDID.Items55"), resources.GetString("cmbEDID.Items56"), resources.GetString("cmbEDID.Items57"), resources.GetString("cmbEDID.Items58"), resources.GetString("cmbEDID.Items59"), resources.GetString("cmbEDID.Items60"), resources.GetString("cmbEDID.Items61"), resources.GetString("cmbEDID.Items62"), resources.GetString("cmbEDID.Items63"), resources.GetString("cmbEDID.Items64")})
        Me.cmbEDID.Name = "cmbEDID"
        '
        'PanelInputEDID
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpInputEDID)
        Me.Name = "PanelInputEDID"
        Me.grpSpeaker.ResumeLayout(False)
        Me.pnlSp1.ResumeLayout(False)
        Me.pnlSp1.PerformLayout()
        CType(Me.numSpeekers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAudioFormat.ResumeLayout(False)
        Me.grpAudioFormat.PerformLayout()
        Me.grpEDID.ResumeLayout(False)
        Me.grpEDID.PerformLayout()
        Me.grpInputEDID.ResumeLayout(False)
        CType(Me.numIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelPCResolution As Label
    Friend WithEvents LabelAVResolution As Label
    Friend WithEvents LabelEDIDData As Label
    Friend WithEvents grpSpeaker As GroupBox
    Friend WithEvents pnlSp1 As Panel
    Friend WithEvents chkSp10 As CheckBox
    Friend WithEvents chkSp09 As CheckBox
    Friend WithEvents chkSp08 As CheckBox
    Friend WithEvents chkSp07 As CheckBox
    Friend WithEvents chkSp06 As CheckBox
    Friend WithEvents chkSp05 As CheckBox
    Friend WithEvents chkSp03 As CheckBox
    Friend WithEvents chkSp04 As CheckBox
    Friend WithEvents chkSp02 As CheckBox
    Friend WithEvents chkSp01 As CheckBox
    Friend WithEvents chkSp00 As CheckBox
    Friend WithEvents btnReg As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents numSpeekers As NumericUpDown
    Friend WithEvents grpAudioFormat As GroupBox
    Friend WithEvents btnRegAudio As Button
    Friend WithEvents Label213 As Label
    Friend WithEvents Label214 As Label
    Friend WithEvents Label215 As Label
    Friend WithEvents cmbEDID As MalfuctionComboBox
    Friend WithEvents cmbPC As MalfuctionComboBox
    Friend WithEvents cmbAV As MalfuctionComboBox
    Friend WithEvents grpEDID As GroupBox
    Friend WithEvents grpInputEDID As GroupBox
    Friend WithEvents LabelIN As Label
    Friend WithEvents numIN As NumericUpDown
    Friend WithEvents lblIN As Label
    Friend WithEvents cmbFreq11 As MalfuctionComboBox
End Class
End Namespace
