' Contract for sending per-channel EDID selection, signal format, frame rate, deep color, audio
' format, speaker and resolution settings to the unit, plus an EDID copy and a speaker type
' lookup. The selection, audio, speaker and copy calls return a Boolean, and the rest are Subs.
Namespace TordaFen
Public Interface IEDIDCommand
    Function UpdateEDIDSelectionToUnit(channel As Integer, edidSelection As Integer) As Boolean
    Sub UpdateEDIDSignalFormatToUnit(channel As Integer, edidSignalFormat As Integer)
    Sub UpdateFrameRateColorToUnit(channel As Integer, framerate As Integer)
    Sub UpdateEDIDDeepColorToUnit(channel As Integer, deepColor As Integer)
    Function UpdateAudioFormatToUnit(channel As Integer, frequency As AudioFormat) As Boolean
    Function UpdateSpeakerToUnit(channel As Integer, speaker As Speaker) As Boolean
    Sub UpdateEDIDResolutionToUnit(channel As Integer, edidResolution As Integer)
    Function MakeUnitToCopyEDID(output As Integer, copyNumber As Integer, name As String) As Boolean
    Function GetSpeakerTypeValue(type As SpeakerType) As Integer
End Interface
End Namespace
