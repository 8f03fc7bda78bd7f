Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPAudioInputForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'メモ: 以下のプロシージャは　Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPAudioInputForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPConnectorAudioInputPanel9 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.IxmeTor701AMPConnectorAudioInputPanel8 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.IxmeTor701AMPConnectorAudioInputPanel7 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.IxmeTor701AMPConnectorAudioInputPanel6 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.IxmeTor701AMPConnectorAudioInputPanel5 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.IxmeTor701AMPConnectorAudioInputPanel2 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.IxmeTor701AMPConnectorAudioInputPanel1 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPConnectorAudioInputPanel10 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.IxmeTor701AMPConnectorAudioInputPanel11 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.IxmeTor701AMPConnectorAudioInputPanel12 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPConnectorAudioInputPanel3 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.IxmeTor701AMPConnectorAudioInputPanel4 = New TordaFen.IXMETOR701AMPConnectorAudioInputPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel9)
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel8)
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel7)
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel6)
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel5)
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel2)
        Me.TabPage1.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPConnectorAudioInputPanel9
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel9, "IxmeTor701AMPConnectorAudioInputPanel9")
        Me.IxmeTor701AMPConnectorAudioInputPanel9.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.InputChannel7
        Me.IxmeTor701AMPConnectorAudioInputPanel9.Name = "IxmeTor701AMPConnectorAudioInputPanel9"
        '
        'IxmeTor701AMPConnectorAudioInputPanel8
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel8, "IxmeTor701AMPConnectorAudioInputPanel8")
        Me.IxmeTor701AMPConnectorAudioInputPanel8.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.InputChannel6
        Me.IxmeTor701AMPConnectorAudioInputPanel8.Name = "IxmeTor701AMPConnectorAudioInputPanel8"
        '
        'IxmeTor701AMPConnectorAudioInputPanel7
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel7, "IxmeTor701AMPConnectorAudioInputPanel7")
        Me.IxmeTor701AMPConnectorAudioInputPanel7.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.InputChannel4
        Me.IxmeTor701AMPConnectorAudioInputPanel7.Name = "IxmeTor701AMPConnectorAudioInputPanel7"
        '
        'IxmeTor701AMPConnectorAudioInputPanel6
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel6, "IxmeTor701AMPConnectorAudioInputPanel6")
        Me.IxmeTor701AMPConnectorAudioInputPanel6.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.InputChannel3
        Me.IxmeTor701AMPConnectorAudioInputPanel6.Name = "IxmeTor701AMPConnectorAudioInputPanel6"
        '
        'IxmeTor701AMPConnectorAudioInputPanel5
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel5, "IxmeTor701AMPConnectorAudioInputPanel5")
        Me.IxmeTor701AMPConnectorAudioInputPanel5.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.InputChannel2
        Me.IxmeTor701AMPConnectorAudioInputPanel5.Name = "IxmeTor701AMPConnectorAudioInputPanel5"
        '
        'IxmeTor701AMPConnectorAudioInputPanel2
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel2, "IxmeTor701AMPConnectorAudioInputPanel2")
        Me.IxmeTor701AMPConnectorAudioInputPanel2.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.InputChannel5
        Me.IxmeTor701AMPConnectorAudioInputPanel2.Name = "IxmeTor701AMPConnectorAudioInputPanel2"
        '
        'IxmeTor701AMPConnectorAudioInputPanel1
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel1, "IxmeTor701AMPConnectorAudioInputPanel1")
        Me.IxmeTor701AMPConnectorAudioInputPanel1.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.InputChannel1
        Me.IxmeTor701AMPConnectorAudioInputPanel1.Name = "IxmeTor701AMPConnectorAudioInputPanel1"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel10)
        Me.TabPage2.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel11)
        Me.TabPage2.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel12)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPConnectorAudioInputPanel10
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel10, "IxmeTor701AMPConnectorAudioInputPanel10")
        Me.IxmeTor701AMPConnectorAudioInputPanel10.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.Analog3
        Me.IxmeTor701AMPConnectorAudioInputPanel10.Name = "IxmeTor701AMPConnectorAudioInputPanel10"
        '
        'IxmeTor701AMPConnectorAudioInputPanel11
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel11, "IxmeTor701AMPConnectorAudioInputPanel11")
        Me.IxmeTor701AMPConnectorAudioInputPanel11.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.Analog2
        Me.IxmeTor701AMPConnectorAudioInputPanel11.Name = "IxmeTor701AMPConnectorAudioInputPanel11"
        '
        'IxmeTor701AMPConnectorAudioInputPanel12
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel12, "IxmeTor701AMPConnectorAudioInputPanel12")
        Me.IxmeTor701AMPConnectorAudioInputPanel12.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.Analog1
        Me.IxmeTor701AMPConnectorAudioInputPanel12.Name = "IxmeTor701AMPConnectorAudioInputPanel12"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPConnectorAudioInputPanel3
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel3, "IxmeTor701AMPConnectorAudioInputPanel3")
        Me.IxmeTor701AMPConnectorAudioInputPanel3.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.Line
        Me.IxmeTor701AMPConnectorAudioInputPanel3.Name = "IxmeTor701AMPConnectorAudioInputPanel3"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.IxmeTor701AMPConnectorAudioInputPanel4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'IxmeTor701AMPConnectorAudioInputPanel4
        '
        resources.ApplyResources(Me.IxmeTor701AMPConnectorAudioInputPanel4, "IxmeTor701AMPConnectorAudioInputPanel4")
        Me.IxmeTor701AMPConnectorAudioInputPanel4.Connector = TordaFen.IXMETOR701AMPAudioInputConnector.MIC
        Me.IxmeTor701AMPConnectorAudioInputPanel4.Name = "IxmeTor701AMPConnectorAudioInputPanel4"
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
        'IXMETOR701AMPAudioInputForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IXMETOR701AMPAudioInputForm"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel1 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel2 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel3 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel9 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel8 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel7 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel6 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel5 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel10 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel11 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel12 As IXMETOR701AMPConnectorAudioInputPanel
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents IxmeTor701AMPConnectorAudioInputPanel4 As IXMETOR701AMPConnectorAudioInputPanel
End Class
End Namespace
