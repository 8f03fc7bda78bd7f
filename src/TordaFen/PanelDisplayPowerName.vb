' Builds and hosts one name editor per display-power entry, stacked in PanelDisplayPower, each
' bound to ModuleName.DisplayPowerTable by a 1-based Index. Count must be set before Initiarize,
' which creates the editors and adds them. DataLoad and DataSave forward to every editor, building
' the set first from the current Count if it was never built. A later change to Count does not
' resize editors already built.
Namespace TordaFen
Public Class PanelDisplayPowerName
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Const INNER_CONTROL_LEFT As Integer = 18

    ''' <summary>
    ''' Starts as stOutputMax empty slots, so the Nothing check in LoadPanel and SavePanel forces a
    ''' build; after a build its length equals Count, not stOutputMax.
    ''' </summary>
    Private Property PanelNames As HasCheckFuctionPanelName() = New HasCheckFuctionPanelName(stOutputMax - 1) {}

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
        ' A Nothing entry means the editors were never built, and building here also adds them to
        ' PanelDisplayPower. With Count 0 the built array is empty, so no rebuild happens and the
        ' loop does nothing.
        If PanelNames Is Nothing OrElse Array.IndexOf(PanelNames, Nothing) >= 0 Then
            LacationPanelVideoOut()
        End If

        For Each pn As HasCheckFuctionPanelName In PanelNames
            pn.DataLoad()
        Next
    End Sub

    ''' <summary>
    ''' パネルにデータの保存
    ''' </summary>
    Private Sub SavePanel()
        If PanelNames Is Nothing OrElse Array.IndexOf(PanelNames, Nothing) >= 0 Then
            LacationPanelVideoOut()
        End If

        For Each pn As HasCheckFuctionPanelName In PanelNames
            pn.DataSave()
        Next
    End Sub

    Private Sub LacationPanelVideoOut()
        InitPanelNames()
        PanelDisplayPower.AddVertical(PanelNames)
    End Sub

    ''' <summary>
    ''' PanelNameを初期化する
    ''' </summary>
    Private Sub InitPanelNames()
        PanelNames = MakePanelNames.ToArray()
    End Sub

    ''' <summary>
    ''' 表示するパネルの名前のリストを作る
    ''' </summary>
    ''' <returns></returns>
    Private Function GetNamesForPanelNames() As List(Of String)
        Dim result As New List(Of String)
        result.Add(My.Resources.STR_POWER)
        ' The first name is STR_POWER with no number, so the numbered names run from 1 to Count -
        ' 1; for Count 3 the list is STR_POWER, STR_POWER1, STR_POWER2.
        For i As Integer = 0 To Count - 2 '0を引かないと2つ表示される
            Dim id As Integer = i + 1
            result.Add(My.Resources.STR_POWER + id.ToString)
        Next

        Return result
    End Function


    Private Function MakePanelNames() As List(Of HasCheckFuctionPanelName)
        Dim NameList As List(Of String) = GetNamesForPanelNames()

        Dim result As New List(Of HasCheckFuctionPanelName)
        ' Editor i gets NameList(i) as its label and Index i + 1, so for Count 3 the editor with
        ' Index 2 is labelled STR_POWER1; for any Count of 1 or more NameList holds exactly Count
        ' names.
        For i As Integer = 0 To Count - 1
            Dim id As Integer = i + 1
            Dim Text As String = NameList(i)

            result.Add(New HasCheckFuctionPanelName(Text, ModuleName.DisplayPowerTable))
            result(i).Index = id
        Next

        Return result
    End Function

    Private Sub SetLocationToPanelName()
        For Each pn As HasCheckFuctionPanelName In PanelNames
            pn.Left = INNER_CONTROL_LEFT
        Next
    End Sub

    Private Sub PanelDisplayPowerName_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
End Namespace
