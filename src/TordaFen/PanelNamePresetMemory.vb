' Builds a fixed set of stPresetMax name editors, one per preset memory, in the constructor and
' stacks them in PanelAllSetting. Each editor is bound to ModuleName.PresetMemoryTable by a
' 1-based Index. DataLoad and DataSave just forward to every editor. Unlike the output panels,
' there is no Count, and nothing is rebuilt later.
Namespace TordaFen
Public Class PanelNamePresetMemory
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' Must come before Initiarize sets BackColor to Color.Transparent, since WinForms rejects
        ' a transparent back colour on a control without this style.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Initiarize()
    End Sub

    ''' <summary>
    ''' パネルの設定データのロード
    ''' </summary>
    Public Sub DataLoad()
        LoadPanel(PanelNameAllSetting)
    End Sub

    ''' <summary>
    ''' パネルの設定データのセーブ
    ''' </summary>
    Public Sub DataSave()
        SavePanel(PanelNameAllSetting)
    End Sub

    Private Const INNER_CONTROL_LEFT As Integer = 0

    Private Sub Initiarize()
        Me.BackColor = Color.Transparent
        SetControl()
    End Sub
    Private Sub SetControl()
        SetPanelAllSetting()
    End Sub

    ''' <summary>
    ''' パネルのデータをロードする
    ''' </summary>
    ''' <param name="target"></param>
    Private Sub LoadPanel(target As PanelNameUpDown())
        For Each ctrl As PanelNameUpDown In target
            ctrl.DataLoad()
        Next
    End Sub

    ''' <summary>
    ''' パネルのデータをセーブする
    ''' </summary>
    ''' <param name="target"></param>

    Private Sub SavePanel(target As PanelNameUpDown())
        For Each ctrl As PanelNameUpDown In target
            ctrl.DataSave()
        Next
    End Sub


    Private Sub SetPanelAllSetting()
        Dim labelList As New List(Of String)
        ' Labels read STR_PRESET, a space, then the 1-based number; with stPresetMax 3 they run
        ' from STR_PRESET 1 to STR_PRESET 3.
        For id As Integer = 0 To stPresetMax - 1 '0を引かないとmaxが２つ表示される
            Dim labelid As Integer = id + 1
            labelList.Add(My.Resources.STR_PRESET & " " & labelid)
        Next
        PanelNameAllSetting = GetPanels(labelList, ModuleName.PresetMemoryTable).ToArray
        ' Left is set to 0 before the editors are handed to AddVertical.
        SetPanelLocation(PanelNameAllSetting)
        PanelAllSetting.AddVertical(PanelNameAllSetting)

    End Sub

    Private Function GetPanels(labelList As List(Of String), table As NameTable) As List(Of PanelNameUpDown)
        Dim rtn As New List(Of PanelNameUpDown)

        ' labelList must hold at least stPresetMax entries, since entry index becomes the label of
        ' the editor whose Index is index + 1.
        For index As Integer = 0 To stPresetMax - 1 '0を引かないとmaxが２つ表示される
            Dim id As Integer = index + 1
            Dim label As String = labelList(index)

            rtn.Add(New PanelNameUpDown(label, table))
            rtn(index).Index = id
        Next

        Return rtn
    End Function

    ''' <summary>
    ''' Holds empty slots only until the constructor replaces it with the built editors.
    ''' </summary>
    Private Property PanelNameAllSetting As PanelNameUpDown() = New PanelNameUpDown(stPresetMax - 1) {}

    Private Sub SetPanelLocation(target As PanelNameUpDown())
        For Each ctrl As PanelNameUpDown In target
            ctrl.Left = INNER_CONTROL_LEFT
        Next
    End Sub

    Private Sub PanelNamePresetMemory_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
End Namespace
