Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNameEX32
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNameEX32))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txTitle = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabControlName = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.grpCmd = New System.Windows.Forms.GroupBox()
        Me.txCmd20Down = New System.Windows.Forms.TextBox()
        Me.txCmd20Up = New System.Windows.Forms.TextBox()
        Me.chkCmd10 = New System.Windows.Forms.CheckBox()
        Me.txCmd10Down = New System.Windows.Forms.TextBox()
        Me.txCmd10Up = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControlName.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpCmd.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txTitle)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Name = "Label7"
        '
        'txTitle
        '
        resources.ApplyResources(Me.txTitle, "txTitle")
        Me.txTitle.Name = "txTitle"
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
        'TabControlName
        '
        Me.TabControlName.Controls.Add(Me.TabPage2)
        Me.TabControlName.Controls.Add(Me.TabPage1)
        resources.ApplyResources(Me.TabControlName, "TabControlName")
        Me.TabControlName.Name = "TabControlName"
        Me.TabControlName.SelectedIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grpCmd)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grpCmd
        '
        Me.grpCmd.Controls.Add(Me.txCmd20Down)
        Me.grpCmd.Controls.Add(Me.txCmd20Up)
        Me.grpCmd.Controls.Add(Me.chkCmd10)
        Me.grpCmd.Controls.Add(Me.txCmd10Down)
        Me.grpCmd.Controls.Add(Me.txCmd10Up)
        Me.grpCmd.Controls.Add(Me.Label1)
        Me.grpCmd.Controls.Add(Me.Label39)
        Me.grpCmd.Controls.Add(Me.Label40)
        Me.grpCmd.Controls.Add(Me.Label11)
        Me.grpCmd.Controls.Add(Me.Label5)
        Me.grpCmd.Controls.Add(Me.txCmd19Down)
        Me.grpCmd.Controls.Add(Me.txCmd19Up)
        Me.grpCmd.Controls.Add(Me.txCmd18Down)
        Me.grpCmd.Controls.Add(Me.txCmd16Down)
        Me.grpCmd.Controls.Add(Me.txCmd18Up)
        Me.grpCmd.Controls.Add(Me.txCmd16Up)
        Me.grpCmd.Controls.Add(Me.txCmd17Down)
        Me.grpCmd.Controls.Add(Me.txCmd15Down)
        Me.grpCmd.Controls.Add(Me.txCmd17Up)
        Me.grpCmd.Controls.Add(Me.txCmd15Up)
        Me.grpCmd.Controls.Add(Me.txCmd14Down)
        Me.grpCmd.Controls.Add(Me.txCmd12Down)
        Me.grpCmd.Controls.Add(Me.txCmd14Up)
        Me.grpCmd.Controls.Add(Me.txCmd12Up)
        Me.grpCmd.Controls.Add(Me.txCmd13Down)
        Me.grpCmd.Controls.Add(Me.txCmd11Down)
        Me.grpCmd.Controls.Add(Me.txCmd13Up)
        Me.grpCmd.Controls.Add(Me.txCmd11Up)
        Me.grpCmd.Controls.Add(Me.chkCmd9)
        Me.grpCmd.Controls.Add(Me.txCmd9Down)
        Me.grpCmd.Controls.Add(Me.txCmd9Up)
        Me.grpCmd.Controls.Add(Me.Label30)
        Me.grpCmd.Controls.Add(Me.chkCmd8)
        Me.grpCmd.Controls.Add(Me.chkCmd7)
        Me.grpCmd.Controls.Add(Me.chkCmd6)
        Me.grpCmd.Controls.Add(Me.chkCmd5)
        Me.grpCmd.Controls.Add(Me.chkCmd4)
        Me.grpCmd.Controls.Add(Me.chkCmd3)
        Me.grpCmd.Controls.Add(Me.chkCmd2)
        Me.grpCmd.Controls.Add(Me.chkCmd1)
        Me.grpCmd.Controls.Add(Me.txCmd8Down)
        Me.grpCmd.Controls.Add(Me.txCmd6Down)
        Me.grpCmd.Controls.Add(Me.txCmd8Up)
        Me.grpCmd.Controls.Add(Me.txCmd6Up)
        Me.grpCmd.Controls.Add(Me.txCmd7Down)
        Me.grpCmd.Controls.Add(Me.txCmd5Down)
        Me.grpCmd.Controls.Add(Me.txCmd7Up)
        Me.grpCmd.Controls.Add(Me.txCmd5Up)
        Me.grpCmd.Controls.Add(Me.Label22)
        Me.grpCmd.Controls.Add(Me.Label23)
        Me.grpCmd.Controls.Add(Me.Label24)
        Me.grpCmd.Controls.Add(Me.Label25)
        Me.grpCmd.Controls.Add(Me.txCmd4Down)
        Me.grpCmd.Controls.Add(Me.txCmd2Down)
        Me.grpCmd.Controls.Add(Me.txCmd4Up)
        Me.grpCmd.Controls.Add(Me.txCmd2Up)
        Me.grpCmd.Controls.Add(Me.txCmd3Down)
        Me.grpCmd.Controls.Add(Me.txCmd1Down)
        Me.grpCmd.Controls.Add(Me.txCmd3Up)
        Me.grpCmd.Controls.Add(Me.txCmd1Up)
        Me.grpCmd.Controls.Add(Me.Label26)
        Me.grpCmd.Controls.Add(Me.Label27)
        Me.grpCmd.Controls.Add(Me.Label28)
        Me.grpCmd.Controls.Add(Me.Label29)
        resources.ApplyResources(Me.grpCmd, "grpCmd")
        Me.grpCmd.Name = "grpCmd"
        Me.grpCmd.TabStop = False
        '
        'txCmd20Down
        '
        resources.ApplyResources(Me.txCmd20Down, "txCmd20Down")
        Me.txCmd20Down.Name = "txCmd20Down"
        '
        'txCmd20Up
        '
        resources.ApplyResources(Me.txCmd20Up, "txCmd20Up")
        Me.txCmd20Up.Name = "txCmd20Up"
        '
        'chkCmd10
        '
        resources.ApplyResources(Me.chkCmd10, "chkCmd10")
        Me.chkCmd10.Name = "chkCmd10"
        Me.chkCmd10.TabStop = False
        Me.chkCmd10.UseVisualStyleBackColor = True
        '
        'txCmd10Down
        '
        resources.ApplyResources(Me.txCmd10Down, "txCmd10Down")
        Me.txCmd10Down.Name = "txCmd10Down"
        '
        'txCmd10Up
        '
        resources.ApplyResources(Me.txCmd10Up, "txCmd10Up")
        Me.txCmd10Up.Name = "txCmd10Up"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Name = "Label1"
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
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'frmNameEX32
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControlName)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "frmNameEX32"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControlName.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.grpCmd.ResumeLayout(False)
        Me.grpCmd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txTitle As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents TabControlName As TabControl
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents grpCmd As GroupBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txCmd19Down As TextBox
    Friend WithEvents txCmd19Up As TextBox
    Friend WithEvents txCmd18Down As TextBox
    Friend WithEvents txCmd16Down As TextBox
    Friend WithEvents txCmd18Up As TextBox
    Friend WithEvents txCmd16Up As TextBox
    Friend WithEvents txCmd17Down As TextBox
    Friend WithEvents txCmd15Down As TextBox
    Friend WithEvents txCmd17Up As TextBox
    Friend WithEvents txCmd15Up As TextBox
    Friend WithEvents txCmd14Down As TextBox
    Friend WithEvents txCmd12Down As TextBox
    Friend WithEvents txCmd14Up As TextBox
    Friend WithEvents txCmd12Up As TextBox
    Friend WithEvents txCmd13Down As TextBox
    Friend WithEvents txCmd11Down As TextBox
    Friend WithEvents txCmd13Up As TextBox
    Friend WithEvents txCmd11Up As TextBox
    Friend WithEvents chkCmd9 As CheckBox
    Friend WithEvents txCmd9Down As TextBox
    Friend WithEvents txCmd9Up As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents chkCmd8 As CheckBox
    Friend WithEvents chkCmd7 As CheckBox
    Friend WithEvents chkCmd6 As CheckBox
    Friend WithEvents chkCmd5 As CheckBox
    Friend WithEvents chkCmd4 As CheckBox
    Friend WithEvents chkCmd3 As CheckBox
    Friend WithEvents chkCmd2 As CheckBox
    Friend WithEvents chkCmd1 As CheckBox
    Friend WithEvents txCmd8Down As TextBox
    Friend WithEvents txCmd6Down As TextBox
    Friend WithEvents txCmd8Up As TextBox
    Friend WithEvents txCmd6Up As TextBox
    Friend WithEvents txCmd7Down As TextBox
    Friend WithEvents txCmd5Down As TextBox
    Friend WithEvents txCmd7Up As TextBox
    Friend WithEvents txCmd5Up As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents txCmd4Down As TextBox
    Friend WithEvents txCmd2Down As TextBox
    Friend WithEvents txCmd4Up As TextBox
    Friend WithEvents txCmd2Up As TextBox
    Friend WithEvents txCmd3Down As TextBox
    Friend WithEvents txCmd1Down As TextBox
    Friend WithEvents txCmd3Up As TextBox
    Friend WithEvents txCmd1Up As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents txCmd20Down As TextBox
    Friend WithEvents txCmd20Up As TextBox
    Friend WithEvents chkCmd10 As CheckBox
    Friend WithEvents txCmd10Down As TextBox
    Friend WithEvents txCmd10Up As TextBox
    Friend WithEvents Label1 As Label
End Class
End Namespace
