Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBmpOutput
    Inherits System.Windows.Forms.Form

    'Form は、Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBmpOutput))
        Me.btn1On0 = New System.Windows.Forms.Button()
        Me.btn1On1 = New System.Windows.Forms.Button()
        Me.btn1On2 = New System.Windows.Forms.Button()
        Me.btn1On4 = New System.Windows.Forms.Button()
        Me.btn1On3 = New System.Windows.Forms.Button()
        Me.pic1Bmp2 = New System.Windows.Forms.PictureBox()
        Me.pic1Bmp3 = New System.Windows.Forms.PictureBox()
        Me.pic1Bmp4 = New System.Windows.Forms.PictureBox()
        Me.pic1Bmp0 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.pic1Bmp1 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btn2On1 = New System.Windows.Forms.Button()
        Me.btn2On0 = New System.Windows.Forms.Button()
        Me.pic2Bmp1 = New System.Windows.Forms.PictureBox()
        Me.pic2Bmp0 = New System.Windows.Forms.PictureBox()
        Me.btn2On2 = New System.Windows.Forms.Button()
        Me.pic2Bmp4 = New System.Windows.Forms.PictureBox()
        Me.btn2On3 = New System.Windows.Forms.Button()
        Me.pic2Bmp3 = New System.Windows.Forms.PictureBox()
        Me.btn2On4 = New System.Windows.Forms.Button()
        Me.pic2Bmp2 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btn3On1 = New System.Windows.Forms.Button()
        Me.btn3On0 = New System.Windows.Forms.Button()
        Me.pic3Bmp1 = New System.Windows.Forms.PictureBox()
        Me.pic3Bmp0 = New System.Windows.Forms.PictureBox()
        Me.btn3On2 = New System.Windows.Forms.Button()
        Me.pic3Bmp4 = New System.Windows.Forms.PictureBox()
        Me.btn3On3 = New System.Windows.Forms.Button()
        Me.pic3Bmp3 = New System.Windows.Forms.PictureBox()
        Me.btn3On4 = New System.Windows.Forms.Button()
        Me.pic3Bmp2 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btn4On1 = New System.Windows.Forms.Button()
        Me.btn4On0 = New System.Windows.Forms.Button()
        Me.pic4Bmp1 = New System.Windows.Forms.PictureBox()
        Me.pic4Bmp0 = New System.Windows.Forms.PictureBox()
        Me.btn4On2 = New System.Windows.Forms.Button()
        Me.pic4Bmp4 = New System.Windows.Forms.PictureBox()
        Me.btn4On3 = New System.Windows.Forms.Button()
        Me.pic4Bmp3 = New System.Windows.Forms.PictureBox()
        Me.btn4On4 = New System.Windows.Forms.Button()
        Me.pic4Bmp2 = New System.Windows.Forms.PictureBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.btn5On1 = New System.Windows.Forms.Button()
        Me.btn5On0 = New System.Windows.Forms.Button()
        Me.pic5Bmp1 = New System.Windows.Forms.PictureBox()
        Me.pic5Bmp0 = New System.Windows.Forms.PictureBox()
        Me.btn5On2 = New System.Windows.Forms.Button()
        Me.pic5Bmp4 = New System.Windows.Forms.PictureBox()
        Me.btn5On3 = New System.Windows.Forms.Button()
        Me.pic5Bmp3 = New System.Windows.Forms.PictureBox()
        Me.btn5On4 = New System.Windows.Forms.Button()
        Me.pic5Bmp2 = New System.Windows.Forms.PictureBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.btn6On1 = New System.Windows.Forms.Button()
        Me.btn6On0 = New System.Windows.Forms.Button()
        Me.pic6Bmp1 = New System.Windows.Forms.PictureBox()
        Me.pic6Bmp0 = New System.Windows.Forms.PictureBox()
        Me.btn6On2 = New System.Windows.Forms.Button()
        Me.pic6Bmp4 = New System.Windows.Forms.PictureBox()
        Me.btn6On3 = New System.Windows.Forms.Button()
        Me.pic6Bmp3 = New System.Windows.Forms.PictureBox()
        Me.btn6On4 = New System.Windows.Forms.Button()
        Me.pic6Bmp2 = New System.Windows.Forms.PictureBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.btn7On1 = New System.Windows.Forms.Button()
        Me.btn7On0 = New System.Windows.Forms.Button()
        Me.pic7Bmp1 = New System.Windows.Forms.PictureBox()
        Me.pic7Bmp0 = New System.Windows.Forms.PictureBox()
        Me.btn7On2 = New System.Windows.Forms.Button()
        Me.pic7Bmp4 = New System.Windows.Forms.PictureBox()
        Me.btn7On3 = New System.Windows.Forms.Button()
        Me.pic7Bmp3 = New System.Windows.Forms.PictureBox()
        Me.btn7On4 = New System.Windows.Forms.Button()
        Me.pic7Bmp2 = New System.Windows.Forms.PictureBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.btn8On1 = New System.Windows.Forms.Button()
        Me.btn8On0 = New System.Windows.Forms.Button()
        Me.pic8Bmp1 = New System.Windows.Forms.PictureBox()
        Me.pic8Bmp0 = New System.Windows.Forms.PictureBox()
        Me.btn8On2 = New System.Windows.Forms.Button()
        Me.pic8Bmp4 = New System.Windows.Forms.PictureBox()
        Me.btn8On3 = New System.Windows.Forms.Button()
        Me.pic8Bmp3 = New System.Windows.Forms.PictureBox()
        Me.btn8On4 = New System.Windows.Forms.Button()
        Me.pic8Bmp2 = New System.Windows.Forms.PictureBox()
        CType(Me.pic1Bmp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1Bmp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1Bmp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1Bmp0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.pic1Bmp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.pic2Bmp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2Bmp0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2Bmp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2Bmp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2Bmp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.pic3Bmp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3Bmp0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3Bmp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3Bmp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3Bmp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.pic4Bmp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4Bmp0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4Bmp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4Bmp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4Bmp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.pic5Bmp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic5Bmp0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic5Bmp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic5Bmp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic5Bmp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.pic6Bmp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6Bmp0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6Bmp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6Bmp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6Bmp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.pic7Bmp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic7Bmp0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic7Bmp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic7Bmp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic7Bmp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.pic8Bmp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic8Bmp0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic8Bmp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic8Bmp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic8Bmp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn1On0
        '
        resources.ApplyResources(Me.btn1On0, "btn1On0")
        Me.btn1On0.BackColor = System.Drawing.SystemColors.Control
        Me.btn1On0.Name = "btn1On0"
        Me.btn1On0.UseVisualStyleBackColor = True
        '
        'btn1On1
        '
        resources.ApplyResources(Me.btn1On1, "btn1On1")
        Me.btn1On1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn1On1.ForeColor = System.Drawing.Color.Black
        Me.btn1On1.Name = "btn1On1"
        Me.btn1On1.Tag = "pic1Bmp1"
        Me.btn1On1.UseVisualStyleBackColor = True
        '
        'btn1On2
        '
        resources.ApplyResources(Me.btn1On2, "btn1On2")
        Me.btn1On2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn1On2.ForeColor = System.Drawing.Color.Black
        Me.btn1On2.Name = "btn1On2"
        Me.btn1On2.Tag = "pic1Bmp2"
        Me.btn1On2.UseVisualStyleBackColor = True
        '
        'btn1On4
        '
        resources.ApplyResources(Me.btn1On4, "btn1On4")
        Me.btn1On4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn1On4.ForeColor = System.Drawing.Color.Black
        Me.btn1On4.Name = "btn1On4"
        Me.btn1On4.Tag = "pic1Bmp4"
        Me.btn1On4.UseVisualStyleBackColor = True
        '
        'btn1On3
        '
        resources.ApplyResources(Me.btn1On3, "btn1On3")
        Me.btn1On3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn1On3.ForeColor = System.Drawing.Color.Black
        Me.btn1On3.Name = "btn1On3"
        Me.btn1On3.Tag = "pic1Bmp3"
        Me.btn1On3.UseVisualStyleBackColor = True
        '
        'pic1Bmp2
        '
        resources.ApplyResources(Me.pic1Bmp2, "pic1Bmp2")
        Me.pic1Bmp2.BackColor = System.Drawing.Color.Gray
        Me.pic1Bmp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic1Bmp2.Name = "pic1Bmp2"
        Me.pic1Bmp2.TabStop = False
        '
        'pic1Bmp3
        '
        resources.ApplyResources(Me.pic1Bmp3, "pic1Bmp3")
        Me.pic1Bmp3.BackColor = System.Drawing.Color.Gray
        Me.pic1Bmp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic1Bmp3.Name = "pic1Bmp3"
        Me.pic1Bmp3.TabStop = False
        '
        'pic1Bmp4
        '
        resources.ApplyResources(Me.pic1Bmp4, "pic1Bmp4")
        Me.pic1Bmp4.BackColor = System.Drawing.Color.Gray
        Me.pic1Bmp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic1Bmp4.Name = "pic1Bmp4"
        Me.pic1Bmp4.TabStop = False
        '
        'pic1Bmp0
        '
        resources.ApplyResources(Me.pic1Bmp0, "pic1Bmp0")
        Me.pic1Bmp0.BackColor = System.Drawing.Color.Gray
        Me.pic1Bmp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic1Bmp0.Name = "pic1Bmp0"
        Me.pic1Bmp0.TabStop = False
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Name = "Label28"
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.btn1On1)
        Me.TabPage1.Controls.Add(Me.btn1On0)
        Me.TabPage1.Controls.Add(Me.pic1Bmp1)
        Me.TabPage1.Controls.Add(Me.pic1Bmp0)
        Me.TabPage1.Controls.Add(Me.btn1On2)
        Me.TabPage1.Controls.Add(Me.pic1Bmp4)
        Me.TabPage1.Controls.Add(Me.btn1On3)
        Me.TabPage1.Controls.Add(Me.pic1Bmp3)
        Me.TabPage1.Controls.Add(Me.btn1On4)
        Me.TabPage1.Controls.Add(Me.pic1Bmp2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'pic1Bmp1
        '
        resources.ApplyResources(Me.pic1Bmp1, "pic1Bmp1")
        Me.pic1Bmp1.BackColor = System.Drawing.Color.Gray
        Me.pic1Bmp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic1Bmp1.Name = "pic1Bmp1"
        Me.pic1Bmp1.TabStop = False
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.btn2On1)
        Me.TabPage2.Controls.Add(Me.btn2On0)
        Me.TabPage2.Controls.Add(Me.pic2Bmp1)
        Me.TabPage2.Controls.Add(Me.pic2Bmp0)
        Me.TabPage2.Controls.Add(Me.btn2On2)
        Me.TabPage2.Controls.Add(Me.pic2Bmp4)
        Me.TabPage2.Controls.Add(Me.btn2On3)
        Me.TabPage2.Controls.Add(Me.pic2Bmp3)
        Me.TabPage2.Controls.Add(Me.btn2On4)
        Me.TabPage2.Controls.Add(Me.pic2Bmp2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btn2On1
        '
        resources.ApplyResources(Me.btn2On1, "btn2On1")
        Me.btn2On1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn2On1.ForeColor = System.Drawing.Color.Black
        Me.btn2On1.Name = "btn2On1"
        Me.btn2On1.UseVisualStyleBackColor = True
        '
        'btn2On0
        '
        resources.ApplyResources(Me.btn2On0, "btn2On0")
        Me.btn2On0.BackColor = System.Drawing.SystemColors.Control
        Me.btn2On0.Name = "btn2On0"
        Me.btn2On0.UseVisualStyleBackColor = True
        '
        'pic2Bmp1
        '
        resources.ApplyResources(Me.pic2Bmp1, "pic2Bmp1")
        Me.pic2Bmp1.BackColor = System.Drawing.Color.Gray
        Me.pic2Bmp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic2Bmp1.Name = "pic2Bmp1"
        Me.pic2Bmp1.TabStop = False
        '
        'pic2Bmp0
        '
        resources.ApplyResources(Me.pic2Bmp0, "pic2Bmp0")
        Me.pic2Bmp0.BackColor = System.Drawing.Color.Gray
        Me.pic2Bmp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic2Bmp0.Name = "pic2Bmp0"
        Me.pic2Bmp0.TabStop = False
        '
        'btn2On2
        '
        resources.ApplyResources(Me.btn2On2, "btn2On2")
        Me.btn2On2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn2On2.ForeColor = System.Drawing.Color.Black
        Me.btn2On2.Name = "btn2On2"
        Me.btn2On2.UseVisualStyleBackColor = True
        '
        'pic2Bmp4
        '
        resources.ApplyResources(Me.pic2Bmp4, "pic2Bmp4")
        Me.pic2Bmp4.BackColor = System.Drawing.Color.Gray
        Me.pic2Bmp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic2Bmp4.Name = "pic2Bmp4"
        Me.pic2Bmp4.TabStop = False
        '
        'btn2On3
        '
        resources.ApplyResources(Me.btn2On3, "btn2On3")
        Me.btn2On3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn2On3.ForeColor = System.Drawing.Color.Black
        Me.btn2On3.Name = "btn2On3"
        Me.btn2On3.UseVisualStyleBackColor = True
        '
        'pic2Bmp3
        '
        resources.ApplyResources(Me.pic2Bmp3, "pic2Bmp3")
        Me.pic2Bmp3.BackColor = System.Drawing.Color.Gray
        Me.pic2Bmp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic2Bmp3.Name = "pic2Bmp3"
        Me.pic2Bmp3.TabStop = False
        '
        'btn2On4
        '
        resources.ApplyResources(Me.btn2On4, "btn2On4")
        Me.btn2On4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn2On4.ForeColor = System.Drawing.Color.Black
        Me.btn2On4.Name = "btn2On4"
        Me.btn2On4.UseVisualStyleBackColor = True
        '
        'pic2Bmp2
        '
        resources.ApplyResources(Me.pic2Bmp2, "pic2Bmp2")
        Me.pic2Bmp2.BackColor = System.Drawing.Color.Gray
        Me.pic2Bmp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic2Bmp2.Name = "pic2Bmp2"
        Me.pic2Bmp2.TabStop = False
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.btn3On1)
        Me.TabPage3.Controls.Add(Me.btn3On0)
        Me.TabPage3.Controls.Add(Me.pic3Bmp1)
        Me.TabPage3.Controls.Add(Me.pic3Bmp0)
        Me.TabPage3.Controls.Add(Me.btn3On2)
        Me.TabPage3.Controls.Add(Me.pic3Bmp4)
        Me.TabPage3.Controls.Add(Me.btn3On3)
        Me.TabPage3.Controls.Add(Me.pic3Bmp3)
        Me.TabPage3.Controls.Add(Me.btn3On4)
        Me.TabPage3.Controls.Add(Me.pic3Bmp2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btn3On1
        '
        resources.ApplyResources(Me.btn3On1, "btn3On1")
        Me.btn3On1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn3On1.ForeColor = System.Drawing.Color.Black
        Me.btn3On1.Name = "btn3On1"
        Me.btn3On1.UseVisualStyleBackColor = True
        '
        'btn3On0
        '
        resources.ApplyResources(Me.btn3On0, "btn3On0")
        Me.btn3On0.BackColor = System.Drawing.SystemColors.Control
        Me.btn3On0.Name = "btn3On0"
        Me.btn3On0.UseVisualStyleBackColor = True
        '
        'pic3Bmp1
        '
        resources.ApplyResources(Me.pic3Bmp1, "pic3Bmp1")
        Me.pic3Bmp1.BackColor = System.Drawing.Color.Gray
        Me.pic3Bmp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic3Bmp1.Name = "pic3Bmp1"
        Me.pic3Bmp1.TabStop = False
        '
        'pic3Bmp0
        '
        resources.ApplyResources(Me.pic3Bmp0, "pic3Bmp0")
        Me.pic3Bmp0.BackColor = System.Drawing.Color.Gray
        Me.pic3Bmp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic3Bmp0.Name = "pic3Bmp0"
        Me.pic3Bmp0.TabStop = False
        '
        'btn3On2
        '
        resources.ApplyResources(Me.btn3On2, "btn3On2")
        Me.btn3On2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn3On2.ForeColor = System.Drawing.Color.Black
        Me.btn3On2.Name = "btn3On2"
        Me.btn3On2.UseVisualStyleBackColor = True
        '
        'pic3Bmp4
        '
        resources.ApplyResources(Me.pic3Bmp4, "pic3Bmp4")
        Me.pic3Bmp4.BackColor = System.Drawing.Color.Gray
        Me.pic3Bmp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic3Bmp4.Name = "pic3Bmp4"
        Me.pic3Bmp4.TabStop = False
        '
        'btn3On3
        '
        resources.ApplyResources(Me.btn3On3, "btn3On3")
        Me.btn3On3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn3On3.ForeColor = System.Drawing.Color.Black
        Me.btn3On3.Name = "btn3On3"
        Me.btn3On3.UseVisualStyleBackColor = True
        '
        'pic3Bmp3
        '
        resources.ApplyResources(Me.pic3Bmp3, "pic3Bmp3")
        Me.pic3Bmp3.BackColor = System.Drawing.Color.Gray
        Me.pic3Bmp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic3Bmp3.Name = "pic3Bmp3"
        Me.pic3Bmp3.TabStop = False
        '
        'btn3On4
        '
        resources.ApplyResources(Me.btn3On4, "btn3On4")
        Me.btn3On4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn3On4.ForeColor = System.Drawing.Color.Black
        Me.btn3On4.Name = "btn3On4"
        Me.btn3On4.UseVisualStyleBackColor = True
        '
        'pic3Bmp2
        '
        resources.ApplyResources(Me.pic3Bmp2, "pic3Bmp2")
        Me.pic3Bmp2.BackColor = System.Drawing.Color.Gray
        Me.pic3Bmp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic3Bmp2.Name = "pic3Bmp2"
        Me.pic3Bmp2.TabStop = False
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.btn4On1)
        Me.TabPage4.Controls.Add(Me.btn4On0)
        Me.TabPage4.Controls.Add(Me.pic4Bmp1)
        Me.TabPage4.Controls.Add(Me.pic4Bmp0)
        Me.TabPage4.Controls.Add(Me.btn4On2)
        Me.TabPage4.Controls.Add(Me.pic4Bmp4)
        Me.TabPage4.Controls.Add(Me.btn4On3)
        Me.TabPage4.Controls.Add(Me.pic4Bmp3)
        Me.TabPage4.Controls.Add(Me.btn4On4)
        Me.TabPage4.Controls.Add(Me.pic4Bmp2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btn4On1
        '
        resources.ApplyResources(Me.btn4On1, "btn4On1")
        Me.btn4On1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn4On1.ForeColor = System.Drawing.Color.Black
        Me.btn4On1.Name = "btn4On1"
        Me.btn4On1.UseVisualStyleBackColor = True
        '
        'btn4On0
        '
        resources.ApplyResources(Me.btn4On0, "btn4On0")
        Me.btn4On0.BackColor = System.Drawing.SystemColors.Control
        Me.btn4On0.Name = "btn4On0"
        Me.btn4On0.UseVisualStyleBackColor = True
        '
        'pic4Bmp1
        '
        resources.ApplyResources(Me.pic4Bmp1, "pic4Bmp1")
        Me.pic4Bmp1.BackColor = System.Drawing.Color.Gray
        Me.pic4Bmp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic4Bmp1.Name = "pic4Bmp1"
        Me.pic4Bmp1.TabStop = False
        '
        'pic4Bmp0
        '
        resources.ApplyResources(Me.pic4Bmp0, "pic4Bmp0")
        Me.pic4Bmp0.BackColor = System.Drawing.Color.Gray
        Me.pic4Bmp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic4Bmp0.Name = "pic4Bmp0"
        Me.pic4Bmp0.TabStop = False
        '
        'btn4On2
        '
        resources.ApplyResources(Me.btn4On2, "btn4On2")
        Me.btn4On2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn4On2.ForeColor = System.Drawing.Color.Black
        Me.btn4On2.Name = "btn4On2"
        Me.btn4On2.UseVisualStyleBackColor = True
        '
        'pic4Bmp4
        '
        resources.ApplyResources(Me.pic4Bmp4, "pic4Bmp4")
        Me.pic4Bmp4.BackColor = System.Drawing.Color.Gray
        Me.pic4Bmp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic4Bmp4.Name = "pic4Bmp4"
        Me.pic4Bmp4.TabStop = False
        '
        'btn4On3
        '
        resources.ApplyResources(Me.btn4On3, "btn4On3")
        Me.btn4On3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn4On3.ForeColor = System.Drawing.Color.Black
        Me.btn4On3.Name = "btn4On3"
        Me.btn4On3.UseVisualStyleBackColor = True
        '
        'pic4Bmp3
        '
        resources.ApplyResources(Me.pic4Bmp3, "pic4Bmp3")
        Me.pic4Bmp3.BackColor = System.Drawing.Color.Gray
        Me.pic4Bmp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic4Bmp3.Name = "pic4Bmp3"
        Me.pic4Bmp3.TabStop = False
        '
        'btn4On4
        '
        resources.ApplyResources(Me.btn4On4, "btn4On4")
        Me.btn4On4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn4On4.ForeColor = System.Drawing.Color.Black
        Me.btn4On4.Name = "btn4On4"
        Me.btn4On4.UseVisualStyleBackColor = True
        '
        'pic4Bmp2
        '
        resources.ApplyResources(Me.pic4Bmp2, "pic4Bmp2")
        Me.pic4Bmp2.BackColor = System.Drawing.Color.Gray
        Me.pic4Bmp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic4Bmp2.Name = "pic4Bmp2"
        Me.pic4Bmp2.TabStop = False
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.btn5On1)
        Me.TabPage5.Controls.Add(Me.btn5On0)
        Me.TabPage5.Controls.Add(Me.pic5Bmp1)
        Me.TabPage5.Controls.Add(Me.pic5Bmp0)
        Me.TabPage5.Controls.Add(Me.btn5On2)
        Me.TabPage5.Controls.Add(Me.pic5Bmp4)
        Me.TabPage5.Controls.Add(Me.btn5On3)
        Me.TabPage5.Controls.Add(Me.pic5Bmp3)
        Me.TabPage5.Controls.Add(Me.btn5On4)
        Me.TabPage5.Controls.Add(Me.pic5Bmp2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'btn5On1
        '
        resources.ApplyResources(Me.btn5On1, "btn5On1")
        Me.btn5On1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn5On1.ForeColor = System.Drawing.Color.Black
        Me.btn5On1.Name = "btn5On1"
        Me.btn5On1.Tag = ""
        Me.btn5On1.UseVisualStyleBackColor = True
        '
        'btn5On0
        '
        resources.ApplyResources(Me.btn5On0, "btn5On0")
        Me.btn5On0.BackColor = System.Drawing.SystemColors.Control
        Me.btn5On0.Name = "btn5On0"
        Me.btn5On0.UseVisualStyleBackColor = True
        '
        'pic5Bmp1
        '
        resources.ApplyResources(Me.pic5Bmp1, "pic5Bmp1")
        Me.pic5Bmp1.BackColor = System.Drawing.Color.Gray
        Me.pic5Bmp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic5Bmp1.Name = "pic5Bmp1"
        Me.pic5Bmp1.TabStop = False
        '
        'pic5Bmp0
        '
        resources.ApplyResources(Me.pic5Bmp0, "pic5Bmp0")
        Me.pic5Bmp0.BackColor = System.Drawing.Color.Gray
        Me.pic5Bmp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic5Bmp0.Name = "pic5Bmp0"
        Me.pic5Bmp0.TabStop = False
        '
        'btn5On2
        '
        resources.ApplyResources(Me.btn5On2, "btn5On2")
        Me.btn5On2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn5On2.ForeColor = System.Drawing.Color.Black
        Me.btn5On2.Name = "btn5On2"
        Me.btn5On2.Tag = ""
        Me.btn5On2.UseVisualStyleBackColor = True
        '
        'pic5Bmp4
        '
        resources.ApplyResources(Me.pic5Bmp4, "pic5Bmp4")
        Me.pic5Bmp4.BackColor = System.Drawing.Color.Gray
        Me.pic5Bmp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic5Bmp4.Name = "pic5Bmp4"
        Me.pic5Bmp4.TabStop = False
        '
        'btn5On3
        '
        resources.ApplyResources(Me.btn5On3, "btn5On3")
        Me.btn5On3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn5On3.ForeColor = System.Drawing.Color.Black
        Me.btn5On3.Name = "btn5On3"
        Me.btn5On3.Tag = ""
        Me.btn5On3.UseVisualStyleBackColor = True
        '
        'pic5Bmp3
        '
        resources.ApplyResources(Me.pic5Bmp3, "pic5Bmp3")
        Me.pic5Bmp3.BackColor = System.Drawing.Color.Gray
        Me.pic5Bmp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic5Bmp3.Name = "pic5Bmp3"
        Me.pic5Bmp3.TabStop = False
        '
        'btn5On4
        '
        resources.ApplyResources(Me.btn5On4, "btn5On4")
        Me.btn5On4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn5On4.ForeColor = System.Drawing.Color.Black
        Me.btn5On4.Name = "btn5On4"
        Me.btn5On4.Tag = ""
        Me.btn5On4.UseVisualStyleBackColor = True
        '
        'pic5Bmp2
        '
        resources.ApplyResources(Me.pic5Bmp2, "pic5Bmp2")
        Me.pic5Bmp2.BackColor = System.Drawing.Color.Gray
        Me.pic5Bmp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic5Bmp2.Name = "pic5Bmp2"
        Me.pic5Bmp2.TabStop = False
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.btn6On1)
        Me.TabPage6.Controls.Add(Me.btn6On0)
        Me.TabPage6.Controls.Add(Me.pic6Bmp1)
        Me.TabPage6.Controls.Add(Me.pic6Bmp0)
        Me.TabPage6.Controls.Add(Me.btn6On2)
        Me.TabPage6.Controls.Add(Me.pic6Bmp4)
        Me.TabPage6.Controls.Add(Me.btn6On3)
        Me.TabPage6.Controls.Add(Me.pic6Bmp3)
        Me.TabPage6.Controls.Add(Me.btn6On4)
        Me.TabPage6.Controls.Add(Me.pic6Bmp2)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'btn6On1
        '
        resources.ApplyResources(Me.btn6On1, "btn6On1")
        Me.btn6On1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn6On1.ForeColor = System.Drawing.Color.Black
        Me.btn6On1.Name = "btn6On1"
        Me.btn6On1.Tag = ""
        Me.btn6On1.UseVisualStyleBackColor = True
        '
        'btn6On0
        '
        resources.ApplyResources(Me.btn6On0, "btn6On0")
        Me.btn6On0.BackColor = System.Drawing.SystemColors.Control
        Me.btn6On0.Name = "btn6On0"
        Me.btn6On0.UseVisualStyleBackColor = True
        '
        'pic6Bmp1
        '
        resources.ApplyResources(Me.pic6Bmp1, "pic6Bmp1")
        Me.pic6Bmp1.BackColor = System.Drawing.Color.Gray
        Me.pic6Bmp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic6Bmp1.Name = "pic6Bmp1"
        Me.pic6Bmp1.TabStop = False
        '
        'pic6Bmp0
        '
        resources.ApplyResources(Me.pic6Bmp0, "pic6Bmp0")
        Me.pic6Bmp0.BackColor = System.Drawing.Color.Gray
        Me.pic6Bmp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic6Bmp0.Name = "pic6Bmp0"
        Me.pic6Bmp0.TabStop = False
        '
        'btn6On2
        '
        resources.ApplyResources(Me.btn6On2, "btn6On2")
        Me.btn6On2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn6On2.ForeColor = System.Drawing.Color.Black
        Me.btn6On2.Name = "btn6On2"
        Me.btn6On2.Tag = ""
        Me.btn6On2.UseVisualStyleBackColor = True
        '
        'pic6Bmp4
        '
        resources.ApplyResources(Me.pic6Bmp4, "pic6Bmp4")
        Me.pic6Bmp4.BackColor = System.Drawing.Color.Gray
        Me.pic6Bmp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic6Bmp4.Name = "pic6Bmp4"
        Me.pic6Bmp4.TabStop = False
        '
        'btn6On3
        '
        resources.ApplyResources(Me.btn6On3, "btn6On3")
        Me.btn6On3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn6On3.ForeColor = System.Drawing.Color.Black
        Me.btn6On3.Name = "btn6On3"
        Me.btn6On3.Tag = ""
        Me.btn6On3.UseVisualStyleBackColor = True
        '
        'pic6Bmp3
        '
        resources.ApplyResources(Me.pic6Bmp3, "pic6Bmp3")
        Me.pic6Bmp3.BackColor = System.Drawing.Color.Gray
        Me.pic6Bmp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic6Bmp3.Name = "pic6Bmp3"
        Me.pic6Bmp3.TabStop = False
        '
        'btn6On4
        '
        resources.ApplyResources(Me.btn6On4, "btn6On4")
        Me.btn6On4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn6On4.ForeColor = System.Drawing.Color.Black
        Me.btn6On4.Name = "btn6On4"
        Me.btn6On4.Tag = ""
        Me.btn6On4.UseVisualStyleBackColor = True
        '
        'pic6Bmp2
        '
        resources.ApplyResources(Me.pic6Bmp2, "pic6Bmp2")
        Me.pic6Bmp2.BackColor = System.Drawing.Color.Gray
        Me.pic6Bmp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic6Bmp2.Name = "pic6Bmp2"
        Me.pic6Bmp2.TabStop = False
        '
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Controls.Add(Me.btn7On1)
        Me.TabPage7.Controls.Add(Me.btn7On0)
        Me.TabPage7.Controls.Add(Me.pic7Bmp1)
        Me.TabPage7.Controls.Add(Me.pic7Bmp0)
        Me.TabPage7.Controls.Add(Me.btn7On2)
        Me.TabPage7.Controls.Add(Me.pic7Bmp4)
        Me.TabPage7.Controls.Add(Me.btn7On3)
        Me.TabPage7.Controls.Add(Me.pic7Bmp3)
        Me.TabPage7.Controls.Add(Me.btn7On4)
        Me.TabPage7.Controls.Add(Me.pic7Bmp2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'btn7On1
        '
        resources.ApplyResources(Me.btn7On1, "btn7On1")
        Me.btn7On1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn7On1.ForeColor = System.Drawing.Color.Black
        Me.btn7On1.Name = "btn7On1"
        Me.btn7On1.Tag = ""
        Me.btn7On1.UseVisualStyleBackColor = True
        '
        'btn7On0
        '
        resources.ApplyResources(Me.btn7On0, "btn7On0")
        Me.btn7On0.BackColor = System.Drawing.SystemColors.Control
        Me.btn7On0.Name = "btn7On0"
        Me.btn7On0.UseVisualStyleBackColor = True
        '
        'pic7Bmp1
        '
        resources.ApplyResources(Me.pic7Bmp1, "pic7Bmp1")
        Me.pic7Bmp1.BackColor = System.Drawing.Color.Gray
        Me.pic7Bmp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic7Bmp1.Name = "pic7Bmp1"
        Me.pic7Bmp1.TabStop = False
        '
        'pic7Bmp0
        '
        resources.ApplyResources(Me.pic7Bmp0, "pic7Bmp0")
        Me.pic7Bmp0.BackColor = System.Drawing.Color.Gray
        Me.pic7Bmp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic7Bmp0.Name = "pic7Bmp0"
        Me.pic7Bmp0.TabStop = False
        '
        'btn7On2
        '
        resources.ApplyResources(Me.btn7On2, "btn7On2")
        Me.btn7On2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn7On2.ForeColor = System.Drawing.Color.Black
        Me.btn7On2.Name = "btn7On2"
        Me.btn7On2.Tag = ""
        Me.btn7On2.UseVisualStyleBackColor = True
        '
        'pic7Bmp4
        '
        resources.ApplyResources(Me.pic7Bmp4, "pic7Bmp4")
        Me.pic7Bmp4.BackColor = System.Drawing.Color.Gray
        Me.pic7Bmp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic7Bmp4.Name = "pic7Bmp4"
        Me.pic7Bmp4.TabStop = False
        '
        'btn7On3
        '
        resources.ApplyResources(Me.btn7On3, "btn7On3")
        Me.btn7On3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn7On3.ForeColor = System.Drawing.Color.Black
        Me.btn7On3.Name = "btn7On3"
        Me.btn7On3.Tag = ""
        Me.btn7On3.UseVisualStyleBackColor = True
        '
        'pic7Bmp3
        '
        resources.ApplyResources(Me.pic7Bmp3, "pic7Bmp3")
        Me.pic7Bmp3.BackColor = System.Drawing.Color.Gray
        Me.pic7Bmp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic7Bmp3.Name = "pic7Bmp3"
        Me.pic7Bmp3.TabStop = False
        '
        'btn7On4
        '
        resources.ApplyResources(Me.btn7On4, "btn7On4")
        Me.btn7On4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn7On4.ForeColor = System.Drawing.Color.Black
        Me.btn7On4.Name = "btn7On4"
        Me.btn7On4.Tag = ""
        Me.btn7On4.UseVisualStyleBackColor = True
        '
        'pic7Bmp2
        '
        resources.ApplyResources(Me.pic7Bmp2, "pic7Bmp2")
        Me.pic7Bmp2.BackColor = System.Drawing.Color.Gray
        Me.pic7Bmp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic7Bmp2.Name = "pic7Bmp2"
        Me.pic7Bmp2.TabStop = False
        '
        'TabPage8
        '
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Controls.Add(Me.btn8On1)
        Me.TabPage8.Controls.Add(Me.btn8On0)
        Me.TabPage8.Controls.Add(Me.pic8Bmp1)
        Me.TabPage8.Controls.Add(Me.pic8Bmp0)
        Me.TabPage8.Controls.Add(Me.btn8On2)
        Me.TabPage8.Controls.Add(Me.pic8Bmp4)
        Me.TabPage8.Controls.Add(Me.btn8On3)
        Me.TabPage8.Controls.Add(Me.pic8Bmp3)
        Me.TabPage8.Controls.Add(Me.btn8On4)
        Me.TabPage8.Controls.Add(Me.pic8Bmp2)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'btn8On1
        '
        resources.ApplyResources(Me.btn8On1, "btn8On1")
        Me.btn8On1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn8On1.ForeColor = System.Drawing.Color.Black
        Me.btn8On1.Name = "btn8On1"
        Me.btn8On1.Tag = ""
        Me.btn8On1.UseVisualStyleBackColor = True
        '
        'btn8On0
        '
        resources.ApplyResources(Me.btn8On0, "btn8On0")
        Me.btn8On0.BackColor = System.Drawing.SystemColors.Control
        Me.btn8On0.Name = "btn8On0"
        Me.btn8On0.UseVisualStyleBackColor = True
        '
        'pic8Bmp1
        '
        resources.ApplyResources(Me.pic8Bmp1, "pic8Bmp1")
        Me.pic8Bmp1.BackColor = System.Drawing.Color.Gray
        Me.pic8Bmp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic8Bmp1.Name = "pic8Bmp1"
        Me.pic8Bmp1.TabStop = False
        '
        'pic8Bmp0
        '
        resources.ApplyResources(Me.pic8Bmp0, "pic8Bmp0")
        Me.pic8Bmp0.BackColor = System.Drawing.Color.Gray
        Me.pic8Bmp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic8Bmp0.Name = "pic8Bmp0"
        Me.pic8Bmp0.TabStop = False
        '
        'btn8On2
        '
        resources.ApplyResources(Me.btn8On2, "btn8On2")
        Me.btn8On2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn8On2.ForeColor = System.Drawing.Color.Black
        Me.btn8On2.Name = "btn8On2"
        Me.btn8On2.Tag = ""
        Me.btn8On2.UseVisualStyleBackColor = True
        '
        'pic8Bmp4
        '
        resources.ApplyResources(Me.pic8Bmp4, "pic8Bmp4")
        Me.pic8Bmp4.BackColor = System.Drawing.Color.Gray
        Me.pic8Bmp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic8Bmp4.Name = "pic8Bmp4"
        Me.pic8Bmp4.TabStop = False
        '
        'btn8On3
        '
        resources.ApplyResources(Me.btn8On3, "btn8On3")
        Me.btn8On3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn8On3.ForeColor = System.Drawing.Color.Black
        Me.btn8On3.Name = "btn8On3"
        Me.btn8On3.Tag = ""
        Me.btn8On3.UseVisualStyleBackColor = True
        '
        'pic8Bmp3
        '
        resources.ApplyResources(Me.pic8Bmp3, "pic8Bmp3")
        Me.pic8Bmp3.BackColor = System.Drawing.Color.Gray
        Me.pic8Bmp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic8Bmp3.Name = "pic8Bmp3"
        Me.pic8Bmp3.TabStop = False
        '
        'btn8On4
        '
        resources.ApplyResources(Me.btn8On4, "btn8On4")
        Me.btn8On4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn8On4.ForeColor = System.Drawing.Color.Black
        Me.btn8On4.Name = "btn8On4"
        Me.btn8On4.Tag = ""
        Me.btn8On4.UseVisualStyleBackColor = True
        '
        'pic8Bmp2
        '
        resources.ApplyResources(Me.pic8Bmp2, "pic8Bmp2")
        Me.pic8Bmp2.BackColor = System.Drawing.Color.Gray
        Me.pic8Bmp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic8Bmp2.Name = "pic8Bmp2"
        Me.pic8Bmp2.TabStop = False
        '
        'frmBmpOutput
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBmpOutput"
        Me.ShowInTaskbar = False
        CType(Me.pic1Bmp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1Bmp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1Bmp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1Bmp0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.pic1Bmp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.pic2Bmp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2Bmp0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2Bmp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2Bmp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2Bmp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.pic3Bmp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3Bmp0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3Bmp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3Bmp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3Bmp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.pic4Bmp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4Bmp0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4Bmp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4Bmp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4Bmp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.pic5Bmp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic5Bmp0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic5Bmp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic5Bmp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic5Bmp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.pic6Bmp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6Bmp0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6Bmp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6Bmp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6Bmp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.pic7Bmp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic7Bmp0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic7Bmp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic7Bmp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic7Bmp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.pic8Bmp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic8Bmp0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic8Bmp4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic8Bmp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic8Bmp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn1On0 As Button
    Friend WithEvents btn1On1 As Button
    Friend WithEvents btn1On2 As Button
    Friend WithEvents btn1On4 As Button
    Friend WithEvents btn1On3 As Button
    Friend WithEvents pic1Bmp2 As PictureBox
    Friend WithEvents pic1Bmp3 As PictureBox
    Friend WithEvents pic1Bmp4 As PictureBox
    Friend WithEvents pic1Bmp0 As PictureBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents btn2On1 As Button
    Friend WithEvents btn2On0 As Button
    Friend WithEvents pic2Bmp1 As PictureBox
    Friend WithEvents pic2Bmp0 As PictureBox
    Friend WithEvents btn2On2 As Button
    Friend WithEvents pic2Bmp4 As PictureBox
    Friend WithEvents btn2On3 As Button
    Friend WithEvents pic2Bmp3 As PictureBox
    Friend WithEvents btn2On4 As Button
    Friend WithEvents pic2Bmp2 As PictureBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents btn3On1 As Button
    Friend WithEvents btn3On0 As Button
    Friend WithEvents pic3Bmp1 As PictureBox
    Friend WithEvents pic3Bmp0 As PictureBox
    Friend WithEvents btn3On2 As Button
    Friend WithEvents pic3Bmp4 As PictureBox
    Friend WithEvents btn3On3 As Button
    Friend WithEvents pic3Bmp3 As PictureBox
    Friend WithEvents btn3On4 As Button
    Friend WithEvents pic3Bmp2 As PictureBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents btn4On1 As Button
    Friend WithEvents btn4On0 As Button
    Friend WithEvents pic4Bmp1 As PictureBox
    Friend WithEvents pic4Bmp0 As PictureBox
    Friend WithEvents btn4On2 As Button
    Friend WithEvents pic4Bmp4 As PictureBox
    Friend WithEvents btn4On3 As Button
    Friend WithEvents pic4Bmp3 As PictureBox
    Friend WithEvents btn4On4 As Button
    Friend WithEvents pic4Bmp2 As PictureBox
    Friend WithEvents pic1Bmp1 As PictureBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents btn5On1 As Button
    Friend WithEvents btn5On0 As Button
    Friend WithEvents pic5Bmp1 As PictureBox
    Friend WithEvents pic5Bmp0 As PictureBox
    Friend WithEvents btn5On2 As Button
    Friend WithEvents pic5Bmp4 As PictureBox
    Friend WithEvents btn5On3 As Button
    Friend WithEvents pic5Bmp3 As PictureBox
    Friend WithEvents btn5On4 As Button
    Friend WithEvents pic5Bmp2 As PictureBox
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents btn6On1 As Button
    Friend WithEvents btn6On0 As Button
    Friend WithEvents pic6Bmp1 As PictureBox
    Friend WithEvents pic6Bmp0 As PictureBox
    Friend WithEvents btn6On2 As Button
    Friend WithEvents pic6Bmp4 As PictureBox
    Friend WithEvents btn6On3 As Button
    Friend WithEvents pic6Bmp3 As PictureBox
    Friend WithEvents btn6On4 As Button
    Friend WithEvents pic6Bmp2 As PictureBox
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents btn7On1 As Button
    Friend WithEvents btn7On0 As Button
    Friend WithEvents pic7Bmp1 As PictureBox
    Friend WithEvents pic7Bmp0 As PictureBox
    Friend WithEvents btn7On2 As Button
    Friend WithEvents pic7Bmp4 As PictureBox
    Friend WithEvents btn7On3 As Button
    Friend WithEvents pic7Bmp3 As PictureBox
    Friend WithEvents btn7On4 As Button
    Friend WithEvents pic7Bmp2 As PictureBox
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents btn8On1 As Button
    Friend WithEvents btn8On0 As Button
    Friend WithEvents pic8Bmp1 As PictureBox
    Friend WithEvents pic8Bmp0 As PictureBox
    Friend WithEvents btn8On2 As Button
    Friend WithEvents pic8Bmp4 As PictureBox
    Friend WithEvents btn8On3 As Button
    Friend WithEvents pic8Bmp3 As PictureBox
    Friend WithEvents btn8On4 As Button
    Friend WithEvents pic8Bmp2 As PictureBox
End Class
End Namespace
