' A scrollable list of name rows, one per audio output, all editing AudioOutputTable. Initiarize
' builds the rows from the current Count, with one PanelNameUpDown per output. Each row gets a
' label made of the output resource string and a 1-based number, plus the matching Index. The rows
' share a left edge and are stacked vertically in the inner panel. DataLoad and DataSave pass the
' call on to every row. Count must be set before Initiarize, because later changes to Count do not
' touch rows already built.
Namespace TordaFen
Public Class PanelAudioOutputName
    Private Const INNER_CONTROL_LEFT = 18

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' InitPanelNames replaces this array whole. Until then it holds stOutputMax empty slots, so
    ''' Initiarize must run before DataLoad or DataSave.
    ''' </summary>
    Private Property PanelNames As PanelNameUpDown() = New PanelNameUpDown(stOutputMax - 1) {}
    Private Property _Count As Integer = 1
    Public Property Count As Integer
        Set(value As Integer)
            ' Zero is allowed and produces no rows. A negative value throws before anything is
            ' stored.
            If value < 0 Then
                Throw New System.ArgumentOutOfRangeException
            Else
                _Count = value
            End If
        End Set
        Get
            Return _Count
        End Get
    End Property

#Region "PublicMethod"

    Public Sub Initiarize()
        LocatePanelNames()
    End Sub

    Public Sub DataLoad()
        LoadPanel(PanelNames)
    End Sub

    Public Sub DataSave()
        SavePanel(PanelNames)
    End Sub

#End Region

#Region "PrivateMethod"

    Private Sub LoadPanel(target As IPanelName())
        For Each panel In PanelNames
            panel.DataLoad()
        Next
    End Sub

    Private Sub SavePanel(target As IPanelName())
        For Each panel In PanelNames
            panel.DataSave()
        Next
    End Sub

    Private Sub LocatePanelNames()
        InitPanelNames()
        PanelAudioOutput.AddVertical(PanelNames)
    End Sub


    Private Sub SizingPanelAudioOutput()
        PanelAudioOutput.Size = New Point(211 + SystemInformation.VerticalScrollBarWidth, 362)
    End Sub

    Private Sub InitPanelNames()
        PanelNames = MakePanelNameUpDowns().ToArray()
        SetLocationToPanelName(PanelNames)
    End Sub


    Private Function GetNamesForPanelNames() As List(Of String)
        Dim result As New List(Of String)
        ' Count 3 gives labels for outputs 1, 2 and 3.
        For i = 0 To Count - 1
            Dim num = i + 1
            result.Add(My.Resources.STR_OUT + Space(1) & num)
        Next
        Return result
    End Function

    Private Function MakePanelNameUpDowns() As List(Of PanelNameUpDown)
        Dim names = GetNamesForPanelNames()
        Dim result As New List(Of PanelNameUpDown)
        For i = 0 To Count - 1
            Dim num = i + 1
            Dim name = names(i)
            result.Add(New PanelNameUpDown(name, AudioOutputTable))
            ' Index is 1-based, so row i edits table entry i + 1.
            result(i).Index = num
        Next
        Return result
    End Function

    Private Sub SetLocationToPanelName(target As Control())
        ' Only the horizontal offset is set here; AddVertical does the vertical placement.
        For Each panel In PanelNames
            panel.Left = INNER_CONTROL_LEFT
        Next
    End Sub
#End Region


    Private Sub PanelAudioOutputName_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class

End Namespace
