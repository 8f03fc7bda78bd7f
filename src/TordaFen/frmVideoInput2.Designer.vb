Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoInput2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoInput2))
        Me.TabAutoSwitching = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.PanelAutoSwitchingInputChannel1 = New TordaFen.PanelAutoSwitchingInputChannel()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.PanelAutoSwitchingInputChannel2 = New TordaFen.PanelAutoSwitchingInputChannel()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.PanelAutoSwitchingInputChannel3 = New TordaFen.PanelAutoSwitchingInputChannel()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.PanelAutoSwitchingInputChannel4 = New TordaFen.PanelAutoSwitchingInputChannel()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.PanelAutoSwitchingInputChannel5 = New TordaFen.PanelAutoSwitchingInputChannel()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.PanelAutoSwitchingInputChannel6 = New TordaFen.PanelAutoSwitchingInputChannel()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.PanelAutoSwitchingInputChannel7 = New TordaFen.PanelAutoSwitchingInputChannel()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.PanelAutoSwitchingInputChannel8 = New TordaFen.PanelAutoSwitchingInputChannel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PanelVideoInputDigital1 = New TordaFen.PanelVideoInputDigital()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PanelVideoInputDigital2 = New TordaFen.PanelVideoInputDigital()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PanelVideoInputDigital3 = New TordaFen.PanelVideoInputDigital()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PanelVideoInputDigital4 = New TordaFen.PanelVideoInputDigital()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.PanelVideoInputDigital5 = New TordaFen.PanelVideoInputDigital()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.PanelVideoInputChangebleType1 = New TordaFen.PanelVideoInputChangebleType()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.PanelVideoInputChangebleType2 = New TordaFen.PanelVideoInputChangebleType()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.PanelVideoInputDigital6 = New TordaFen.PanelVideoInputDigital()
        Me.TabAutoSwitching.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabAutoSwitching
        '
        resources.ApplyResources(Me.TabAutoSwitching, "TabAutoSwitching")
        Me.TabAutoSwitching.Controls.Add(Me.TabPage8)
        Me.TabAutoSwitching.Controls.Add(Me.TabPage9)
        Me.TabAutoSwitching.Controls.Add(Me.TabPage11)
        Me.TabAutoSwitching.Controls.Add(Me.TabPage12)
        Me.TabAutoSwitching.Controls.Add(Me.TabPage13)
        Me.TabAutoSwitching.Controls.Add(Me.TabPage14)
        Me.TabAutoSwitching.Controls.Add(Me.TabPage15)
        Me.TabAutoSwitching.Controls.Add(Me.TabPage16)
        Me.TabAutoSwitching.Name = "TabAutoSwitching"
        Me.TabAutoSwitching.SelectedIndex = 0
        '
        'TabPage8
        '
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Controls.Add(Me.PanelAutoSwitchingInputChannel1)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'PanelAutoSwitchingInputChannel1
        '
        resources.ApplyResources(Me.PanelAutoSwitchingInputChannel1, "PanelAutoSwitchingInputChannel1")
        Me.PanelAutoSwitchingInputChannel1.Name = "PanelAutoSwitchingInputChannel1"
        '
        'TabPage9
        '
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Controls.Add(Me.PanelAutoSwitchingInputChannel2)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'PanelAutoSwitchingInputChannel2
        '
        resources.ApplyResources(Me.PanelAutoSwitchingInputChannel2, "PanelAutoSwitchingInputChannel2")
        Me.PanelAutoSwitchingInputChannel2.Name = "PanelAutoSwitchingInputChannel2"
        '
        'TabPage11
        '
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Controls.Add(Me.PanelAutoSwitchingInputChannel3)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'PanelAutoSwitchingInputChannel3
        '
        resources.ApplyResources(Me.PanelAutoSwitchingInputChannel3, "PanelAutoSwitchingInputChannel3")
        Me.PanelAutoSwitchingInputChannel3.Name = "PanelAutoSwitchingInputChannel3"
        '
        'TabPage12
        '
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Controls.Add(Me.PanelAutoSwitchingInputChannel4)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'PanelAutoSwitchingInputChannel4
        '
        resources.ApplyResources(Me.PanelAutoSwitchingInputChannel4, "PanelAutoSwitchingInputChannel4")
        Me.PanelAutoSwitchingInputChannel4.Name = "PanelAutoSwitchingInputChannel4"
        '
        'TabPage13
        '
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Controls.Add(Me.PanelAutoSwitchingInputChannel5)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'PanelAutoSwitchingInputChannel5
        '
        resources.ApplyResources(Me.PanelAutoSwitchingInputChannel5, "PanelAutoSwitchingInputChannel5")
        Me.PanelAutoSwitchingInputChannel5.Name = "PanelAutoSwitchingInputChannel5"
        '
        'TabPage14
        '
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Controls.Add(Me.PanelAutoSwitchingInputChannel6)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'PanelAutoSwitchingInputChannel6
        '
        resources.ApplyResources(Me.PanelAutoSwitchingInputChannel6, "PanelAutoSwitchingInputChannel6")
        Me.PanelAutoSwitchingInputChannel6.Name = "PanelAutoSwitchingInputChannel6"
        '
        'TabPage15
        '
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Controls.Add(Me.PanelAutoSwitchingInputChannel7)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'PanelAutoSwitchingInputChannel7
        '
        resources.ApplyResources(Me.PanelAutoSwitchingInputChannel7, "PanelAutoSwitchingInputChannel7")
        Me.PanelAutoSwitchingInputChannel7.Name = "PanelAutoSwitchingInputChannel7"
        '
        'TabPage16
        '
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.Controls.Add(Me.PanelAutoSwitchingInputChannel8)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'PanelAutoSwitchingInputChannel8
        '
        resources.ApplyResources(Me.PanelAutoSwitchingInputChannel8, "PanelAutoSwitchingInputChannel8")
        Me.PanelAutoSwitchingInputChannel8.Name = "PanelAutoSwitchingInputChannel8"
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
        'tabControl
        '
        resources.ApplyResources(Me.tabControl, "tabControl")
        Me.tabControl.Controls.Add(Me.TabPage1)
        Me.tabControl.Controls.Add(Me.TabPage2)
        Me.tabControl.Controls.Add(Me.TabPage3)
        Me.tabControl.Controls.Add(Me.TabPage4)
        Me.tabControl.Controls.Add(Me.TabPage5)
        Me.tabControl.Controls.Add(Me.TabPage6)
        Me.tabControl.Controls.Add(Me.TabPage7)
        Me.tabControl.Controls.Add(Me.TabPage10)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.PanelVideoInputDigital1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PanelVideoInputDigital1
        '
        resources.ApplyResources(Me.PanelVideoInputDigital1, "PanelVideoInputDigital1")
        Me.PanelVideoInputDigital1.Name = "PanelVideoInputDigital1"
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Controls.Add(Me.PanelVideoInputDigital2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PanelVideoInputDigital2
        '
        resources.ApplyResources(Me.PanelVideoInputDigital2, "PanelVideoInputDigital2")
        Me.PanelVideoInputDigital2.Name = "PanelVideoInputDigital2"
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Controls.Add(Me.PanelVideoInputDigital3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'PanelVideoInputDigital3
        '
        resources.ApplyResources(Me.PanelVideoInputDigital3, "PanelVideoInputDigital3")
        Me.PanelVideoInputDigital3.Name = "PanelVideoInputDigital3"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Controls.Add(Me.PanelVideoInputDigital4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'PanelVideoInputDigital4
        '
        resources.ApplyResources(Me.PanelVideoInputDigital4, "PanelVideoInputDigital4")
        Me.PanelVideoInputDigital4.Name = "PanelVideoInputDigital4"
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.PanelVideoInputDigital5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'PanelVideoInputDigital5
        '
        resources.ApplyResources(Me.PanelVideoInputDigital5, "PanelVideoInputDigital5")
        Me.PanelVideoInputDigital5.Name = "PanelVideoInputDigital5"
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.PanelVideoInputChangebleType1)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'PanelVideoInputChangebleType1
        '
        resources.ApplyResources(Me.PanelVideoInputChangebleType1, "PanelVideoInputChangebleType1")
        Me.PanelVideoInputChangebleType1.Name = "PanelVideoInputChangebleType1"
        '
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Controls.Add(Me.PanelVideoInputChangebleType2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'PanelVideoInputChangebleType2
        '
        resources.ApplyResources(Me.PanelVideoInputChangebleType2, "PanelVideoInputChangebleType2")
        Me.PanelVideoInputChangebleType2.Name = "PanelVideoInputChangebleType2"
        '
        'TabPage10
        '
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Controls.Add(Me.PanelVideoInputDigital6)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'PanelVideoInputDigital6
        '
        resources.ApplyResources(Me.PanelVideoInputDigital6, "PanelVideoInputDigital6")
        Me.PanelVideoInputDigital6.Name = "PanelVideoInputDigital6"
        '
        'frmVideoInput2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabAutoSwitching)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.tabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmVideoInput2"
        Me.TabAutoSwitching.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage16.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabAutoSwitching As TabControl
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents tabControl As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents PanelVideoInputDigital1 As PanelVideoInputDigital
    Friend WithEvents PanelVideoInputChangebleType1 As PanelVideoInputChangebleType
    Friend WithEvents PanelVideoInputChangebleType2 As PanelVideoInputChangebleType
    Friend WithEvents PanelAutoSwitchingInputChannel1 As PanelAutoSwitchingInputChannel
    Friend WithEvents PanelAutoSwitchingInputChannel2 As PanelAutoSwitchingInputChannel
    Friend WithEvents PanelVideoInputDigital2 As PanelVideoInputDigital
    Friend WithEvents PanelVideoInputDigital3 As PanelVideoInputDigital
    Friend WithEvents PanelVideoInputDigital4 As PanelVideoInputDigital
    Friend WithEvents PanelVideoInputDigital5 As PanelVideoInputDigital
    Friend WithEvents PanelVideoInputDigital6 As PanelVideoInputDigital
    Friend WithEvents TabPage11 As TabPage
    Friend WithEvents PanelAutoSwitchingInputChannel3 As PanelAutoSwitchingInputChannel
    Friend WithEvents TabPage12 As TabPage
    Friend WithEvents PanelAutoSwitchingInputChannel4 As PanelAutoSwitchingInputChannel
    Friend WithEvents TabPage13 As TabPage
    Friend WithEvents PanelAutoSwitchingInputChannel5 As PanelAutoSwitchingInputChannel
    Friend WithEvents TabPage14 As TabPage
    Friend WithEvents PanelAutoSwitchingInputChannel6 As PanelAutoSwitchingInputChannel
    Friend WithEvents TabPage15 As TabPage
    Friend WithEvents PanelAutoSwitchingInputChannel7 As PanelAutoSwitchingInputChannel
    Friend WithEvents TabPage16 As TabPage
    Friend WithEvents PanelAutoSwitchingInputChannel8 As PanelAutoSwitchingInputChannel
End Class
End Namespace
