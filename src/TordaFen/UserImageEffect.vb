' Form that holds one channel's colour settings in public fields and shows them in numeric
' controls. It resets the channel through mSendMessage command strings and sends brightness
' whenever that control changes. The fields must be set before the form loads, because loading
' copies them into the controls.
Namespace TordaFen
Public Class UserImageEffect
    Public pChannelNo As Integer
    Public pBritness As Integer
    Public pContrastRed As Integer
    Public pContrastGreen As Integer
    Public pContrastBlue As Integer
    Public pHue As Integer
    Public pSaturation As Integer
    Public pSetupLevel As Integer

    Dim rMsg As String
    Dim wMsg As String
    Dim pCh As Integer

    Public Sub LoadDefaultColor()
        numBright.Value = pBritness
        numContRed.Value = pContrastRed
        numContGreen.Value = pContrastGreen
        numContBlue.Value = pContrastBlue
        numHue.Value = pHue
        numSaturation.Value = pSaturation
        ' The stored setup level is halved for display, so a stored 20 shows as 10.
        numSetupLevel.Value = pSetupLevel / 2
    End Sub
    Public Function DefaultColorSend() As String
        Dim rMsg As String = ""
        ' Cancel sends nothing and returns an empty string.
        If (MsgBox(My.Resources.STR062, MsgBoxStyle.OkCancel + MsgBoxStyle.Question)) = MsgBoxResult.Cancel Then
            Return rMsg
        End If

        rMsg = mSendMessage("@IDC," & pChannelNo, True, 3, True, True)
        If (rMsg <> "") Then
            MsgBox(My.Resources.STR063, MsgBoxStyle.Information)
        End If

        ' 色情報取得
        If (mSendMessage("@GBR", True, 3, True, True) <> "") Then
            ' 接続情報が取れないなら
            For i = 0 To stInputMax - 1
                ' An empty reply for any input, 1 through stInputMax, skips the remaining queries
                ' and the control refresh.
                If mSendMessage("@GCO," & i + 1, True, 3, True, True) = "" Then
                    GoTo NODISPLAY
                End If
            Next

            ' Early returns give back the @IDC reply, not this query's result.
            If mSendMessage("@GHU", True, 3, True, True) = "" Then
                Return rMsg
            End If
            If mSendMessage("@GST", True, 3, True, True) = "" Then
                Return rMsg
            End If
            If mSendMessage("@GSU", True, 3, True, True) = "" Then
                Return rMsg
            End If

            ' ディスプレイ情報を表示する
            LoadDefaultColor()

        End If
NODISPLAY:

        Return rMsg
    End Function


    Private Sub Initialize_Click(sender As Object, e As EventArgs) Handles Initialize.Click
        DefaultColorSend()
    End Sub
    Private Sub UserImageEffect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDefaultColor()
    End Sub

#Region "Image Brightness"
    Private Function SBRSend()
        SBRSend = ""

        ' For example, channel 2 with value 50 sends "@SBR,2,50".
        wMsg = "@SBR," & pChannelNo & "," & numBright.Value
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        ' A reply that does not echo the sent text shows a red status for 3000 ms and returns an
        ' empty string.
        If (InStr(rMsg, wMsg) = 0) Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Exit Function
        End If
        SBRSend = rMsg
    End Function

    Private Sub numBright_ValueChanged(sender As Object, e As EventArgs) Handles numBright.ValueChanged
        rMsg = SBRSend()
    End Sub
#End Region

End Class
End Namespace
