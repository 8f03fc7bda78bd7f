Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPVideoOutputForm
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPVideoOutputForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPOutputImagePanel1 = New TordaFen.IXMETOR701AMPOutputImagePanel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPPictureAdjustmentPanel1 = New TordaFen.IXMETOR701AMPPictureAdjustmentPanel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPOutputSettingPanel1 = New TordaFen.IXMETOR701AMPOutputSettingPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPOutputImagePanel1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPOutputImagePanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPOutputImagePanel1, "IxmeTor701AMPOutputImagePanel1")
        Me.IxmeTor701AMPOutputImagePanel1.Name = "IxmeTor701AMPOutputImagePanel1"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.IxmeTor701AMPPictureAdjustmentPanel1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPPictureAdjustmentPanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPPictureAdjustmentPanel1, "IxmeTor701AMPPictureAdjustmentPanel1")
        Me.IxmeTor701AMPPictureAdjustmentPanel1.Name = "IxmeTor701AMPPictureAdjustmentPanel1"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.IxmeTor701AMPOutputSettingPanel1)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPOutputSettingPanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPOutputSettingPanel1, "IxmeTor701AMPOutputSettingPanel1")
        Me.IxmeTor701AMPOutputSettingPanel1.Name = "IxmeTor701AMPOutputSettingPanel1"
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
        'IXMETOR701AMPVideoOutputForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IXMETOR701AMPVideoOutputForm"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents IxmeTor701AMPOutputImagePanel1 As IXMETOR701AMPOutputImagePanel
    Friend WithEvents IxmeTor701AMPPictureAdjustmentPanel1 As IXMETOR701AMPPictureAdjustmentPanel
    Friend WithEvents IxmeTor701AMPOutputSettingPanel1 As IXMETOR701AMPOutputSettingPanel
End Class
End Namespace
