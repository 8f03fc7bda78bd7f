' Shows the video EDID settings in an input panel and an output panel hosted in LayoutEDID. On
' load it first sends a chain of query commands through mSendMessage, then builds the panels. It
' sets gTaskFlag(TASK_VIDEO_EDID) while the form exists, and the Disposed handler clears it. One
' button toggles ModeInputData between list and edit mode and pushes the mode to the input panel.
Namespace TordaFen
Public Class frmVideoEdidEX32
    Private PanelInput As PanelInputEDID
    Private PanelOutput As PanelOutputEDID

    Private Const DATA_LIST_MODE As Integer = 0
    Private Const DATA_EDIT_MODE As Integer = 1

    Private ModeInputData As Integer


    Private Sub frmVideoEdidEX32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call GetEdidCommand()
        Call SetControl()

        gTaskFlag(TASK_VIDEO_EDID) = True
    End Sub

    Private Sub SetControl()
        PanelInput = New PanelInputEDID
        Me.LayoutEDID.Controls.Add(PanelInput)
        PanelOutput = New PanelOutputEDID
        Me.LayoutEDID.Controls.Add(PanelOutput)

        lblInfo.Text = ""

        ' Primed to edit mode only because ChangeMode flips the value, so the form opens in list
        ' mode.
        ModeInputData = DATA_EDIT_MODE

        Call ChangeMode()
    End Sub

    Private Sub ChangeMode()
        Select Case ModeInputData

            Case DATA_LIST_MODE
                ModeInputData = DATA_EDIT_MODE
                btnChangeMode.Text = My.Resources.STR_MODE_DATA_EDIT


            Case DATA_EDIT_MODE
                ModeInputData = DATA_LIST_MODE
                btnChangeMode.Text = My.Resources.STR_MODE_DATA_LIST


        End Select
        ' Only PanelInputEDID controls receive the mode, so the output panel is unaffected by the
        ' toggle.
        For Each obj As Object In LayoutEDID.Controls
            If TypeOf obj Is PanelInputEDID Then
                CType(obj, PanelInputEDID).Mode = ModeInputData
            End If
        Next
    End Sub

    Private Sub lblInfo_Click(sender As Object, e As EventArgs) Handles lblInfo.Click

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Closing ends ShowDialog; the menu then disposes the form, which clears task flag 27.
        MyBase.Close()
    End Sub

    Private Sub btnChangeMode_Click(sender As Object, e As EventArgs) Handles btnChangeMode.Click
        Call ChangeMode()
    End Sub

    '=============================================================================
    Private Function GetEdidCommand() As Boolean
        ' The result is False until every query succeeds; the load handler ignores the result.
        GetEdidCommand = False
        '-------------------------------------------------------------------------
        If InStr(mSendMessage("@GED", True, 3, False, True), "@GED") = 0 Then Exit Function                 '입력 유효성 확인
        If InStr(mSendMessage("@GVF", True, 3, False, True), "@GVF") = 0 Then Exit Function

        If ExistInputBoard(InputBoard.Degital) = True Then '디지탈 입력을 지원하는 모델.
            If InStr(mSendMessage("@GHF", True, 3, False, True), "@GHF") = 0 Then Exit Function             '입력 유효성 확인

            For i As Integer = 0 To stInputMax - 1
                ' i \ 4 groups inputs by four per board slot, so i 0 to 3 check InWearing(0) and i
                ' 4 checks InWearing(1); commands use the 1-based number i + 1.
                If gStatus.InWearing(i \ 4) = INPUT_DIGITAL Then
                    If InStr(mSendMessage("@GAF," & (i + 1), True, 3, False, True), "@GAF") = 0 Then Exit Function
                    If InStr(mSendMessage("@GSP," & (i + 1), True, 3, False, True), "@GSP") = 0 Then Exit Function
                End If
            Next

        End If

        GetEdidCommand = True
    End Function

#Region " Thread 상태플래그 설정 "

    Private Sub frmVideoEdidEX32_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' Undoes the flag set in the load handler.
        gTaskFlag(TASK_VIDEO_EDID) = False
    End Sub

#End Region
End Class
End Namespace
