' Keeps the output-setting controls in step with the unit in both directions. UpdateDisplay loads
' the common controls from Output(0), then the two main/PinP child panels, then the three
' connector panels unless the model is S series. User edits to the wipe color or the long-reach
' combo go out through Command. Handlers are detached while values are loaded so that filling the
' controls does not send those same values back to the unit.
Namespace TordaFen
Public Class IXMETOR701AMPOutputSettingPanel
    ''' <summary>
    ''' One command object per panel, shared by both change handlers.
    ''' </summary>
    Private Property Command As New IXMETOR701AMPOutputSettingCommand

    Public Sub UpdateDisplay()
        LoadCommonSetting()
        LoadMainAndPinPSetting()
        LoadConnectorSetting()
    End Sub

    Private Sub TabPinP_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub TabPinP_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles tabPinP.SelectedIndexChanged

    End Sub

    Private Sub IXMETOR701AMPOutputSettingPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    Private Sub LoadCommonSetting()
        ' Detach first so the two assignments below do not raise the change handlers and echo the
        ' loaded values back to the unit.
        RemoveEventHandler()

        picWipeEffectColor.BackColor = Output(0).WipeColor.ToColor
        ' The combo index is taken to be the mode value itself, and the handler sends the index
        ' back unchanged.
        cmbHDBaseTLongReachMode.SelectedIndex = Output(0).HDBaseTOutputLongRearchMode

        SetEventHandler()
    End Sub

    Private Sub LoadMainAndPinPSetting()
        IxmeTor701AMPMainAndPinPOutputSettingPanel1.UpdateDisplay()
        IxmeTor701AMPMainAndPinPOutputSettingPanel2.UpdateDisplay()

    End Sub


    Private Sub LoadConnectorSetting()
        ' S-series models skip the connector panels entirely, so their contents are left as they
        ' are.
        If IsIXMETOR_SSeries() Then Exit Sub

        IxmeTor701AMPOutputConnectorOutputSettingPanel1.UpdateDisplay()
        IxmeTor701AMPOutputConnectorOutputSettingPanel2.UpdateDisplay()
        IxmeTor701AMPOutputConnectorOutputSettingPanel3.UpdateDisplay()
    End Sub


    Private Sub SetEventHandler()
        ' Removing before adding keeps each handler attached at most once, even if this runs
        ' repeatedly; removing a delegate that is not attached does nothing.
        RemoveEventHandler()
        AddHandler picWipeEffectColor.BackColorChanged, AddressOf WipeEffectColorPictureBox_BackColorChanged
        AddHandler cmbHDBaseTLongReachMode.SelectedIndexChanged, AddressOf HDBaseTLongReachModeComboBox_SelectIndexChanged

    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler picWipeEffectColor.BackColorChanged, AddressOf WipeEffectColorPictureBox_BackColorChanged
        RemoveHandler cmbHDBaseTLongReachMode.SelectedIndexChanged, AddressOf HDBaseTLongReachModeComboBox_SelectIndexChanged
    End Sub

    Private Sub IxmeTor701AMPOutputConnectorOutputSettingPanel1_Load(sender As Object, e As EventArgs) Handles IxmeTor701AMPOutputConnectorOutputSettingPanel1.Load

    End Sub

    Private Sub WipeEffectColorPictureBox_BackColorChanged(sender As Object, e As EventArgs)
        ' Sends the color as separate R, G and B bytes; alpha is not sent.
        Command.UpdateWipeColorToUnit(1, picWipeEffectColor.BackColor.R, picWipeEffectColor.BackColor.G, picWipeEffectColor.BackColor.B)
    End Sub

    Private Sub HDBaseTLongReachModeComboBox_SelectIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateHDBaseTLongReachModeToUnit(1, cmbHDBaseTLongReachMode.SelectedIndex)
    End Sub

    Private Sub BtnWipEffectColor_Click(sender As Object, e As EventArgs) Handles btnWipEffectColor.Click
        ' Disabled while the dialog is open and re-enabled afterwards, whether the dialog is
        ' confirmed or cancelled.
        btnWipEffectColor.Enabled = False

        ColorDialog1.Color = picWipeEffectColor.BackColor

        If ColorDialog1.ShowDialog = DialogResult.OK Then
            ' Setting BackColor raises BackColorChanged, and that handler is what sends the chosen
            ' color to the unit. Cancelling the dialog sends nothing.
            picWipeEffectColor.BackColor = ColorDialog1.Color

        End If

        btnWipEffectColor.Enabled = True
    End Sub

End Class
End Namespace
