Namespace TELVATO
Partial Class frmName
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmName))
        Me.txTitle = New System.Windows.Forms.TextBox()
        Me.chkCrs8 = New System.Windows.Forms.CheckBox()
        Me.chkCrs7 = New System.Windows.Forms.CheckBox()
        Me.chkCrs6 = New System.Windows.Forms.CheckBox()
        Me.chkCrs5 = New System.Windows.Forms.CheckBox()
        Me.chkCrs4 = New System.Windows.Forms.CheckBox()
        Me.chkCrs3 = New System.Windows.Forms.CheckBox()
        Me.txCrs8Up = New System.Windows.Forms.TextBox()
        Me.txCrs6Up = New System.Windows.Forms.TextBox()
        Me.txCrs7Down = New System.Windows.Forms.TextBox()
        Me.txCrs5Down = New System.Windows.Forms.TextBox()
        Me.txCrs7Up = New System.Windows.Forms.TextBox()
        Me.chkCrs1 = New System.Windows.Forms.CheckBox()
        Me.chkCrs2 = New System.Windows.Forms.CheckBox()
        Me.txCrs8Down = New System.Windows.Forms.TextBox()
        Me.txCrs6Down = New System.Windows.Forms.TextBox()
        Me.chk8 = New System.Windows.Forms.CheckBox()
        Me.chk7 = New System.Windows.Forms.CheckBox()
        Me.chk6 = New System.Windows.Forms.CheckBox()
        Me.chk5 = New System.Windows.Forms.CheckBox()
        Me.chk4 = New System.Windows.Forms.CheckBox()
        Me.chk3 = New System.Windows.Forms.CheckBox()
        Me.chk2 = New System.Windows.Forms.CheckBox()
        Me.chk1 = New System.Windows.Forms.CheckBox()
        Me.txCh8Down = New System.Windows.Forms.TextBox()
        Me.txCh6Down = New System.Windows.Forms.TextBox()
        Me.txCh8Up = New System.Windows.Forms.TextBox()
        Me.txCh6Up = New System.Windows.Forms.TextBox()
        Me.txCh7Down = New System.Windows.Forms.TextBox()
        Me.txCh5Down = New System.Windows.Forms.TextBox()
        Me.txCh7Up = New System.Windows.Forms.TextBox()
        Me.txCh5Up = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txCh4Down = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txCh2Down = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chk9 = New System.Windows.Forms.CheckBox()
        Me.txCh9Down = New System.Windows.Forms.TextBox()
        Me.txCh9Up = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.chk0 = New System.Windows.Forms.CheckBox()
        Me.txCH0Down = New System.Windows.Forms.TextBox()
        Me.txCH0Up = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txCh4Up = New System.Windows.Forms.TextBox()
        Me.txCh2Up = New System.Windows.Forms.TextBox()
        Me.txCh3Down = New System.Windows.Forms.TextBox()
        Me.txCh1Down = New System.Windows.Forms.TextBox()
        Me.txCh3Up = New System.Windows.Forms.TextBox()
        Me.txCh1Up = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txCrs5Up = New System.Windows.Forms.TextBox()
        Me.txCrs4Up = New System.Windows.Forms.TextBox()
        Me.txCrs2Up = New System.Windows.Forms.TextBox()
        Me.txCrs3Down = New System.Windows.Forms.TextBox()
        Me.txCrs1Down = New System.Windows.Forms.TextBox()
        Me.txCrs3Up = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txCrs4Down = New System.Windows.Forms.TextBox()
        Me.txCrs2Down = New System.Windows.Forms.TextBox()
        Me.txCrs1Up = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkCrs9 = New System.Windows.Forms.CheckBox()
        Me.txCrs9Down = New System.Windows.Forms.TextBox()
        Me.txCrs9Up = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txCmd19Down = New System.Windows.Forms.TextBox()
        Me.txCmd19Up = New System.Windows.Forms.TextBox()
        Me.txCmd18Down = New System.Windows.Forms.TextBox()
        Me.txCmd16Down = New System.Windows.Forms.TextBox()
        Me.txCmd18Up = New System.Windows.Forms.TextBox()
        Me.txCmd16Up = New System.Windows.Forms.TextBox()
        Me.txCmd17Down = New System.Windows.Forms.TextBox()
        Me.txCmd15Down = New System.Windows.Forms.TextBox()
        Me.txCmd17Up = New System.Windows.Forms.TextBox()
        Me.txCmd15Up = New System.Windows.Forms.TextBox()
        Me.txCmd14Down = New System.Windows.Forms.TextBox()
        Me.txCmd12Down = New System.Windows.Forms.TextBox()
        Me.txCmd14Up = New System.Windows.Forms.TextBox()
        Me.txCmd12Up = New System.Windows.Forms.TextBox()
        Me.txCmd13Down = New System.Windows.Forms.TextBox()
        Me.txCmd11Down = New System.Windows.Forms.TextBox()
        Me.txCmd13Up = New System.Windows.Forms.TextBox()
        Me.txCmd11Up = New System.Windows.Forms.TextBox()
        Me.chkCmd9 = New System.Windows.Forms.CheckBox()
        Me.txCmd9Down = New System.Windows.Forms.TextBox()
        Me.txCmd9Up = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkCmd8 = New System.Windows.Forms.CheckBox()
        Me.chkCmd7 = New System.Windows.Forms.CheckBox()
        Me.chkCmd6 = New System.Windows.Forms.CheckBox()
        Me.chkCmd5 = New System.Windows.Forms.CheckBox()
        Me.chkCmd4 = New System.Windows.Forms.CheckBox()
        Me.chkCmd3 = New System.Windows.Forms.CheckBox()
        Me.chkCmd2 = New System.Windows.Forms.CheckBox()
        Me.chkCmd1 = New System.Windows.Forms.CheckBox()
        Me.txCmd8Down = New System.Windows.Forms.TextBox()
        Me.txCmd6Down = New System.Windows.Forms.TextBox()
        Me.txCmd8Up = New System.Windows.Forms.TextBox()
        Me.txCmd6Up = New System.Windows.Forms.TextBox()
        Me.txCmd7Down = New System.Windows.Forms.TextBox()
        Me.txCmd5Down = New System.Windows.Forms.TextBox()
        Me.txCmd7Up = New System.Windows.Forms.TextBox()
        Me.txCmd5Up = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txCmd4Down = New System.Windows.Forms.TextBox()
        Me.txCmd2Down = New System.Windows.Forms.TextBox()
        Me.txCmd4Up = New System.Windows.Forms.TextBox()
        Me.txCmd2Up = New System.Windows.Forms.TextBox()
        Me.txCmd3Down = New System.Windows.Forms.TextBox()
        Me.txCmd1Down = New System.Windows.Forms.TextBox()
        Me.txCmd3Up = New System.Windows.Forms.TextBox()
        Me.txCmd1Up = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkAudio4 = New System.Windows.Forms.CheckBox()
        Me.txAOut4Down = New System.Windows.Forms.TextBox()
        Me.txAOut4Up = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.chkVideo4 = New System.Windows.Forms.CheckBox()
        Me.txVOut4Down = New System.Windows.Forms.TextBox()
        Me.txVOut4Up = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.chkAudio3 = New System.Windows.Forms.CheckBox()
        Me.chkAudio2 = New System.Windows.Forms.CheckBox()
        Me.chkAudio1 = New System.Windows.Forms.CheckBox()
        Me.txAOut2Down = New System.Windows.Forms.TextBox()
        Me.txAOut2Up = New System.Windows.Forms.TextBox()
        Me.txAOut3Down = New System.Windows.Forms.TextBox()
        Me.txAOut1Down = New System.Windows.Forms.TextBox()
        Me.txAOut3Up = New System.Windows.Forms.TextBox()
        Me.txAOut1Up = New System.Windows.Forms.TextBox()
        Me.lblAudioOut3 = New System.Windows.Forms.Label()
        Me.lblAudioOut2 = New System.Windows.Forms.Label()
        Me.lblAudioOut1 = New System.Windows.Forms.Label()
        Me.chkVideo3 = New System.Windows.Forms.CheckBox()
        Me.chkVideo2 = New System.Windows.Forms.CheckBox()
        Me.chkVideo1 = New System.Windows.Forms.CheckBox()
        Me.txVOut2Down = New System.Windows.Forms.TextBox()
        Me.txVOut2Up = New System.Windows.Forms.TextBox()
        Me.txVOut3Down = New System.Windows.Forms.TextBox()
        Me.txVOut1Down = New System.Windows.Forms.TextBox()
        Me.txVOut3Up = New System.Windows.Forms.TextBox()
        Me.txVOut1Up = New System.Windows.Forms.TextBox()
        Me.lblVideoOut3 = New System.Windows.Forms.Label()
        Me.lblVideoOut2 = New System.Windows.Forms.Label()
        Me.lblVideoOut1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chkMem8 = New System.Windows.Forms.CheckBox()
        Me.chkMem7 = New System.Windows.Forms.CheckBox()
        Me.chkMem6 = New System.Windows.Forms.CheckBox()
        Me.chkMem5 = New System.Windows.Forms.CheckBox()
        Me.chkMem4 = New System.Windows.Forms.CheckBox()
        Me.chkMem3 = New System.Windows.Forms.CheckBox()
        Me.chkMem2 = New System.Windows.Forms.CheckBox()
        Me.chkMem1 = New System.Windows.Forms.CheckBox()
        Me.txMem8Down = New System.Windows.Forms.TextBox()
        Me.txMem6Down = New System.Windows.Forms.TextBox()
        Me.txMem8Up = New System.Windows.Forms.TextBox()
        Me.txMem6Up = New System.Windows.Forms.TextBox()
        Me.txMem7Down = New System.Windows.Forms.TextBox()
        Me.txMem5Down = New System.Windows.Forms.TextBox()
        Me.txMem7Up = New System.Windows.Forms.TextBox()
        Me.txMem5Up = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txMem4Down = New System.Windows.Forms.TextBox()
        Me.txMem2Down = New System.Windows.Forms.TextBox()
        Me.txMem4Up = New System.Windows.Forms.TextBox()
        Me.txMem2Up = New System.Windows.Forms.TextBox()
        Me.txMem3Down = New System.Windows.Forms.TextBox()
        Me.txMem1Down = New System.Windows.Forms.TextBox()
        Me.txMem3Up = New System.Windows.Forms.TextBox()
        Me.txMem1Up = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txTitle
        '
        resources.ApplyResources(Me.txTitle, "txTitle")
        Me.txTitle.Name = "txTitle"
        '
        'chkCrs8
        '
        resources.ApplyResources(Me.chkCrs8, "chkCrs8")
        Me.chkCrs8.Name = "chkCrs8"
        Me.chkCrs8.TabStop = False
        Me.chkCrs8.UseVisualStyleBackColor = True
        '
        'chkCrs7
        '
        resources.ApplyResources(Me.chkCrs7, "chkCrs7")
        Me.chkCrs7.Name = "chkCrs7"
        Me.chkCrs7.TabStop = False
        Me.chkCrs7.UseVisualStyleBackColor = True
        '
        'chkCrs6
        '
        resources.ApplyResources(Me.chkCrs6, "chkCrs6")
        Me.chkCrs6.Name = "chkCrs6"
        Me.chkCrs6.TabStop = False
        Me.chkCrs6.UseVisualStyleBackColor = True
        '
        'chkCrs5
        '
        resources.ApplyResources(Me.chkCrs5, "chkCrs5")
        Me.chkCrs5.Name = "chkCrs5"
        Me.chkCrs5.TabStop = False
        Me.chkCrs5.UseVisualStyleBackColor = True
        '
        'chkCrs4
        '
        resources.ApplyResources(Me.chkCrs4, "chkCrs4")
        Me.chkCrs4.Name = "chkCrs4"
        Me.chkCrs4.TabStop = False
        Me.chkCrs4.UseVisualStyleBackColor = True
        '
        'chkCrs3
        '
        resources.ApplyResources(Me.chkCrs3, "chkCrs3")
        Me.chkCrs3.Name = "chkCrs3"
        Me.chkCrs3.TabStop = False
        Me.chkCrs3.UseVisualStyleBackColor = True
        '
        'txCrs8Up
        '
        resources.ApplyResources(Me.txCrs8Up, "txCrs8Up")
        Me.txCrs8Up.Name = "txCrs8Up"
        '
        'txCrs6Up
        '
        resources.ApplyResources(Me.txCrs6Up, "txCrs6Up")
        Me.txCrs6Up.Name = "txCrs6Up"
        '
        'txCrs7Down
        '
        resources.ApplyResources(Me.txCrs7Down, "txCrs7Down")
        Me.txCrs7Down.Name = "txCrs7Down"
        '
        'txCrs5Down
        '
        resources.ApplyResources(Me.txCrs5Down, "txCrs5Down")
        Me.txCrs5Down.Name = "txCrs5Down"
        '
        'txCrs7Up
        '
        resources.ApplyResources(Me.txCrs7Up, "txCrs7Up")
        Me.txCrs7Up.Name = "txCrs7Up"
        '
        'chkCrs1
        '
        resources.ApplyResources(Me.chkCrs1, "chkCrs1")
        Me.chkCrs1.Name = "chkCrs1"
        Me.chkCrs1.TabStop = False
        Me.chkCrs1.UseVisualStyleBackColor = True
        '
        'chkCrs2
        '
        resources.ApplyResources(Me.chkCrs2, "chkCrs2")
        Me.chkCrs2.Name = "chkCrs2"
        Me.chkCrs2.TabStop = False
        Me.chkCrs2.UseVisualStyleBackColor = True
        '
        'txCrs8Down
        '
        resources.ApplyResources(Me.txCrs8Down, "txCrs8Down")
        Me.txCrs8Down.Name = "txCrs8Down"
        '
        'txCrs6Down
        '
        resources.ApplyResources(Me.txCrs6Down, "txCrs6Down")
        Me.txCrs6Down.Name = "txCrs6Down"
        '
        'chk8
        '
        resources.ApplyResources(Me.chk8, "chk8")
        Me.chk8.Name = "chk8"
        Me.chk8.TabStop = False
        Me.chk8.UseVisualStyleBackColor = True
        '
        'chk7
        '
        resources.ApplyResources(Me.chk7, "chk7")
        Me.chk7.Name = "chk7"
        Me.chk7.TabStop = False
        Me.chk7.UseVisualStyleBackColor = True
        '
        'chk6
        '
        resources.ApplyResources(Me.chk6, "chk6")
        Me.chk6.Name = "chk6"
        Me.chk6.TabStop = False
        Me.chk6.UseVisualStyleBackColor = True
        '
        'chk5
        '
        resources.ApplyResources(Me.chk5, "chk5")
        Me.chk5.Name = "chk5"
        Me.chk5.TabStop = False
        Me.chk5.UseVisualStyleBackColor = True
        '
        'chk4
        '
        resources.ApplyResources(Me.chk4, "chk4")
        Me.chk4.Name = "chk4"
        Me.chk4.TabStop = False
        Me.chk4.UseVisualStyleBackColor = True
        '
        'chk3
        '
        resources.ApplyResources(Me.chk3, "chk3")
        Me.chk3.Name = "chk3"
        Me.chk3.TabStop = False
        Me.chk3.UseVisualStyleBackColor = True
        '
        'chk2
        '
        resources.ApplyResources(Me.chk2, "chk2")
        Me.chk2.Name = "chk2"
        Me.chk2.TabStop = False
        Me.chk2.UseVisualStyleBackColor = True
        '
        'chk1
        '
        resources.ApplyResources(Me.chk1, "chk1")
        Me.chk1.Name = "chk1"
        Me.chk1.TabStop = False
        Me.chk1.UseVisualStyleBackColor = True
        '
        'txCh8Down
        '
        resources.ApplyResources(Me.txCh8Down, "txCh8Down")
        Me.txCh8Down.Name = "txCh8Down"
        '
        'txCh6Down
        '
        resources.ApplyResources(Me.txCh6Down, "txCh6Down")
        Me.txCh6Down.Name = "txCh6Down"
        '
        'txCh8Up
        '
        resources.ApplyResources(Me.txCh8Up, "txCh8Up")
        Me.txCh8Up.Name = "txCh8Up"
        '
        'txCh6Up
        '
        resources.ApplyResources(Me.txCh6Up, "txCh6Up")
        Me.txCh6Up.Name = "txCh6Up"
        '
        'txCh7Down
        '
        resources.ApplyResources(Me.txCh7Down, "txCh7Down")
        Me.txCh7Down.Name = "txCh7Down"
        '
        'txCh5Down
        '
        resources.ApplyResources(Me.txCh5Down, "txCh5Down")
        Me.txCh5Down.Name = "txCh5Down"
        '
        'txCh7Up
        '
        resources.ApplyResources(Me.txCh7Up, "txCh7Up")
        Me.txCh7Up.Name = "txCh7Up"
        '
        'txCh5Up
        '
        resources.ApplyResources(Me.txCh5Up, "txCh5Up")
        Me.txCh5Up.Name = "txCh5Up"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Name = "Label2"
        '
        'txCh4Down
        '
        resources.ApplyResources(Me.txCh4Down, "txCh4Down")
        Me.txCh4Down.Name = "txCh4Down"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Name = "Label8"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Name = "Label4"
        '
        'txCh2Down
        '
        resources.ApplyResources(Me.txCh2Down, "txCh2Down")
        Me.txCh2Down.Name = "txCh2Down"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chk9)
        Me.GroupBox4.Controls.Add(Me.txCh9Down)
        Me.GroupBox4.Controls.Add(Me.txCh9Up)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.chk0)
        Me.GroupBox4.Controls.Add(Me.txCH0Down)
        Me.GroupBox4.Controls.Add(Me.txCH0Up)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.chk8)
        Me.GroupBox4.Controls.Add(Me.chk7)
        Me.GroupBox4.Controls.Add(Me.chk6)
        Me.GroupBox4.Controls.Add(Me.chk5)
        Me.GroupBox4.Controls.Add(Me.chk4)
        Me.GroupBox4.Controls.Add(Me.chk3)
        Me.GroupBox4.Controls.Add(Me.chk2)
        Me.GroupBox4.Controls.Add(Me.chk1)
        Me.GroupBox4.Controls.Add(Me.txCh8Down)
        Me.GroupBox4.Controls.Add(Me.txCh6Down)
        Me.GroupBox4.Controls.Add(Me.txCh8Up)
        Me.GroupBox4.Controls.Add(Me.txCh6Up)
        Me.GroupBox4.Controls.Add(Me.txCh7Down)
        Me.GroupBox4.Controls.Add(Me.txCh5Down)
        Me.GroupBox4.Controls.Add(Me.txCh7Up)
        Me.GroupBox4.Controls.Add(Me.txCh5Up)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.txCh4Down)
        Me.GroupBox4.Controls.Add(Me.txCh2Down)
        Me.GroupBox4.Controls.Add(Me.txCh4Up)
        Me.GroupBox4.Controls.Add(Me.txCh2Up)
        Me.GroupBox4.Controls.Add(Me.txCh3Down)
        Me.GroupBox4.Controls.Add(Me.txCh1Down)
        Me.GroupBox4.Controls.Add(Me.txCh3Up)
        Me.GroupBox4.Controls.Add(Me.txCh1Up)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label19)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'chk9
        '
        resources.ApplyResources(Me.chk9, "chk9")
        Me.chk9.Name = "chk9"
        Me.chk9.TabStop = False
        Me.chk9.UseVisualStyleBackColor = True
        '
        'txCh9Down
        '
        resources.ApplyResources(Me.txCh9Down, "txCh9Down")
        Me.txCh9Down.Name = "txCh9Down"
        '
        'txCh9Up
        '
        resources.ApplyResources(Me.txCh9Up, "txCh9Up")
        Me.txCh9Up.Name = "txCh9Up"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Name = "Label21"
        '
        'chk0
        '
        resources.ApplyResources(Me.chk0, "chk0")
        Me.chk0.Name = "chk0"
        Me.chk0.TabStop = False
        Me.chk0.UseVisualStyleBackColor = True
        '
        'txCH0Down
        '
        resources.ApplyResources(Me.txCH0Down, "txCH0Down")
        Me.txCH0Down.Name = "txCH0Down"
        '
        'txCH0Up
        '
        resources.ApplyResources(Me.txCH0Up, "txCH0Up")
        Me.txCH0Up.Name = "txCH0Up"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label31.Name = "Label31"
        '
        'txCh4Up
        '
        resources.ApplyResources(Me.txCh4Up, "txCh4Up")
        Me.txCh4Up.Name = "txCh4Up"
        '
        'txCh2Up
        '
        resources.ApplyResources(Me.txCh2Up, "txCh2Up")
        Me.txCh2Up.Name = "txCh2Up"
        '
        'txCh3Down
        '
        resources.ApplyResources(Me.txCh3Down, "txCh3Down")
        Me.txCh3Down.Name = "txCh3Down"
        '
        'txCh1Down
        '
        resources.ApplyResources(Me.txCh1Down, "txCh1Down")
        Me.txCh1Down.Name = "txCh1Down"
        '
        'txCh3Up
        '
        resources.ApplyResources(Me.txCh3Up, "txCh3Up")
        Me.txCh3Up.Name = "txCh3Up"
        '
        'txCh1Up
        '
        resources.ApplyResources(Me.txCh1Up, "txCh1Up")
        Me.txCh1Up.Name = "txCh1Up"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label19.Name = "Label19"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Name = "Label7"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txTitle)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'txCrs5Up
        '
        resources.ApplyResources(Me.txCrs5Up, "txCrs5Up")
        Me.txCrs5Up.Name = "txCrs5Up"
        '
        'txCrs4Up
        '
        resources.ApplyResources(Me.txCrs4Up, "txCrs4Up")
        Me.txCrs4Up.Name = "txCrs4Up"
        '
        'txCrs2Up
        '
        resources.ApplyResources(Me.txCrs2Up, "txCrs2Up")
        Me.txCrs2Up.Name = "txCrs2Up"
        '
        'txCrs3Down
        '
        resources.ApplyResources(Me.txCrs3Down, "txCrs3Down")
        Me.txCrs3Down.Name = "txCrs3Down"
        '
        'txCrs1Down
        '
        resources.ApplyResources(Me.txCrs1Down, "txCrs1Down")
        Me.txCrs1Down.Name = "txCrs1Down"
        '
        'txCrs3Up
        '
        resources.ApplyResources(Me.txCrs3Up, "txCrs3Up")
        Me.txCrs3Up.Name = "txCrs3Up"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Name = "Label10"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Name = "Label12"
        '
        'txCrs4Down
        '
        resources.ApplyResources(Me.txCrs4Down, "txCrs4Down")
        Me.txCrs4Down.Name = "txCrs4Down"
        '
        'txCrs2Down
        '
        resources.ApplyResources(Me.txCrs2Down, "txCrs2Down")
        Me.txCrs2Down.Name = "txCrs2Down"
        '
        'txCrs1Up
        '
        resources.ApplyResources(Me.txCrs1Up, "txCrs1Up")
        Me.txCrs1Up.Name = "txCrs1Up"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Name = "Label15"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label20.Name = "Label20"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkCrs9)
        Me.GroupBox1.Controls.Add(Me.txCrs9Down)
        Me.GroupBox1.Controls.Add(Me.txCrs9Up)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.chkCrs8)
        Me.GroupBox1.Controls.Add(Me.chkCrs7)
        Me.GroupBox1.Controls.Add(Me.chkCrs6)
        Me.GroupBox1.Controls.Add(Me.chkCrs5)
        Me.GroupBox1.Controls.Add(Me.chkCrs4)
        Me.GroupBox1.Controls.Add(Me.chkCrs3)
        Me.GroupBox1.Controls.Add(Me.chkCrs2)
        Me.GroupBox1.Controls.Add(Me.chkCrs1)
        Me.GroupBox1.Controls.Add(Me.txCrs8Down)
        Me.GroupBox1.Controls.Add(Me.txCrs6Down)
        Me.GroupBox1.Controls.Add(Me.txCrs8Up)
        Me.GroupBox1.Controls.Add(Me.txCrs6Up)
        Me.GroupBox1.Controls.Add(Me.txCrs7Down)
        Me.GroupBox1.Controls.Add(Me.txCrs5Down)
        Me.GroupBox1.Controls.Add(Me.txCrs7Up)
        Me.GroupBox1.Controls.Add(Me.txCrs5Up)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txCrs4Down)
        Me.GroupBox1.Controls.Add(Me.txCrs2Down)
        Me.GroupBox1.Controls.Add(Me.txCrs4Up)
        Me.GroupBox1.Controls.Add(Me.txCrs2Up)
        Me.GroupBox1.Controls.Add(Me.txCrs3Down)
        Me.GroupBox1.Controls.Add(Me.txCrs1Down)
        Me.GroupBox1.Controls.Add(Me.txCrs3Up)
        Me.GroupBox1.Controls.Add(Me.txCrs1Up)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label20)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'chkCrs9
        '
        resources.ApplyResources(Me.chkCrs9, "chkCrs9")
        Me.chkCrs9.Name = "chkCrs9"
        Me.chkCrs9.TabStop = False
        Me.chkCrs9.UseVisualStyleBackColor = True
        '
        'txCrs9Down
        '
        resources.ApplyResources(Me.txCrs9Down, "txCrs9Down")
        Me.txCrs9Down.Name = "txCrs9Down"
        '
        'txCrs9Up
        '
        resources.ApplyResources(Me.txCrs9Up, "txCrs9Up")
        Me.txCrs9Up.Name = "txCrs9Up"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label34.Name = "Label34"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Name = "Label6"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txCmd19Down)
        Me.GroupBox3.Controls.Add(Me.txCmd19Up)
        Me.GroupBox3.Controls.Add(Me.txCmd18Down)
        Me.GroupBox3.Controls.Add(Me.txCmd16Down)
        Me.GroupBox3.Controls.Add(Me.txCmd18Up)
        Me.GroupBox3.Controls.Add(Me.txCmd16Up)
        Me.GroupBox3.Controls.Add(Me.txCmd17Down)
        Me.GroupBox3.Controls.Add(Me.txCmd15Down)
        Me.GroupBox3.Controls.Add(Me.txCmd17Up)
        Me.GroupBox3.Controls.Add(Me.txCmd15Up)
        Me.GroupBox3.Controls.Add(Me.txCmd14Down)
        Me.GroupBox3.Controls.Add(Me.txCmd12Down)
        Me.GroupBox3.Controls.Add(Me.txCmd14Up)
        Me.GroupBox3.Controls.Add(Me.txCmd12Up)
        Me.GroupBox3.Controls.Add(Me.txCmd13Down)
        Me.GroupBox3.Controls.Add(Me.txCmd11Down)
        Me.GroupBox3.Controls.Add(Me.txCmd13Up)
        Me.GroupBox3.Controls.Add(Me.txCmd11Up)
        Me.GroupBox3.Controls.Add(Me.chkCmd9)
        Me.GroupBox3.Controls.Add(Me.txCmd9Down)
        Me.GroupBox3.Controls.Add(Me.txCmd9Up)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.chkCmd8)
        Me.GroupBox3.Controls.Add(Me.chkCmd7)
        Me.GroupBox3.Controls.Add(Me.chkCmd6)
        Me.GroupBox3.Controls.Add(Me.chkCmd5)
        Me.GroupBox3.Controls.Add(Me.chkCmd4)
        Me.GroupBox3.Controls.Add(Me.chkCmd3)
        Me.GroupBox3.Controls.Add(Me.chkCmd2)
        Me.GroupBox3.Controls.Add(Me.chkCmd1)
        Me.GroupBox3.Controls.Add(Me.txCmd8Down)
        Me.GroupBox3.Controls.Add(Me.txCmd6Down)
        Me.GroupBox3.Controls.Add(Me.txCmd8Up)
        Me.GroupBox3.Controls.Add(Me.txCmd6Up)
        Me.GroupBox3.Controls.Add(Me.txCmd7Down)
        Me.GroupBox3.Controls.Add(Me.txCmd5Down)
        Me.GroupBox3.Controls.Add(Me.txCmd7Up)
        Me.GroupBox3.Controls.Add(Me.txCmd5Up)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txCmd4Down)
        Me.GroupBox3.Controls.Add(Me.txCmd2Down)
        Me.GroupBox3.Controls.Add(Me.txCmd4Up)
        Me.GroupBox3.Controls.Add(Me.txCmd2Up)
        Me.GroupBox3.Controls.Add(Me.txCmd3Down)
        Me.GroupBox3.Controls.Add(Me.txCmd1Down)
        Me.GroupBox3.Controls.Add(Me.txCmd3Up)
        Me.GroupBox3.Controls.Add(Me.txCmd1Up)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label29)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label39.Name = "Label39"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label40.Name = "Label40"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Name = "Label11"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Name = "Label5"
        '
        'txCmd19Down
        '
        resources.ApplyResources(Me.txCmd19Down, "txCmd19Down")
        Me.txCmd19Down.Name = "txCmd19Down"
        '
        'txCmd19Up
        '
        resources.ApplyResources(Me.txCmd19Up, "txCmd19Up")
        Me.txCmd19Up.Name = "txCmd19Up"
        '
        'txCmd18Down
        '
        resources.ApplyResources(Me.txCmd18Down, "txCmd18Down")
        Me.txCmd18Down.Name = "txCmd18Down"
        '
        'txCmd16Down
        '
        resources.ApplyResources(Me.txCmd16Down, "txCmd16Down")
        Me.txCmd16Down.Name = "txCmd16Down"
        '
        'txCmd18Up
        '
        resources.ApplyResources(Me.txCmd18Up, "txCmd18Up")
        Me.txCmd18Up.Name = "txCmd18Up"
        '
        'txCmd16Up
        '
        resources.ApplyResources(Me.txCmd16Up, "txCmd16Up")
        Me.txCmd16Up.Name = "txCmd16Up"
        '
        'txCmd17Down
        '
        resources.ApplyResources(Me.txCmd17Down, "txCmd17Down")
        Me.txCmd17Down.Name = "txCmd17Down"
        '
        'txCmd15Down
        '
        resources.ApplyResources(Me.txCmd15Down, "txCmd15Down")
        Me.txCmd15Down.Name = "txCmd15Down"
        '
        'txCmd17Up
        '
        resources.ApplyResources(Me.txCmd17Up, "txCmd17Up")
        Me.txCmd17Up.Name = "txCmd17Up"
        '
        'txCmd15Up
        '
        resources.ApplyResources(Me.txCmd15Up, "txCmd15Up")
        Me.txCmd15Up.Name = "txCmd15Up"
        '
        'txCmd14Down
        '
        resources.ApplyResources(Me.txCmd14Down, "txCmd14Down")
        Me.txCmd14Down.Name = "txCmd14Down"
        '
        'txCmd12Down
        '
        resources.ApplyResources(Me.txCmd12Down, "txCmd12Down")
        Me.txCmd12Down.Name = "txCmd12Down"
        '
        'txCmd14Up
        '
        resources.ApplyResources(Me.txCmd14Up, "txCmd14Up")
        Me.txCmd14Up.Name = "txCmd14Up"
        '
        'txCmd12Up
        '
        resources.ApplyResources(Me.txCmd12Up, "txCmd12Up")
        Me.txCmd12Up.Name = "txCmd12Up"
        '
        'txCmd13Down
        '
        resources.ApplyResources(Me.txCmd13Down, "txCmd13Down")
        Me.txCmd13Down.Name = "txCmd13Down"
        '
        'txCmd11Down
        '
        resources.ApplyResources(Me.txCmd11Down, "txCmd11Down")
        Me.txCmd11Down.Name = "txCmd11Down"
        '
        'txCmd13Up
        '
        resources.ApplyResources(Me.txCmd13Up, "txCmd13Up")
        Me.txCmd13Up.Name = "txCmd13Up"
        '
        'txCmd11Up
        '
        resources.ApplyResources(Me.txCmd11Up, "txCmd11Up")
        Me.txCmd11Up.Name = "txCmd11Up"
        '
        'chkCmd9
        '
        resources.ApplyResources(Me.chkCmd9, "chkCmd9")
        Me.chkCmd9.Name = "chkCmd9"
        Me.chkCmd9.TabStop = False
        Me.chkCmd9.UseVisualStyleBackColor = True
        '
        'txCmd9Down
        '
        resources.ApplyResources(Me.txCmd9Down, "txCmd9Down")
        Me.txCmd9Down.Name = "txCmd9Down"
        '
        'txCmd9Up
        '
        resources.ApplyResources(Me.txCmd9Up, "txCmd9Up")
        Me.txCmd9Up.Name = "txCmd9Up"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label30.Name = "Label30"
        '
        'chkCmd8
        '
        resources.ApplyResources(Me.chkCmd8, "chkCmd8")
        Me.chkCmd8.Name = "chkCmd8"
        Me.chkCmd8.TabStop = False
        Me.chkCmd8.UseVisualStyleBackColor = True
        '
        'chkCmd7
        '
        resources.ApplyResources(Me.chkCmd7, "chkCmd7")
        Me.chkCmd7.Name = "chkCmd7"
        Me.chkCmd7.TabStop = False
        Me.chkCmd7.UseVisualStyleBackColor = True
        '
        'chkCmd6
        '
        resources.ApplyResources(Me.chkCmd6, "chkCmd6")
        Me.chkCmd6.Name = "chkCmd6"
        Me.chkCmd6.TabStop = False
        Me.chkCmd6.UseVisualStyleBackColor = True
        '
        'chkCmd5
        '
        resources.ApplyResources(Me.chkCmd5, "chkCmd5")
        Me.chkCmd5.Name = "chkCmd5"
        Me.chkCmd5.TabStop = False
        Me.chkCmd5.UseVisualStyleBackColor = True
        '
        'chkCmd4
        '
        resources.ApplyResources(Me.chkCmd4, "chkCmd4")
        Me.chkCmd4.Name = "chkCmd4"
        Me.chkCmd4.TabStop = False
        Me.chkCmd4.UseVisualStyleBackColor = True
        '
        'chkCmd3
        '
        resources.ApplyResources(Me.chkCmd3, "chkCmd3")
        Me.chkCmd3.Name = "chkCmd3"
        Me.chkCmd3.TabStop = False
        Me.chkCmd3.UseVisualStyleBackColor = True
        '
        'chkCmd2
        '
        resources.ApplyResources(Me.chkCmd2, "chkCmd2")
        Me.chkCmd2.Name = "chkCmd2"
        Me.chkCmd2.TabStop = False
        Me.chkCmd2.UseVisualStyleBackColor = True
        '
        'chkCmd1
        '
        resources.ApplyResources(Me.chkCmd1, "chkCmd1")
        Me.chkCmd1.Name = "chkCmd1"
        Me.chkCmd1.TabStop = False
        Me.chkCmd1.UseVisualStyleBackColor = True
        '
        'txCmd8Down
        '
        resources.ApplyResources(Me.txCmd8Down, "txCmd8Down")
        Me.txCmd8Down.Name = "txCmd8Down"
        '
        'txCmd6Down
        '
        resources.ApplyResources(Me.txCmd6Down, "txCmd6Down")
        Me.txCmd6Down.Name = "txCmd6Down"
        '
        'txCmd8Up
        '
        resources.ApplyResources(Me.txCmd8Up, "txCmd8Up")
        Me.txCmd8Up.Name = "txCmd8Up"
        '
        'txCmd6Up
        '
        resources.ApplyResources(Me.txCmd6Up, "txCmd6Up")
        Me.txCmd6Up.Name = "txCmd6Up"
        '
        'txCmd7Down
        '
        resources.ApplyResources(Me.txCmd7Down, "txCmd7Down")
        Me.txCmd7Down.Name = "txCmd7Down"
        '
        'txCmd5Down
        '
        resources.ApplyResources(Me.txCmd5Down, "txCmd5Down")
        Me.txCmd5Down.Name = "txCmd5Down"
        '
        'txCmd7Up
        '
        resources.ApplyResources(Me.txCmd7Up, "txCmd7Up")
        Me.txCmd7Up.Name = "txCmd7Up"
        '
        'txCmd5Up
        '
        resources.ApplyResources(Me.txCmd5Up, "txCmd5Up")
        Me.txCmd5Up.Name = "txCmd5Up"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label22.Name = "Label22"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label25.Name = "Label25"
        '
        'txCmd4Down
        '
        resources.ApplyResources(Me.txCmd4Down, "txCmd4Down")
        Me.txCmd4Down.Name = "txCmd4Down"
        '
        'txCmd2Down
        '
        resources.ApplyResources(Me.txCmd2Down, "txCmd2Down")
        Me.txCmd2Down.Name = "txCmd2Down"
        '
        'txCmd4Up
        '
        resources.ApplyResources(Me.txCmd4Up, "txCmd4Up")
        Me.txCmd4Up.Name = "txCmd4Up"
        '
        'txCmd2Up
        '
        resources.ApplyResources(Me.txCmd2Up, "txCmd2Up")
        Me.txCmd2Up.Name = "txCmd2Up"
        '
        'txCmd3Down
        '
        resources.ApplyResources(Me.txCmd3Down, "txCmd3Down")
        Me.txCmd3Down.Name = "txCmd3Down"
        '
        'txCmd1Down
        '
        resources.ApplyResources(Me.txCmd1Down, "txCmd1Down")
        Me.txCmd1Down.Name = "txCmd1Down"
        '
        'txCmd3Up
        '
        resources.ApplyResources(Me.txCmd3Up, "txCmd3Up")
        Me.txCmd3Up.Name = "txCmd3Up"
        '
        'txCmd1Up
        '
        resources.ApplyResources(Me.txCmd1Up, "txCmd1Up")
        Me.txCmd1Up.Name = "txCmd1Up"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label29.Name = "Label29"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkAudio4)
        Me.GroupBox6.Controls.Add(Me.txAOut4Down)
        Me.GroupBox6.Controls.Add(Me.txAOut4Up)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.chkVideo4)
        Me.GroupBox6.Controls.Add(Me.txVOut4Down)
        Me.GroupBox6.Controls.Add(Me.txVOut4Up)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.chkAudio3)
        Me.GroupBox6.Controls.Add(Me.chkAudio2)
        Me.GroupBox6.Controls.Add(Me.chkAudio1)
        Me.GroupBox6.Controls.Add(Me.txAOut2Down)
        Me.GroupBox6.Controls.Add(Me.txAOut2Up)
        Me.GroupBox6.Controls.Add(Me.txAOut3Down)
        Me.GroupBox6.Controls.Add(Me.txAOut1Down)
        Me.GroupBox6.Controls.Add(Me.txAOut3Up)
        Me.GroupBox6.Controls.Add(Me.txAOut1Up)
        Me.GroupBox6.Controls.Add(Me.lblAudioOut3)
        Me.GroupBox6.Controls.Add(Me.lblAudioOut2)
        Me.GroupBox6.Controls.Add(Me.lblAudioOut1)
        Me.GroupBox6.Controls.Add(Me.chkVideo3)
        Me.GroupBox6.Controls.Add(Me.chkVideo2)
        Me.GroupBox6.Controls.Add(Me.chkVideo1)
        Me.GroupBox6.Controls.Add(Me.txVOut2Down)
        Me.GroupBox6.Controls.Add(Me.txVOut2Up)
        Me.GroupBox6.Controls.Add(Me.txVOut3Down)
        Me.GroupBox6.Controls.Add(Me.txVOut1Down)
        Me.GroupBox6.Controls.Add(Me.txVOut3Up)
        Me.GroupBox6.Controls.Add(Me.txVOut1Up)
        Me.GroupBox6.Controls.Add(Me.lblVideoOut3)
        Me.GroupBox6.Controls.Add(Me.lblVideoOut2)
        Me.GroupBox6.Controls.Add(Me.lblVideoOut1)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'chkAudio4
        '
        resources.ApplyResources(Me.chkAudio4, "chkAudio4")
        Me.chkAudio4.Name = "chkAudio4"
        Me.chkAudio4.TabStop = False
        Me.chkAudio4.UseVisualStyleBackColor = True
        '
        'txAOut4Down
        '
        resources.ApplyResources(Me.txAOut4Down, "txAOut4Down")
        Me.txAOut4Down.Name = "txAOut4Down"
        '
        'txAOut4Up
        '
        resources.ApplyResources(Me.txAOut4Up, "txAOut4Up")
        Me.txAOut4Up.Name = "txAOut4Up"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label32.Name = "Label32"
        '
        'chkVideo4
        '
        resources.ApplyResources(Me.chkVideo4, "chkVideo4")
        Me.chkVideo4.Name = "chkVideo4"
        Me.chkVideo4.TabStop = False
        Me.chkVideo4.UseVisualStyleBackColor = True
        '
        'txVOut4Down
        '
        resources.ApplyResources(Me.txVOut4Down, "txVOut4Down")
        Me.txVOut4Down.Name = "txVOut4Down"
        '
        'txVOut4Up
        '
        resources.ApplyResources(Me.txVOut4Up, "txVOut4Up")
        Me.txVOut4Up.Name = "txVOut4Up"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label33.Name = "Label33"
        '
        'chkAudio3
        '
        resources.ApplyResources(Me.chkAudio3, "chkAudio3")
        Me.chkAudio3.Name = "chkAudio3"
        Me.chkAudio3.TabStop = False
        Me.chkAudio3.UseVisualStyleBackColor = True
        '
        'chkAudio2
        '
        resources.ApplyResources(Me.chkAudio2, "chkAudio2")
        Me.chkAudio2.Name = "chkAudio2"
        Me.chkAudio2.TabStop = False
        Me.chkAudio2.UseVisualStyleBackColor = True
        '
        'chkAudio1
        '
        resources.ApplyResources(Me.chkAudio1, "chkAudio1")
        Me.chkAudio1.Name = "chkAudio1"
        Me.chkAudio1.TabStop = False
        Me.chkAudio1.UseVisualStyleBackColor = True
        '
        'txAOut2Down
        '
        resources.ApplyResources(Me.txAOut2Down, "txAOut2Down")
        Me.txAOut2Down.Name = "txAOut2Down"
        '
        'txAOut2Up
        '
        resources.ApplyResources(Me.txAOut2Up, "txAOut2Up")
        Me.txAOut2Up.Name = "txAOut2Up"
        '
        'txAOut3Down
        '
        resources.ApplyResources(Me.txAOut3Down, "txAOut3Down")
        Me.txAOut3Down.Name = "txAOut3Down"
        '
        'txAOut1Down
        '
        resources.ApplyResources(Me.txAOut1Down, "txAOut1Down")
        Me.txAOut1Down.Name = "txAOut1Down"
        '
        'txAOut3Up
        '
        resources.ApplyResources(Me.txAOut3Up, "txAOut3Up")
        Me.txAOut3Up.Name = "txAOut3Up"
        '
        'txAOut1Up
        '
        resources.ApplyResources(Me.txAOut1Up, "txAOut1Up")
        Me.txAOut1Up.Name = "txAOut1Up"
        '
        'lblAudioOut3
        '
        resources.ApplyResources(Me.lblAudioOut3, "lblAudioOut3")
        Me.lblAudioOut3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAudioOut3.Name = "lblAudioOut3"
        '
        'lblAudioOut2
        '
        resources.ApplyResources(Me.lblAudioOut2, "lblAudioOut2")
        Me.lblAudioOut2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAudioOut2.Name = "lblAudioOut2"
        '
        'lblAudioOut1
        '
        resources.ApplyResources(Me.lblAudioOut1, "lblAudioOut1")
        Me.lblAudioOut1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAudioOut1.Name = "lblAudioOut1"
        '
        'chkVideo3
        '
        resources.ApplyResources(Me.chkVideo3, "chkVideo3")
        Me.chkVideo3.Name = "chkVideo3"
        Me.chkVideo3.TabStop = False
        Me.chkVideo3.UseVisualStyleBackColor = True
        '
        'chkVideo2
        '
        resources.ApplyResources(Me.chkVideo2, "chkVideo2")
        Me.chkVideo2.Name = "chkVideo2"
        Me.chkVideo2.TabStop = False
        Me.chkVideo2.UseVisualStyleBackColor = True
        '
        'chkVideo1
        '
        resources.ApplyResources(Me.chkVideo1, "chkVideo1")
        Me.chkVideo1.Name = "chkVideo1"
        Me.chkVideo1.TabStop = False
        Me.chkVideo1.UseVisualStyleBackColor = True
        '
        'txVOut2Down
        '
        resources.ApplyResources(Me.txVOut2Down, "txVOut2Down")
        Me.txVOut2Down.Name = "txVOut2Down"
        '
        'txVOut2Up
        '
        resources.ApplyResources(Me.txVOut2Up, "txVOut2Up")
        Me.txVOut2Up.Name = "txVOut2Up"
        '
        'txVOut3Down
        '
        resources.ApplyResources(Me.txVOut3Down, "txVOut3Down")
        Me.txVOut3Down.Name = "txVOut3Down"
        '
        'txVOut1Down
        '
        resources.ApplyResources(Me.txVOut1Down, "txVOut1Down")
        Me.txVOut1Down.Name = "txVOut1Down"
        '
        'txVOut3Up
        '
        resources.ApplyResources(Me.txVOut3Up, "txVOut3Up")
        Me.txVOut3Up.Name = "txVOut3Up"
        '
        'txVOut1Up
        '
        resources.ApplyResources(Me.txVOut1Up, "txVOut1Up")
        Me.txVOut1Up.Name = "txVOut1Up"
        '
        'lblVideoOut3
        '
        resources.ApplyResources(Me.lblVideoOut3, "lblVideoOut3")
        Me.lblVideoOut3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblVideoOut3.Name = "lblVideoOut3"
        '
        'lblVideoOut2
        '
        resources.ApplyResources(Me.lblVideoOut2, "lblVideoOut2")
        Me.lblVideoOut2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblVideoOut2.Name = "lblVideoOut2"
        '
        'lblVideoOut1
        '
        resources.ApplyResources(Me.lblVideoOut1, "lblVideoOut1")
        Me.lblVideoOut1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblVideoOut1.Name = "lblVideoOut1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chkMem8)
        Me.GroupBox7.Controls.Add(Me.chkMem7)
        Me.GroupBox7.Controls.Add(Me.chkMem6)
        Me.GroupBox7.Controls.Add(Me.chkMem5)
        Me.GroupBox7.Controls.Add(Me.chkMem4)
        Me.GroupBox7.Controls.Add(Me.chkMem3)
        Me.GroupBox7.Controls.Add(Me.chkMem2)
        Me.GroupBox7.Controls.Add(Me.chkMem1)
        Me.GroupBox7.Controls.Add(Me.txMem8Down)
        Me.GroupBox7.Controls.Add(Me.txMem6Down)
        Me.GroupBox7.Controls.Add(Me.txMem8Up)
        Me.GroupBox7.Controls.Add(Me.txMem6Up)
        Me.GroupBox7.Controls.Add(Me.txMem7Down)
        Me.GroupBox7.Controls.Add(Me.txMem5Down)
        Me.GroupBox7.Controls.Add(Me.txMem7Up)
        Me.GroupBox7.Controls.Add(Me.txMem5Up)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Controls.Add(Me.Label56)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.Label58)
        Me.GroupBox7.Controls.Add(Me.txMem4Down)
        Me.GroupBox7.Controls.Add(Me.txMem2Down)
        Me.GroupBox7.Controls.Add(Me.txMem4Up)
        Me.GroupBox7.Controls.Add(Me.txMem2Up)
        Me.GroupBox7.Controls.Add(Me.txMem3Down)
        Me.GroupBox7.Controls.Add(Me.txMem1Down)
        Me.GroupBox7.Controls.Add(Me.txMem3Up)
        Me.GroupBox7.Controls.Add(Me.txMem1Up)
        Me.GroupBox7.Controls.Add(Me.Label59)
        Me.GroupBox7.Controls.Add(Me.Label60)
        Me.GroupBox7.Controls.Add(Me.Label61)
        Me.GroupBox7.Controls.Add(Me.Label62)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'chkMem8
        '
        resources.ApplyResources(Me.chkMem8, "chkMem8")
        Me.chkMem8.Name = "chkMem8"
        Me.chkMem8.TabStop = False
        Me.chkMem8.UseVisualStyleBackColor = True
        '
        'chkMem7
        '
        resources.ApplyResources(Me.chkMem7, "chkMem7")
        Me.chkMem7.Name = "chkMem7"
        Me.chkMem7.TabStop = False
        Me.chkMem7.UseVisualStyleBackColor = True
        '
        'chkMem6
        '
        resources.ApplyResources(Me.chkMem6, "chkMem6")
        Me.chkMem6.Name = "chkMem6"
        Me.chkMem6.TabStop = False
        Me.chkMem6.UseVisualStyleBackColor = True
        '
        'chkMem5
        '
        resources.ApplyResources(Me.chkMem5, "chkMem5")
        Me.chkMem5.Name = "chkMem5"
        Me.chkMem5.TabStop = False
        Me.chkMem5.UseVisualStyleBackColor = True
        '
        'chkMem4
        '
        resources.ApplyResources(Me.chkMem4, "chkMem4")
        Me.chkMem4.Name = "chkMem4"
        Me.chkMem4.TabStop = False
        Me.chkMem4.UseVisualStyleBackColor = True
        '
        'chkMem3
        '
        resources.ApplyResources(Me.chkMem3, "chkMem3")
        Me.chkMem3.Name = "chkMem3"
        Me.chkMem3.TabStop = False
        Me.chkMem3.UseVisualStyleBackColor = True
        '
        'chkMem2
        '
        resources.ApplyResources(Me.chkMem2, "chkMem2")
        Me.chkMem2.Name = "chkMem2"
        Me.chkMem2.TabStop = False
        Me.chkMem2.UseVisualStyleBackColor = True
        '
        'chkMem1
        '
        resources.ApplyResources(Me.chkMem1, "chkMem1")
        Me.chkMem1.Name = "chkMem1"
        Me.chkMem1.TabStop = False
        Me.chkMem1.UseVisualStyleBackColor = True
        '
        'txMem8Down
        '
        resources.ApplyResources(Me.txMem8Down, "txMem8Down")
        Me.txMem8Down.Name = "txMem8Down"
        '
        'txMem6Down
        '
        resources.ApplyResources(Me.txMem6Down, "txMem6Down")
        Me.txMem6Down.Name = "txMem6Down"
        '
        'txMem8Up
        '
        resources.ApplyResources(Me.txMem8Up, "txMem8Up")
        Me.txMem8Up.Name = "txMem8Up"
        '
        'txMem6Up
        '
        resources.ApplyResources(Me.txMem6Up, "txMem6Up")
        Me.txMem6Up.Name = "txMem6Up"
        '
        'txMem7Down
        '
        resources.ApplyResources(Me.txMem7Down, "txMem7Down")
        Me.txMem7Down.Name = "txMem7Down"
        '
        'txMem5Down
        '
        resources.ApplyResources(Me.txMem5Down, "txMem5Down")
        Me.txMem5Down.Name = "txMem5Down"
        '
        'txMem7Up
        '
        resources.ApplyResources(Me.txMem7Up, "txMem7Up")
        Me.txMem7Up.Name = "txMem7Up"
        '
        'txMem5Up
        '
        resources.ApplyResources(Me.txMem5Up, "txMem5Up")
        Me.txMem5Up.Name = "txMem5Up"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label58.Name = "Label58"
        '
        'txMem4Down
        '
        resources.ApplyResources(Me.txMem4Down, "txMem4Down")
        Me.txMem4Down.Name = "txMem4Down"
        '
        'txMem2Down
        '
        resources.ApplyResources(Me.txMem2Down, "txMem2Down")
        Me.txMem2Down.Name = "txMem2Down"
        '
        'txMem4Up
        '
        resources.ApplyResources(Me.txMem4Up, "txMem4Up")
        Me.txMem4Up.Name = "txMem4Up"
        '
        'txMem2Up
        '
        resources.ApplyResources(Me.txMem2Up, "txMem2Up")
        Me.txMem2Up.Name = "txMem2Up"
        '
        'txMem3Down
        '
        resources.ApplyResources(Me.txMem3Down, "txMem3Down")
        Me.txMem3Down.Name = "txMem3Down"
        '
        'txMem1Down
        '
        resources.ApplyResources(Me.txMem1Down, "txMem1Down")
        Me.txMem1Down.Name = "txMem1Down"
        '
        'txMem3Up
        '
        resources.ApplyResources(Me.txMem3Up, "txMem3Up")
        Me.txMem3Up.Name = "txMem3Up"
        '
        'txMem1Up
        '
        resources.ApplyResources(Me.txMem1Up, "txMem1Up")
        Me.txMem1Up.Name = "txMem1Up"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label59.Name = "Label59"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label60.Name = "Label60"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label61.Name = "Label61"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label62.Name = "Label62"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'frmName
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmName"
        Me.ShowInTaskbar = False
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
