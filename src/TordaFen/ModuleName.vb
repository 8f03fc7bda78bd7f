' Holds one shared instance of each name table and builds channel labels from the video output and
' input tables, falling back to a resource prefix and the channel number when no name is stored.
Namespace TordaFen
Module ModuleName
    Public InputTable As NameTableInput = NameTable.GetInstance(Of NameTableInput)()
    Public VideoOutputTable As NameTableVideoOutput = NameTable.GetInstance(Of NameTableVideoOutput)()
    Public AudioOutputTable As NameTableAudioOutput = NameTable.GetInstance(Of NameTableAudioOutput)()
    Public DisplayPowerTable As NameTableDisplayPower = NameTable.GetInstance(Of NameTableDisplayPower)()
    Public CrossPointTable As NameTableCrossPoint = NameTable.GetInstance(Of NameTableCrossPoint)()
    Public PresetMemoryTable As NameTablePreset = NameTable.GetInstance(Of NameTablePreset)()


    ''' <summary>
    ''' NameTableCmd keeps its own registry, so it is fetched through its own GetInstance.
    ''' </summary>
    Public CommandTable As NameTableCmd = NameTableCmd.GetInstance(Of NameTableCmd)()
    '
    'デフォルトのメニュー名を称を返す
    '
    Public Function GetOutputLabelText(ByVal ch As Integer) As String
        Dim Name As String = VideoOutputTable.GetNameUp(ch) + VideoOutputTable.GetNameDown(ch)
        ' The upper and lower parts are joined, and only when both are empty is the default used:
        ' for channel 3 that is STR_OUT, a space, then 3.
        If Not Name = "" Then
            Return Name
        Else
            Return My.Resources.STR_OUT + Space(1) + CStr(ch)
        End If
    End Function
    Public Function GetInputLabelText(ByVal ch As Integer) As String
        Dim Name As String = InputTable.GetNameUp(ch) + InputTable.GetNameDown(ch)
        If Not Name = "" Then
            Return Name
        Else
            Return My.Resources.STR_IN + Space(1) + CStr(ch)
        End If
    End Function

End Module
End Namespace
