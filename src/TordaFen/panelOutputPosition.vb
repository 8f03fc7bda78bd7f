' Edits the horizontal and vertical position of Output(0) through two numeric controls, using the
' same detach, fill and re-attach order as the masking panel. It sends @GMR when the data loads
' and @SMR whenever either control changes.
Namespace TordaFen
Public Class PanelOutputPosition

    Private Sub PanelOutputPosition_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub LoadDisplayData()

        RequestVideoWallTypeToUnit()

        RemoveEventHandler()
        LoadOutputPositionControls()
        AddEventHandler()

    End Sub

    Private Sub LoadOutputPositionControls()

        NumPosH.Value = Output(0).PosH 'NumPosH
        NumPosV.Value = Output(0).PosV 'NumPosV

    End Sub

    Private Sub RequestVideoWallTypeToUnit()

        If Not gGIVFlag Then Exit Sub
        If mSendMessage("@GMR", True, 3, True, True) <> "" Then Exit Sub

    End Sub

    Private Sub AddEventHandler()

        RemoveEventHandler()

        AddHandler NumPosH.ValueChanged, AddressOf ChangeOutputPosition
        AddHandler NumPosV.ValueChanged, AddressOf ChangeOutputPosition


    End Sub

    Private Sub RemoveEventHandler()

        RemoveHandler NumPosH.ValueChanged, AddressOf ChangeOutputPosition
        RemoveHandler NumPosV.ValueChanged, AddressOf ChangeOutputPosition

    End Sub

    Private Sub ChangeOutputPosition(sender As Object, e As EventArgs)

        If Not gGIVFlag Then Exit Sub
        If gTimeOutFlag Then MsgBox(My.Resources.STR003, vbCritical) : Exit Sub
        ' @SMR carries size and position together, so the current size comes from Output(0) and
        ' only the position comes from the controls. For example, SizeH 3, SizeV 2 and whole
        ' positions 10 and 20 give "@SMR,3,2,10,20".
        If mSendMessage("@SMR," & Output(0).SizeH & "," & Output(0).SizeV & "," & NumPosH.Value & "," & NumPosV.Value, True, 6, False, True) <> "" Then Exit Sub

    End Sub

End Class
End Namespace
