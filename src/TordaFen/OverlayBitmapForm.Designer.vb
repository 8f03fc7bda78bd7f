Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class OverlayBitmapForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OverlayBitmapForm))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkTransparencyOn = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.trkbarBlue = New System.Windows.Forms.TrackBar()
        Me.lblBlue = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.trkbarGreen = New System.Windows.Forms.TrackBar()
        Me.lblGreen = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.trkbarRed = New System.Windows.Forms.TrackBar()
        Me.lblRed = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbPosition = New System.Windows.Forms.ComboBox()
        Me.numOutCh = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numBlending = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbBitmap = New System.Windows.Forms.ComboBox()
        Me.cmbOverlayBitmapOutput = New System.Windows.Forms.ComboBox()
        Me.GroupBox6.SuspendLayout()
        CType(Me.trkbarBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkbarGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkbarRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOutCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBlending, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.chkTransparencyOn)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.trkbarBlue)
        Me.GroupBox6.Controls.Add(Me.lblBlue)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.trkbarGreen)
        Me.GroupBox6.Controls.Add(Me.lblGreen)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.trkbarRed)
        Me.GroupBox6.Controls.Add(Me.lblRed)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'chkTransparencyOn
        '
        resources.ApplyResources(Me.chkTransparencyOn, "chkTransparencyOn")
        Me.chkTransparencyOn.Name = "chkTransparencyOn"
        Me.chkTransparencyOn.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'trkbarBlue
        '
        resources.ApplyResources(Me.trkbarBlue, "trkbarBlue")
        Me.trkbarBlue.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkbarBlue.Maximum = 255
        Me.trkbarBlue.Name = "trkbarBlue"
        Me.trkbarBlue.TickFrequency = 15
        '
        'lblBlue
        '
        resources.ApplyResources(Me.lblBlue, "lblBlue")
        Me.lblBlue.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblBlue.Name = "lblBlue"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'trkbarGreen
        '
        resources.ApplyResources(Me.trkbarGreen, "trkbarGreen")
        Me.trkbarGreen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkbarGreen.Maximum = 255
        Me.trkbarGreen.Name = "trkbarGreen"
        Me.trkbarGreen.TickFrequency = 15
        '
        'lblGreen
        '
        resources.ApplyResources(Me.lblGreen, "lblGreen")
        Me.lblGreen.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblGreen.Name = "lblGreen"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'trkbarRed
        '
        resources.ApplyResources(Me.trkbarRed, "trkbarRed")
        Me.trkbarRed.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkbarRed.Maximum = 255
        Me.trkbarRed.Name = "trkbarRed"
        Me.trkbarRed.TickFrequency = 15
        '
        'lblRed
        '
        resources.ApplyResources(Me.lblRed, "lblRed")
        Me.lblRed.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblRed.Name = "lblRed"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'cmbPosition
        '
        resources.ApplyResources(Me.cmbPosition, "cmbPosition")
        Me.cmbPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosition.FormattingEnabled = True
        Me.cmbPosition.Items.AddRange(New Object() {resources.GetString("cmbPosition.Items"), resources.GetString("cmbPosition.Items1"), resources.GetString("cmbPosition.Items2"), resources.GetString("cmbPosition.Items3"), resources.GetString("cmbPosition.Items4")})
        Me.cmbPosition.Name = "cmbPosition"
        '
        'numOutCh
        '
        resources.ApplyResources(Me.numOutCh, "numOutCh")
        Me.numOutCh.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numOutCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numOutCh.Name = "numOutCh"
        Me.numOutCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Name = "Label4"
        '
        'numBlending
        '
        resources.ApplyResources(Me.numBlending, "numBlending")
        Me.numBlending.Name = "numBlending"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabStop = True
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cmbBitmap
        '
        resources.ApplyResources(Me.cmbBitmap, "cmbBitmap")
        Me.cmbBitmap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBitmap.FormattingEnabled = True
        Me.cmbBitmap.Items.AddRange(New Object() {resources.GetString("cmbBitmap.Items"), resources.GetString("cmbBitmap.Items1"), resources.GetString("cmbBitmap.Items2"), resources.GetString("cmbBitmap.Items3")})
        Me.cmbBitmap.Name = "cmbBitmap"
        '
        'cmbOverlayBitmapOutput
        '
        resources.ApplyResources(Me.cmbOverlayBitmapOutput, "cmbOverlayBitmapOutput")
        Me.cmbOverlayBitmapOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOverlayBitmapOutput.FormattingEnabled = True
        Me.cmbOverlayBitmapOutput.Items.AddRange(New Object() {resources.GetString("cmbOverlayBitmapOutput.Items"), resources.GetString("cmbOverlayBitmapOutput.Items1"), resources.GetString("cmbOverlayBitmapOutput.Items2"), resources.GetString("cmbOverlayBitmapOutput.Items3")})
        Me.cmbOverlayBitmapOutput.Name = "cmbOverlayBitmapOutput"
        '
        'OverlayBitmapForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbBitmap)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbOverlayBitmapOutput)
        Me.Controls.Add(Me.numBlending)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numOutCh)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmbPosition)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OverlayBitmapForm"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.trkbarBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkbarGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkbarRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOutCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBlending, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents trkbarBlue As System.Windows.Forms.TrackBar
    Friend WithEvents lblBlue As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents trkbarGreen As System.Windows.Forms.TrackBar
    Friend WithEvents lblGreen As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents trkbarRed As System.Windows.Forms.TrackBar
    Friend WithEvents lblRed As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbPosition As System.Windows.Forms.ComboBox
    Friend WithEvents numOutCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numBlending As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbBitmap As ComboBox
    Friend WithEvents chkTransparencyOn As CheckBox
    Friend WithEvents cmbOverlayBitmapOutput As ComboBox
End Class
End Namespace
