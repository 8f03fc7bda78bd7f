' Builds a tab with two columns of 32 PanelNameUpDown editors, one tied to the cross-point name
' table and one to the preset-memory name table, and passes load and save requests on to them. The
' constructor makes the background transparent and creates both columns. DataLoad and DataSave
' then walk the cross-point array first and the preset-memory array second, calling each editor in
' turn. Each editor's Index equals the number in its label.
Namespace TordaFen
Public Class TabItem2EX32
    Private Const INNER_CONTROL_LEFT As Integer = 0
    Private Const NUMBER_OF_OPTION As Integer = 32
    ''' <summary>
    ''' These declared arrays are replaced in the constructor by the lists built in
    ''' SetPanelCrossPoint and SetPanelAllSetting, so DataLoad and DataSave see created editors.
    ''' </summary>
    Private PanelNameCrossPoint(NUMBER_OF_OPTION - 1) As PanelNameUpDown
    Private PanelNameAllSetting(NUMBER_OF_OPTION - 1) As PanelNameUpDown

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Initiarize()
    End Sub
    Public Sub DataLoad()
        LoadPanel(PanelNameCrossPoint)
        LoadPanel(PanelNameAllSetting)
    End Sub
    Public Sub DataSave()
        SavePanel(PanelNameCrossPoint)
        SavePanel(PanelNameAllSetting)
    End Sub
    Private Sub Initiarize()
        Me.BackColor = Color.Transparent
        SetControl()
    End Sub
    Private Sub SetControl()
        SetPanelCrossPoint()
        SetPanelAllSetting()
    End Sub

    Private Sub LoadPanel(target() As PanelNameUpDown)
        For Each item In target
            item.DataLoad()
        Next
    End Sub
    Private Sub SavePanel(target() As PanelNameUpDown)
        For Each item In target
            item.DataSave()
        Next
    End Sub
    Private Sub SetPanelCrossPoint()
        Dim LabelName As New List(Of String)
        For i As Integer = 0 To NUMBER_OF_OPTION - 1
            Dim index As Integer = i + 1
            ' The label is the resource text, a space, then the 1-based number, so i = 2 gives the
            ' text followed by " 3".
            Dim name As String = My.Resources.STR_CRS_PNT & Space(1) & index
            LabelName.Add(name)
        Next
        PanelNameCrossPoint = GetPanelList(LabelName, ModuleName.CrossPointTable).ToArray
        SetPanelLocation(PanelNameCrossPoint)
        FormExtension.AddVertical(PanelCrossPoint, PanelNameCrossPoint)
    End Sub

    Private Sub SetPanelAllSetting()
        Dim LabelName As New List(Of String)
        For i As Integer = 0 To NUMBER_OF_OPTION - 1
            Dim index As Integer = i + 1
            Dim name As String = My.Resources.STR_PRESET_MEMORY & Space(1) & index
            LabelName.Add(name)
        Next
        PanelNameAllSetting = GetPanelList(LabelName, ModuleName.PresetMemoryTable).ToArray
        SetPanelLocation(PanelNameAllSetting)
        FormExtension.AddVertical(PanelAllSetting, PanelNameAllSetting)
    End Sub

    ''' <summary>
    ''' labelList needs at least NUMBER_OF_OPTION entries. The editor at position i gets label i and
    ''' Index i + 1, so the table is addressed with 1 to 32 and never with 0.
    ''' </summary>
    Private Function GetPanelList(labelList As List(Of String), table As NameTable) As List(Of PanelNameUpDown)
        Dim _result As New List(Of PanelNameUpDown)
        For i As Integer = 0 To NUMBER_OF_OPTION - 1
            Dim index As Integer = i + 1
            Dim name As String = labelList(i)
            _result.Add(New PanelNameUpDown(name, table))
            _result(i).Index = index
        Next
        Return _result
    End Function


    ''' <summary>
    ''' Only Left is set here, to 0, and Top is left untouched.
    ''' </summary>
    Private Sub SetPanelLocation(target() As PanelNameUpDown)
        For Each item In target
            item.Left = INNER_CONTROL_LEFT
        Next
    End Sub

    Private Sub TabItem2EX32_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
End Namespace
