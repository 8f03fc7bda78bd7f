' Declares the designer-managed half of a Windows Forms dialog: a title text box and several
' numbered rows, each made of a check box and an Up and a Down text box, along with three tab
' pages, group boxes, labels and an OK/Cancel pair. The constructor builds the controls through
' InitializeComponent, and Dispose releases the components container before the base Form tears
' itself down. Every control field is Friend WithEvents, so other code in the assembly can read
' and set the controls, and methods with Handles clauses bind to their events.
Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmName
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A single free-text field, unlike the numbered rows below; it has no check box or Up/Down
    ''' partner.
    ''' </summary>
    Friend WithEvents txTitle As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The chkCrs set runs from 1 to 9 (chkCrs9 is declared further down), and each number has both
    ''' a txCrsNUp and a txCrsNDown box, so code that walks the set by index can rely on all three
    ''' controls existing for 1 through 9.
    ''' </summary>
    Friend WithEvents chkCrs8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCrs7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCrs6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCrs5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCrs4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCrs3 As System.Windows.Forms.CheckBox
    Friend WithEvents txCrs8Up As System.Windows.Forms.TextBox
    Friend WithEvents txCrs6Up As System.Windows.Forms.TextBox
    Friend WithEvents txCrs7Down As System.Windows.Forms.TextBox
    Friend WithEvents txCrs5Down As System.Windows.Forms.TextBox
    Friend WithEvents txCrs7Up As System.Windows.Forms.TextBox
    Friend WithEvents chkCrs1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCrs2 As System.Windows.Forms.CheckBox
    Friend WithEvents txCrs8Down As System.Windows.Forms.TextBox
    Friend WithEvents txCrs6Down As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The plain chk set runs from 0 to 8, with chk0 declared later; every number has txChNUp and
    ''' txChNDown partners. Row 0's boxes are spelled txCH0Up and txCH0Down, which VB resolves
    ''' case-insensitively, but reflection or string lookups by control name must match the exact
    ''' spelling.
    ''' </summary>
    Friend WithEvents chk8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents txCh8Down As System.Windows.Forms.TextBox
    Friend WithEvents txCh6Down As System.Windows.Forms.TextBox
    Friend WithEvents txCh8Up As System.Windows.Forms.TextBox
    Friend WithEvents txCh6Up As System.Windows.Forms.TextBox
    Friend WithEvents txCh7Down As System.Windows.Forms.TextBox
    Friend WithEvents txCh5Down As System.Windows.Forms.TextBox
    Friend WithEvents txCh7Up As System.Windows.Forms.TextBox
    Friend WithEvents txCh5Up As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txCh4Down As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txCh2Down As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txCh4Up As System.Windows.Forms.TextBox
    Friend WithEvents txCh2Up As System.Windows.Forms.TextBox
    Friend WithEvents txCh3Down As System.Windows.Forms.TextBox
    Friend WithEvents txCh1Down As System.Windows.Forms.TextBox
    Friend WithEvents txCh3Up As System.Windows.Forms.TextBox
    Friend WithEvents txCh1Up As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txCrs5Up As System.Windows.Forms.TextBox
    Friend WithEvents txCrs4Up As System.Windows.Forms.TextBox
    Friend WithEvents txCrs2Up As System.Windows.Forms.TextBox
    Friend WithEvents txCrs3Down As System.Windows.Forms.TextBox
    Friend WithEvents txCrs1Down As System.Windows.Forms.TextBox
    Friend WithEvents txCrs3Up As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txCrs4Down As System.Windows.Forms.TextBox
    Friend WithEvents txCrs2Down As System.Windows.Forms.TextBox
    Friend WithEvents txCrs1Up As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Row 0 of the chk set; it is declared apart from rows 1 to 8 but follows the same check box
    ''' plus Up/Down pattern.
    ''' </summary>
    Friend WithEvents chk0 As System.Windows.Forms.CheckBox
    Friend WithEvents txCH0Down As System.Windows.Forms.TextBox
    Friend WithEvents txCH0Up As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Among the chkCmd boxes declared here, only number 9 has its own Up and Down text boxes;
    ''' chkCmd4 to chkCmd8 are declared without matching text fields.
    ''' </summary>
    Friend WithEvents chkCmd9 As System.Windows.Forms.CheckBox
    Friend WithEvents txCmd9Down As System.Windows.Forms.TextBox
    Friend WithEvents txCmd9Up As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chkCmd8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCmd7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCmd6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCmd5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCmd4 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The only VOut control declared here, so it stands alone rather than completing a row
    ''' pattern.
    ''' </summary>
    Friend WithEvents txVOut4Up As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents chkCrs9 As System.Windows.Forms.CheckBox
    Friend WithEvents txCrs9Down As System.Windows.Forms.TextBox
    Friend WithEvents txCrs9Up As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three tab pages split the rows across pages; a control on a hidden page still exists and
    ''' keeps its value, so reading it does not depend on which tab is selected.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The two dialog buttons share a TableLayoutPanel, which keeps them aligned when the form is
    ''' resized.
    ''' </summary>
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The chkMem set runs from 1 to 8, and each number has both a txMemNUp and a txMemNDown box,
    ''' matching the layout of the other numbered sets.
    ''' </summary>
    Friend WithEvents chkMem8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMem7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMem6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMem5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMem4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMem3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMem2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMem1 As System.Windows.Forms.CheckBox
    Friend WithEvents txMem8Down As System.Windows.Forms.TextBox
    Friend WithEvents txMem6Down As System.Windows.Forms.TextBox
    Friend WithEvents txMem8Up As System.Windows.Forms.TextBox
    Friend WithEvents txMem6Up As System.Windows.Forms.TextBox
    Friend WithEvents txMem7Down As System.Windows.Forms.TextBox
    Friend WithEvents txMem5Down As System.Windows.Forms.TextBox
    Friend WithEvents txMem7Up As System.Windows.Forms.TextBox
    Friend WithEvents txMem5Up As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txMem4Down As System.Windows.Forms.TextBox
    Friend WithEvents txMem2Down As System.Windows.Forms.TextBox
    Friend WithEvents txMem4Up As System.Windows.Forms.TextBox
    Friend WithEvents txMem2Up As System.Windows.Forms.TextBox
    Friend WithEvents txMem3Down As System.Windows.Forms.TextBox
    Friend WithEvents txMem1Down As System.Windows.Forms.TextBox
    Friend WithEvents txMem3Up As System.Windows.Forms.TextBox
    Friend WithEvents txMem1Up As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label

    ''' <summary>
    ''' An Integer field, so it starts at 0 when the form is constructed; nothing in this
    ''' declaration assigns it.
    ''' </summary>
    Private LoadFlag As Integer

    ''' <summary>
    ''' The attribute makes the debugger step over the constructor. InitializeComponent must run
    ''' first, because until it does every WithEvents control field is Nothing and any access
    ''' throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees the base Form's Dispose runs even if disposing the
        ' container throws, so window handles and child controls are still released.
        Try
            ' Managed components are released only when disposing is True, which is the explicit
            ' Dispose path rather than finalization. The Nothing check covers a form whose
            ' components container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on so the base class follows the same explicit-or-finalizer
            ' distinction.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
