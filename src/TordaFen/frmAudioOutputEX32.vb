' Dialog for choosing an audio output number with numOutput. On load it places a
' PanelAudioOutputMenu just below the numeric box and sends each later value to the panel's
' Channel. It also labels the output by name, in red when mChkOutCh rejects it.
Namespace TordaFen
Public Class frmAudioOutputEX32

    Private PanelMenu As PanelAudioOutputMenu
    Private Sub frmAudioOutputEX32_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call SetControl()

        ' The handler is attached only in SetControl, so the initial label is set here directly.
        Call SetLabelOut(numOutput.Value)

    End Sub

    Private Sub SetControl()
        PanelMenu = New PanelAudioOutputMenu
        PanelMenu.Location = New Point(10, numOutput.Location.Y + numOutput.Height)
        grpAudioOutputMenu.Controls.Add(PanelMenu)

        AddHandler numOutput.ValueChanged, AddressOf numOutput_ValueChanged

    End Sub
    Private Sub numOutput_ValueChanged(sender As Object, e As EventArgs)

        PanelMenu.Channel = numOutput.Value

        Call SetLabelOut(numOutput.Value)

    End Sub


    Private Sub SetLabelOut(pValue As Integer)

        Dim pText As String = ""

        Try
            If Not mChkOutCh(pValue) Then
                lblOUT.ForeColor = Color.Red
            Else
                lblOUT.ForeColor = Color.Black
            End If

            ' For an Integer, Nothing compares as 0, so output 0 keeps its old text although its
            ' colour is still set.
            If pValue <> Nothing Then
                pText = VideoOutputTable.GetNameUp(pValue) & VideoOutputTable.GetNameDown(pValue)

                ' Len is non-zero for any name, e.g. output 5 with no name shows STR_OUT followed
                ' by 5.
                If Len(pText) Then
                    lblOUT.Text = pText
                Else
                    lblOUT.Text = My.Resources.STR_OUT & pValue
                End If
            End If

        Catch ex As Exception
            ' An exception is written to the console and the label keeps whatever it had.
            Console.WriteLine("SetLabelIn Error = " & ex.Message & " pValue=" & pValue)
        End Try

    End Sub
    Private Sub numOutput_ValueChanged_1(sender As Object, e As EventArgs) Handles numOutput.ValueChanged

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
End Namespace
