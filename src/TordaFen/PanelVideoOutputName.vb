' Builds and hosts one name editor per video output, stacked in PanelVideoOutput and bound to
' ModuleName.VideoOutputTable by a 1-based Index. Count must be set before Initiarize creates the
' editors. DataLoad and DataSave forward to every editor, building them first from the current
' Count only if they were never built. A later change to Count does not resize editors already
' built.
Namespace TordaFen
Public Class PanelVideoOutputName
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Const INNER_CONTROL_LEFT As Integer = 18

    ''' <summary>
    ''' Until Initiarize runs, this is Nothing. Initiarize replaces it with exactly Count
    ''' panels.
    ''' </summary>
    Private Property PanelNames As PanelName() = Nothing

    Private Property _Count As Integer = 1

    Public Property Count As Integer
        Get
            Return _Count
        End Get

        Set(ByVal value As Integer)
            If value < 0 Then
                Throw New ArgumentOutOfRangeException
            End If
            _Count = value
        End Set
    End Property


    ''' <summary>
    ''' 初期化
    ''' </summary>
    Public Sub Initiarize()
        LacationPanelVideoOut()
    End Sub

    ''' <summary>
    ''' データの読み込み
    ''' </summary>
    Public Sub DataLoad()
        LoadPanel()
    End Sub

    ''' <summary>
    ''' データの保存
    ''' </summary>
    Public Sub DataSave()
        SavePanel()
    End Sub

    ''' <summary>
    ''' パネルからデータの読み込み
    ''' </summary>
    Private Sub LoadPanel()
        ' Only a Nothing array triggers a build; with Count 0 the built array is empty, and
        ' loading does nothing.
        If PanelNames Is Nothing Then
            LacationPanelVideoOut()
        End If

        For Each pn As PanelName In PanelNames
            pn.DataLoad()
        Next
    End Sub

    ''' <summary>
    ''' パネルにデータの保存
    ''' </summary>
    Private Sub SavePanel()
        If PanelNames Is Nothing Then
            LacationPanelVideoOut()
        End If

        For Each pn As PanelName In PanelNames
            pn.DataSave()
        Next
    End Sub

    Private Sub LacationPanelVideoOut()
        InitPanelNames()
        ' Load and Save reach this only while PanelNames is Nothing, so a set of editors is added
        ' once unless Initiarize is called again.
        PanelVideoOutput.AddVertical(PanelNames)
    End Sub

    ''' <summary>
    ''' PanelNameを初期化する
    ''' </summary>
    Private Sub InitPanelNames()
        PanelNames = MakePanelNames.ToArray()
        ' Left is fixed at 18 after the editors exist and before AddVertical receives them.
        SetLocationToPanelName()
    End Sub

    ''' <summary>
    ''' 表示するパネルの名前のリストを作る
    ''' </summary>
    ''' <returns></returns>
    Private Function GetNamesForPanelNames() As List(Of String)
        Dim result As New List(Of String)
        For i As Integer = 0 To Count - 1
            Dim id As Integer = i + 1
            ' Every label is numbered: with Count 2 the names are STR_OUT 1 and STR_OUT 2.
            result.Add(My.Resources.STR_OUT + Space(1) & id)
        Next
        Return result
    End Function


    Private Function MakePanelNames() As List(Of PanelName)
        Dim NameList As List(Of String) = GetNamesForPanelNames()

        Dim result As New List(Of PanelName)
        ' Label i pairs with Index i + 1, so the names and editors line up one to one.
        For i As Integer = 0 To Count - 1
            Dim id As Integer = i + 1
            Dim Text As String = NameList(i)

            result.Add(New PanelName(Text, ModuleName.VideoOutputTable))
            result(i).Index = id
        Next

        Return result
    End Function

    Private Sub SetLocationToPanelName()
        For Each pn As PanelName In PanelNames
            pn.Left = INNER_CONTROL_LEFT
        Next
    End Sub

    Private Sub PanelVideoOutputName_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

End Class
End Namespace
