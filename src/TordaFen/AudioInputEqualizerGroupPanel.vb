' Groups seven equalizer band panels so they can be driven as one. Setting Connector copies the
' value to every child panel, and UpdateDisplay asks each child to reload its combo boxes from the
' shared gAudioInput data. Each child works out which input to read from its own Connector, so set
' Connector here before calling UpdateDisplay.
Namespace TordaFen
Public Class AudioInputEqualizerGroupPanel

    Private Property Command As New IXMETOR701AMPAudioInputCommand

    Private Property _Connector As IXMETOR701AMPCompressorConnector
    ''' <summary>
    ''' The setter pushes the new value down to all seven child panels straight away, but it does
    ''' not refresh what they show.
    ''' </summary>
    Public Property Connector As IXMETOR701AMPCompressorConnector
        Get
            Return _Connector
        End Get
        Set(value As IXMETOR701AMPCompressorConnector)
            _Connector = value
            SetControls()
        End Set
    End Property



    ''' <summary>
    ''' Entry point for the host form. It reloads all seven bands from the current gAudioInput
    ''' values.
    ''' </summary>
    Public Sub UpdateDisplay()

        LoadToControls()
    End Sub

    Private Sub LoadToControls()

        Me.AudioInputEqualizerPanel1.UpdateDisplay()
        Me.AudioInputEqualizerPanel2.UpdateDisplay()
        Me.AudioInputEqualizerPanel3.UpdateDisplay()
        Me.AudioInputEqualizerPanel4.UpdateDisplay()
        Me.AudioInputEqualizerPanel5.UpdateDisplay()
        Me.AudioInputEqualizerPanel6.UpdateDisplay()
        Me.AudioInputEqualizerPanel7.UpdateDisplay()

    End Sub


    ''' <summary>
    ''' The child Connector is a plain field, so this assignment does not reload the child.
    ''' UpdateDisplay must follow for the combo boxes to show the new input's values.
    ''' </summary>
    Private Sub SetControls()

        AudioInputEqualizerPanel1.Connector = Me.Connector
        AudioInputEqualizerPanel2.Connector = Me.Connector
        AudioInputEqualizerPanel3.Connector = Me.Connector
        AudioInputEqualizerPanel4.Connector = Me.Connector
        AudioInputEqualizerPanel5.Connector = Me.Connector
        AudioInputEqualizerPanel6.Connector = Me.Connector
        AudioInputEqualizerPanel7.Connector = Me.Connector

    End Sub


    Private Sub AudioInputEqualizerGroupPanel_Load(sender As Object, e As EventArgs) Handles Me.Load



    End Sub

    Private Sub grpCompressor_Enter(sender As Object, e As EventArgs) Handles grpCompressor.Enter

    End Sub
End Class
End Namespace
