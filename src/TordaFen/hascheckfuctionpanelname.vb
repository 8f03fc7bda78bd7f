' An editable name row that implements IPanelName over a NameTable passed to the constructor.
' DataLoad joins the row's upper and lower names into the text box and copies its display flag
' into the check box. DataSave splits the text back into upper and lower names and stores them
' with the flag. Index selects the table row, and both methods read it, so it must be set before
' either is called.
Imports System.Windows.Forms
Namespace TordaFen
Public Class HasCheckFuctionPanelName
    Implements IPanelName

#Region "Property"

    Private Property LabelName As String

    ''' <summary>
    ''' Set once in the constructor, and every load and save goes through this table.
    ''' </summary>
    Private ThisNameTable As NameTable

    Private Property _Index As Integer

    Public Property Index As Integer Implements IPanelName.Index
        Get
            Return _Index
        End Get
        Set(ByVal Value As Integer)
            _Index = Value
        End Set
    End Property


    ''' <summary>
    ''' Stored in the text box itself, so no separate field is kept.
    ''' </summary>
    Public Property MaxLength As Integer
        Get
            Return Me.TextBoxName.MaxLength
        End Get
        Set(ByVal Value As Integer)
            Me.TextBoxName.MaxLength = Value
        End Set
    End Property
#End Region

#Region "Constructor"

    Public Sub New(labelname As String, table As NameTable)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Initiarize(labelname, table)
    End Sub

#End Region

#Region "PublicMethode"
    Public Sub DataSave() Implements IPanelName.DataSave
        Dim stName As String
        stName = TextBoxName.Text
        ' Text shorter than six characters goes wholly to the upper name and clears the lower one.
        ' Longer text keeps its first six characters as the upper name and the rest as the lower,
        ' so "ABCDEFGH" saves "ABCDEF" and "GH".
        If stName.Length < 6 Then
            ThisNameTable.SetNameUp(stName, Index)
            ThisNameTable.SetNameDown("", Index)
        Else
            ThisNameTable.SetNameUp(stName.Substring(0, 6), Index)
            ThisNameTable.SetNameDown(stName.Substring(6), Index)
        End If
        ThisNameTable.SetNameDisplayFlag(CheckBoxIsDisplay.Checked, Index)
    End Sub

    Public Sub DataLoad() Implements IPanelName.DataLoad
        ' Joining the two halves reverses the split made in DataSave.
        TextBoxName.Text = ThisNameTable.GetNameUp(Index) + ThisNameTable.GetNameDown(Index)
        CheckBoxIsDisplay.Checked = ThisNameTable.GetNameDisplayFlag(Index)
    End Sub

#End Region

#Region "Private Methode"

    Private Sub Initiarize(labelname As String, table As NameTable)

        ThisNameTable = table

        'ファンクション名表示
        LabelTarget.Text = labelname

    End Sub

#End Region

#Region "EventMethode"

    Private Sub PanelName_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub


    Private Sub HasCheckFuctionPanelName_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
#End Region

End Class

End Namespace
