' Builds a tab with three columns of 32 name editors. Inputs and video outputs use PanelName,
' audio outputs use PanelNameUpDown, and each column is bound to its own NameTable. The
' constructor creates the input, video and audio columns in that order. DataLoad and DataSave
' visit them in the same order and call each editor through IPanelName. Each editor's Index
' matches the number in its label.
Namespace TordaFen
Public Class TabPage1Ex32
    Private Const INNER_CONTROL_LEFT As Integer = 18
    Private Const NUMBER_OF_OPTION As Integer = 32
    Private PanelNameIN(NUMBER_OF_OPTION - 1) As PanelName
    Private PanelNameVideoOUT(NUMBER_OF_OPTION - 1) As PanelName
    Private PanelNameAudioOUT(NUMBER_OF_OPTION - 1) As PanelNameUpDown
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initiarize()
    End Sub

    Public Sub DataLoad()
        LoadPanel(PanelNameIN)
        LoadPanel(PanelNameVideoOUT)
        LoadPanel(PanelNameAudioOUT)
    End Sub

    Public Sub DataSave()
        SavePanel(PanelNameIN)
        SavePanel(PanelNameVideoOUT)
        SavePanel(PanelNameAudioOUT)
    End Sub

    ''' <summary>
    ''' The parameter is IPanelName(), so the PanelName and PanelNameUpDown arrays are both accepted
    ''' through array covariance, and each element runs its own DataLoad.
    ''' </summary>
    Private Sub LoadPanel(target() As IPanelName)
        For Each item In target
            item.DataLoad()
        Next
    End Sub
    Private Sub SavePanel(target() As IPanelName)
        For Each item In target
            item.DataSave()
        Next
    End Sub

    Private Sub Initiarize()
        SetPanelIn()
        SetPanelVideoOut()
        SetPanelAudioOut()
    End Sub

    Private Sub SetPanelIn()
        Dim LabelName As New List(Of String)
        For i As Integer = 0 To NUMBER_OF_OPTION - 1
            Dim index As Integer = i + 1
            Dim name As String = My.Resources.STR_IN & Space(1) & index
            LabelName.Add(name)
        Next
        PanelNameIN = GetPanelNameList(LabelName, ModuleName.InputTable).ToArray
        SetPanelLocation(PanelNameIN)
        FormExtension.AddVertical(PanelInput, PanelNameIN)
    End Sub


    Private Sub SetPanelVideoOut()
        Dim LabelName As New List(Of String)
        For i As Integer = 0 To NUMBER_OF_OPTION - 1
            Dim index As Integer = i + 1
            Dim name As String = My.Resources.STR_OUT & Space(1) & index
            LabelName.Add(name)
        Next
        PanelNameVideoOUT = GetPanelNameList(LabelName, ModuleName.VideoOutputTable).ToArray
        SetPanelLocation(PanelNameVideoOUT)
        FormExtension.AddVertical(PanelVideoOutput, PanelNameVideoOUT)
    End Sub

    Private Sub SetPanelAudioOut()
        ' The width adds the system's vertical scroll bar width to 211. For example, a 17-pixel
        ' bar gives 228. The height stays 362.
        PanelAudioOutput.Size = New Point(211 + SystemInformation.VerticalScrollBarWidth, 362)
        Dim LabelName As New List(Of String)
        For i As Integer = 0 To NUMBER_OF_OPTION - 1
            Dim index As Integer = i + 1
            ' Audio outputs reuse the output label resource, so their labels read the same as the
            ' video output labels.
            Dim name As String = My.Resources.STR_OUT & Space(1) & index
            LabelName.Add(name)
        Next
        PanelNameAudioOUT = GetPanelNameUpDownList(LabelName, ModuleName.AudioOutputTable).ToArray
        SetPanelLocation(PanelNameAudioOUT)
        FormExtension.AddVertical(PanelAudioOutput, PanelNameAudioOUT)
    End Sub
    ''' <summary>
    ''' This works like GetPanelNameList but builds PanelNameUpDown editors. Both need at least 32
    ''' labels and give the editor at position i the Index i + 1.
    ''' </summary>
    Private Function GetPanelNameUpDownList(labelList As List(Of String), table As NameTable) As List(Of PanelNameUpDown)
        Dim _result As New List(Of PanelNameUpDown)
        For i As Integer = 0 To NUMBER_OF_OPTION - 1
            Dim index As Integer = i + 1
            Dim name As String = labelList(i)
            _result.Add(New PanelNameUpDown(name, table))
            _result(i).Index = index
        Next
        Return _result
    End Function
    Private Function GetPanelNameList(labelList As List(Of String), table As NameTable) As List(Of PanelName)
        Dim _result As New List(Of PanelName)
        For i As Integer = 0 To NUMBER_OF_OPTION - 1
            Dim index As Integer = i + 1
            Dim name As String = labelList(i)
            _result.Add(New PanelName(name, table))
            _result(i).Index = index
        Next
        Return _result
    End Function

    ''' <summary>
    ''' The parameter is Control(), so all three editor arrays share this routine, and each editor
    ''' is placed 18 pixels from its container's left edge.
    ''' </summary>
    Private Sub SetPanelLocation(target() As Control)
        For Each item In target
            item.Left = INNER_CONTROL_LEFT
        Next
    End Sub
    Private Sub GroupBox6_Enter(sender As Object, e As EventArgs) Handles GroupBox6.Enter

    End Sub

    Private Sub TabPage1Ex32_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

End Class
End Namespace
