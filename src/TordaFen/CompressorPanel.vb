' Shows the compressor and expander settings of one audio input in five combo boxes and sends each
' user change back to the unit. Connector picks the input: Line uses slot 0 of gAudioInput and
' unit number 1, and MIC uses slot 1 and number 2. LoadToControls copies the stored values into
' the boxes with the change handlers detached, so filling the boxes does not send anything to the
' unit. The handlers are attached again afterwards and only fire on later selection changes.
Option Explicit On
Namespace TordaFen
Public Class CompressorPanel
    ''' <summary>
    ''' One command object is reused for every send from this panel.
    ''' </summary>
    Private Property Command As New IXMETOR701AMPAudioInputCommand
    ''' <summary>
    ''' Must be Line or MIC before UpdateDisplay runs or a selection changes, because any other
    ''' value makes GetIndex throw.
    ''' </summary>
    Public Connector As IXMETOR701AMPCompressorConnector
    Public Sub UpdateDisplay()
        LoadToControls()
    End Sub
    Private Sub CompressorPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetEventHandler()
    End Sub

    Private Sub LoadToControls()
        Dim Index As Integer = CInt(GetIndex())
        ' Detaching first stops the five SelectedIndex assignments below from each firing
        ' CompressorCombobox_SelectedIndexChanged and sending partly updated settings.
        RemoveEventHandler()
        With gAudioInput(Index)
            cmbThreshold.SelectedIndex = .Compressor.Threshold
            cmbCompressorRatio.SelectedIndex = .Compressor.CompressorRatio
            cmbCompressorRelease.SelectedIndex = .Compressor.CompressorRelease
            cmbExpanderRatio.SelectedIndex = .Compressor.ExpanderRatio
            cmbExpanderRelease.SelectedIndex = .Compressor.ExpanderRelease
        End With
        SetEventHandler()
    End Sub
    Private Sub SetEventHandler()
        ' AddHandler does not skip a handler that is already attached, so removing first keeps
        ' each box at one subscription even though this runs on load and after every refresh.
        RemoveEventHandler()
        AddHandler cmbThreshold.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
        AddHandler cmbCompressorRatio.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
        AddHandler cmbCompressorRelease.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
        AddHandler cmbExpanderRatio.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
        AddHandler cmbExpanderRelease.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
    End Sub
    Private Sub RemoveEventHandler()
        RemoveHandler cmbThreshold.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
        RemoveHandler cmbCompressorRatio.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
        RemoveHandler cmbCompressorRelease.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
        RemoveHandler cmbExpanderRatio.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
        RemoveHandler cmbExpanderRelease.SelectedIndexChanged, AddressOf Me.CompressorCombobox_SelectedIndexChanged
    End Sub
    Private Function GetIndex()
        Dim Index
        Select Case Connector
            Case IXMETOR701AMPCompressorConnector.Line
                Index = 0
            Case IXMETOR701AMPCompressorConnector.MIC
                Index = 1
            ' Any connector other than Line or MIC ends here, so the panel has no slot for it.
            Case Else
                Throw New NotImplementedException
        End Select
        Return Index
    End Function
    Private Function GetNumber() As Integer
        ' Unit numbers start at 1 where slots start at 0, for example MIC gives slot 1 and unit
        ' number 2.
        Return GetIndex() + 1
    End Function

    Private Sub CompressorCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim Number As Integer = GetNumber()
        ' Sends all five current indices, not only the box that changed.
        Command.UpdateCompressorToUnit(Number,
                                       cmbThreshold.SelectedIndex,
                                       cmbCompressorRatio.SelectedIndex,
                                       cmbCompressorRelease.SelectedIndex,
                                       cmbExpanderRatio.SelectedIndex,
                                       cmbExpanderRelease.SelectedIndex)
    End Sub
End Class
End Namespace
