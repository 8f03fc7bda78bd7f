' Edits one entry of a NameTable: two text boxes hold its up and down names and a check box holds
' its display flag. The constructor keeps the table and shows the label, DataLoad copies the entry
' at Index into the controls, and DataSave writes them back, so Index must be set before either
' call.
Namespace TordaFen
Public Class PanelNameUpDown
    Implements IPanelName

    Private ThisNameTable As NameTable
    Private LabelName As String
    Private _Index As Integer

    ''' <summary>
    ''' The owning tabs set this after construction, from 1 to 32 to match the label number, and
    ''' every table call receives it unchanged.
    ''' </summary>
    Property Index As Integer Implements IPanelName.Index
        Get
            Return _Index
        End Get
        Set(value As Integer)
            _Index = value
        End Set
    End Property

    Public Sub New(labelname As String, table As NameTable)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initiarize(labelname, table)
    End Sub

    Public Sub DataSave() Implements IPanelName.DataSave
        ThisNameTable.SetNameUp(txChUp.Text, Index)
        ThisNameTable.SetNameDown(txChDown.Text, Index)
        ThisNameTable.SetNameDisplayFlag(chkDisplay.Checked, Index)
    End Sub

    Public Sub DataLoad() Implements IPanelName.DataLoad
        txChUp.Text = ThisNameTable.GetNameUp(Index)
        txChDown.Text = ThisNameTable.GetNameDown(Index)
        chkDisplay.Checked = ThisNameTable.GetNameDisplayFlag(Index)
    End Sub

    Private Sub Initiarize(labelname As String, table As NameTable)
        ThisNameTable = table
        LabelTarget.Text = labelname
    End Sub

    Private Sub PanelNameUpDown_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub chkDisplay_CheckedChanged(sender As Object, e As EventArgs) Handles chkDisplay.CheckedChanged

    End Sub
End Class
End Namespace
