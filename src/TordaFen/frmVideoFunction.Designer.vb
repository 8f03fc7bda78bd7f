Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoFunction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoFunction))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.grpWindowPriority = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PanelWindowPriorityGroup2 = New TordaFen.PanelWindowPriorityGroup()
        Me.PanelWindowPriorityGroup1 = New TordaFen.PanelWindowPriorityGroup()
        Me.PanelWindowInVideoFunction8 = New TordaFen.PanelWindowInVideoFunction()
        Me.PanelWindowInVideoFunction7 = New TordaFen.PanelWindowInVideoFunction()
        Me.PanelWindowInVideoFunction6 = New TordaFen.PanelWindowInVideoFunction()
        Me.PanelWindowInVideoFunction5 = New TordaFen.PanelWindowInVideoFunction()
        Me.PanelWindowInVideoFunction4 = New TordaFen.PanelWindowInVideoFunction()
        Me.PanelWindowInVideoFunction3 = New TordaFen.PanelWindowInVideoFunction()
        Me.PanelWindowInVideoFunction2 = New TordaFen.PanelWindowInVideoFunction()
        Me.PanelWindowInVideoFunction1 = New TordaFen.PanelWindowInVideoFunction()
        Me.PanelModeSelect1 = New TordaFen.PanelModeSelect()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpWindowPriority.SuspendLayout()
        Me.SuspendLayout()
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
        'grpWindowPriority
        '
        Me.grpWindowPriority.Controls.Add(Me.Button1)
        Me.grpWindowPriority.Controls.Add(Me.PanelWindowPriorityGroup2)
        Me.grpWindowPriority.Controls.Add(Me.PanelWindowPriorityGroup1)
        resources.ApplyResources(Me.grpWindowPriority, "grpWindowPriority")
        Me.grpWindowPriority.Name = "grpWindowPriority"
        Me.grpWindowPriority.TabStop = False
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PanelWindowPriorityGroup2
        '
        Me.PanelWindowPriorityGroup2._Count = 0
        Me.PanelWindowPriorityGroup2._StartWindow = 0
        resources.ApplyResources(Me.PanelWindowPriorityGroup2, "PanelWindowPriorityGroup2")
        Me.PanelWindowPriorityGroup2.Name = "PanelWindowPriorityGroup2"
        Me.PanelWindowPriorityGroup2.StartWindow = 0
        Me.PanelWindowPriorityGroup2.WindowCount = 0
        '
        'PanelWindowPriorityGroup1
        '
        Me.PanelWindowPriorityGroup1._Count = 0
        Me.PanelWindowPriorityGroup1._StartWindow = 0
        resources.ApplyResources(Me.PanelWindowPriorityGroup1, "PanelWindowPriorityGroup1")
        Me.PanelWindowPriorityGroup1.Name = "PanelWindowPriorityGroup1"
        Me.PanelWindowPriorityGroup1.StartWindow = 0
        Me.PanelWindowPriorityGroup1.WindowCount = 0
        '
        'PanelWindowInVideoFunction8
        '
        Me.PanelWindowInVideoFunction8.GroupText = "Window 1"
        resources.ApplyResources(Me.PanelWindowInVideoFunction8, "PanelWindowInVideoFunction8")
        Me.PanelWindowInVideoFunction8.Name = "PanelWindowInVideoFunction8"
        '
        'PanelWindowInVideoFunction7
        '
        Me.PanelWindowInVideoFunction7.GroupText = "Window 1"
        resources.ApplyResources(Me.PanelWindowInVideoFunction7, "PanelWindowInVideoFunction7")
        Me.PanelWindowInVideoFunction7.Name = "PanelWindowInVideoFunction7"
        '
        'PanelWindowInVideoFunction6
        '
        Me.PanelWindowInVideoFunction6.GroupText = "Window 1"
        resources.ApplyResources(Me.PanelWindowInVideoFunction6, "PanelWindowInVideoFunction6")
        Me.PanelWindowInVideoFunction6.Name = "PanelWindowInVideoFunction6"
        '
        'PanelWindowInVideoFunction5
        '
        Me.PanelWindowInVideoFunction5.GroupText = "Window 1"
        resources.ApplyResources(Me.PanelWindowInVideoFunction5, "PanelWindowInVideoFunction5")
        Me.PanelWindowInVideoFunction5.Name = "PanelWindowInVideoFunction5"
        '
        'PanelWindowInVideoFunction4
        '
        Me.PanelWindowInVideoFunction4.GroupText = "Window 1"
        resources.ApplyResources(Me.PanelWindowInVideoFunction4, "PanelWindowInVideoFunction4")
        Me.PanelWindowInVideoFunction4.Name = "PanelWindowInVideoFunction4"
        '
        'PanelWindowInVideoFunction3
        '
        Me.PanelWindowInVideoFunction3.GroupText = "Window 1"
        resources.ApplyResources(Me.PanelWindowInVideoFunction3, "PanelWindowInVideoFunction3")
        Me.PanelWindowInVideoFunction3.Name = "PanelWindowInVideoFunction3"
        '
        'PanelWindowInVideoFunction2
        '
        Me.PanelWindowInVideoFunction2.GroupText = "Window 1"
        resources.ApplyResources(Me.PanelWindowInVideoFunction2, "PanelWindowInVideoFunction2")
        Me.PanelWindowInVideoFunction2.Name = "PanelWindowInVideoFunction2"
        '
        'PanelWindowInVideoFunction1
        '
        Me.PanelWindowInVideoFunction1.GroupText = "Window 1"
        resources.ApplyResources(Me.PanelWindowInVideoFunction1, "PanelWindowInVideoFunction1")
        Me.PanelWindowInVideoFunction1.Name = "PanelWindowInVideoFunction1"
        '
        'PanelModeSelect1
        '
        resources.ApplyResources(Me.PanelModeSelect1, "PanelModeSelect1")
        Me.PanelModeSelect1.Name = "PanelModeSelect1"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmVideoFunction
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.grpWindowPriority)
        Me.Controls.Add(Me.PanelWindowInVideoFunction8)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PanelWindowInVideoFunction7)
        Me.Controls.Add(Me.PanelWindowInVideoFunction6)
        Me.Controls.Add(Me.PanelWindowInVideoFunction5)
        Me.Controls.Add(Me.PanelWindowInVideoFunction4)
        Me.Controls.Add(Me.PanelWindowInVideoFunction3)
        Me.Controls.Add(Me.PanelWindowInVideoFunction2)
        Me.Controls.Add(Me.PanelWindowInVideoFunction1)
        Me.Controls.Add(Me.PanelModeSelect1)
        Me.Name = "frmVideoFunction"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpWindowPriority.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelModeSelect1 As PanelModeSelect
    Friend WithEvents PanelWindowInVideoFunction1 As PanelWindowInVideoFunction
    Friend WithEvents PanelWindowInVideoFunction2 As PanelWindowInVideoFunction
    Friend WithEvents PanelWindowInVideoFunction3 As PanelWindowInVideoFunction
    Friend WithEvents PanelWindowInVideoFunction4 As PanelWindowInVideoFunction
    Friend WithEvents PanelWindowInVideoFunction5 As PanelWindowInVideoFunction
    Friend WithEvents PanelWindowInVideoFunction6 As PanelWindowInVideoFunction
    Friend WithEvents PanelWindowInVideoFunction7 As PanelWindowInVideoFunction
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents PanelWindowInVideoFunction8 As PanelWindowInVideoFunction
    Friend WithEvents grpWindowPriority As GroupBox
    Friend WithEvents PanelWindowPriorityGroup2 As PanelWindowPriorityGroup
    Friend WithEvents PanelWindowPriorityGroup1 As PanelWindowPriorityGroup
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
End Namespace
