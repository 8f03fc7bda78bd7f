' Edits one name of a NameTable entry through a text box, splitting it into an upper and a lower
' part on save and joining them on load. The table comes from the constructor and the entry from
' Index, which the owner must set before DataLoad or DataSave.
Namespace TordaFen
Public Class PanelName
    Implements IPanelName

    Public Sub New(ByVal labelname As String, ByVal table As NameTable)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Initiarize(labelname, table)
    End Sub

    Private ThisNameTable As NameTable

    Private Property TargetLabelName As String
    Private Property _Index As Integer
    Public Property Index As Integer Implements IPanelName.Index
        Get
            Return _Index
        End Get

        Set(ByVal value As Integer)
            _Index = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return TextBoxName.MaxLength
        End Get
        Set(value As Integer)
            TextBoxName.MaxLength = value
        End Set
    End Property

    Public Sub DataSave() Implements IPanelName.DataSave
        Dim NewName As String = TextBoxName.Text
        ' The first 6 characters go to the upper name and the rest to the lower one, e.g. ABCDEFGH
        ' saves ABCDEF and GH; a text of 6 or fewer characters leaves the lower name empty.
        If NewName.Length < 6 Then
            ThisNameTable.SetNameUp(NewName, Index)
            ThisNameTable.SetNameDown("", Index)
        Else
            ThisNameTable.SetNameUp(NewName.Substring(0, 6), Index)
            ThisNameTable.SetNameDown(NewName.Substring(6), Index)
        End If

    End Sub
    Public Sub DataLoad() Implements IPanelName.DataLoad
        ' Joining the two parts restores the text that DataSave split.
        TextBoxName.Text = ThisNameTable.GetNameUp(Index) + ThisNameTable.GetNameDown(Index)
    End Sub

    Private Sub Initiarize(ByVal labelname As String, ByVal table As NameTable)
        ThisNameTable = table

        LabelTarget.Text = labelname
    End Sub


    Private Sub PanelName_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

End Class
End Namespace
