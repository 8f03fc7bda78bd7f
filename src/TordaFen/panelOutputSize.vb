' Edits the horizontal and vertical size of Output(0) through two numeric controls. It sends @GMR
' when the data loads and @SMR whenever either control changes, the same command pair the position
' panel uses.
Namespace TordaFen
Public Class PanelOutputSize

    Private Sub PanelOutputSize_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub LoadDisplayData()

        RequestOutputSizeToUnit()

        RemoveEventHandler()
        LoadOutputSizeControls()
        AddEventHandler()

    End Sub

    Private Sub LoadOutputSizeControls()

        NumSizeH.Value = Output(0).SizeH
        NumSizeV.Value = Output(0).SizeV

    End Sub

    Private Sub RequestOutputSizeToUnit()

        If Not gGIVFlag Then Exit Sub
        If mSendMessage("@GMR", True, 3, True, True) <> "" Then Exit Sub

    End Sub

    Private Sub AddEventHandler()

        RemoveEventHandler()

        AddHandler NumSizeH.ValueChanged, AddressOf ChangeOutputSize
        AddHandler NumSizeV.ValueChanged, AddressOf ChangeOutputSize

    End Sub

    Private Sub RemoveEventHandler()

        RemoveHandler NumSizeH.ValueChanged, AddressOf ChangeOutputSize
        RemoveHandler NumSizeV.ValueChanged, AddressOf ChangeOutputSize

    End Sub

    Private Sub ChangeOutputSize(sender As Object, e As EventArgs)

        If Not gGIVFlag Then Exit Sub
        If gTimeOutFlag Then MsgBox(My.Resources.STR003, vbCritical) : Exit Sub
        ' Fields keep the position panel's order, with size first and then position. The current
        ' PosH and PosV from Output(0) are sent again unchanged, so whole sizes 4 and 3 with
        ' positions 0 and 0 give "@SMR,4,3,0,0".
        If mSendMessage("@SMR," & NumSizeH.Value & "," & NumSizeV.Value & "," & Output(0).PosH & "," & Output(0).PosV, True, 6, False, True) <> "" Then Exit Sub

    End Sub

End Class
End Namespace
