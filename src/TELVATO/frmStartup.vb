' A settings form that lets the user pick one of nineteen radio buttons and sends the chosen
' number to the device as an "@SMU,n" message. When gGIVFlag is set, Load first queries the device
' with "@GMU" and preselects the button given by gStartupMemoryNo. LoadFlag becomes 2 only at the
' end of Load, and every button and CheckedChanged handler does nothing until then. Selection
' changes go to mSetDiffFlag. Apply and OK call SMUSend and pass DiffFlag to mClearDiffFlag once
' the reply contains "@SMU". gTaskFlag(37) is set once loading gets past the query and is cleared
' when the form is disposed.
Namespace TELVATO
Public Class frmStartup
    Private LoadFlag As Integer                     '[1]=установка готова,[2]=настройка
    Private DiffFlag As Boolean                     'ГУ состояние относительно прибора
    Private wMsg, rMsg As String
    ''' <summary>
    ''' Nineteen entries, indices 0 to 18, filled in Load with opt1 to opt19 in order; SMUSend
    ''' relies on that order to turn an index into a number.
    ''' </summary>
    Private wOpt(18) As RadioButton

    Private Function SMUSend() As String            'вывод состояния SMU
        Dim j, pSMUNo As Integer

        pSMUNo = 0
        ' Takes the first checked button; if none is checked pSMUNo stays 0 and "@SMU,0" is sent.
        For j = 0 To wOpt.Count - 1
            If wOpt(j).Checked Then
                pSMUNo = j + 1
                Exit For
            End If
        Next

        ' On machine type 10 opt9 is hidden, so the buttons after it shift down by one: opt10 (j =
        ' 9) gives 10, then 9, and opt19 gives 18. This undoes the index shift used for
        ' preselection in Load.
        If stMachineType = 10 Then
            If pSMUNo >= 9 Then
                pSMUNo -= 1
            End If
        End If

        wMsg = "@SMU," & pSMUNo
        ' The reply is kept in the field rMsg and returned; callers treat a reply containing
        ' "@SMU" as success, so an empty reply counts as failure.
        rMsg = mSendMessage(wMsg, True, 3, False)   'передача пакета

        Return rMsg
    End Function

    ''' <summary>
    ''' Clears the task flag set in Load, so the flag is True only while this form exists after
    ''' loading got past the query.
    ''' </summary>
    Private Sub frmCrossPointStartup_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(37) = False
    End Sub

    Private Sub frmStartup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadFlag = 0

        ' An empty reply aborts loading with LoadFlag still 0, so every button handler on the
        ' form, Cancel included, stays inert and gTaskFlag(37) is not set.
        If gGIVFlag = True Then
            wMsg = mSendMessage("@GMU", True, 3, True)
            If wMsg = "" Then                        'если таймаут
                Exit Sub
            End If
        End If

        gTaskFlag(37) = True                         'открытие задачи

        ' Apply and OK reach SMUSend only when LoadFlag is 2, so its loop never reads these
        ' entries before they are filled.
        wOpt(0) = opt1
        wOpt(1) = opt2
        wOpt(2) = opt3
        wOpt(3) = opt4
        wOpt(4) = opt5
        wOpt(5) = opt6
        wOpt(6) = opt7
        wOpt(7) = opt8
        wOpt(8) = opt9
        wOpt(9) = opt10
        wOpt(10) = opt11
        wOpt(11) = opt12
        wOpt(12) = opt13
        wOpt(13) = opt14
        wOpt(14) = opt15
        wOpt(15) = opt16
        wOpt(16) = opt17
        wOpt(17) = opt18
        wOpt(18) = opt19

        ' Checking a button here raises its CheckedChanged event, but LoadFlag is still 0, so the
        ' preselection is not passed to mSetDiffFlag.
        If gGIVFlag = True Then
            ' gStartupMemoryNo is 1-based and must be 1 to 19 (1 to 18 on machine type 10), or the
            ' index falls outside wOpt. On machine type 10 the hidden ninth button is skipped.
            If stMachineType = 10 AndAlso gStartupMemoryNo >= 9 Then
                wOpt(gStartupMemoryNo).Checked = True
            Else
                wOpt(gStartupMemoryNo - 1).Checked = True
            End If
        End If

        ' Called after the preselection, so the form opens with DiffFlag cleared through
        ' mClearDiffFlag.
        mClearDiffFlag(DiffFlag, btnApply)

        If stMachineType = 10 Then
            opt9.Visible = False
        Else
            opt9.Visible = True
        End If

        ' Set last: from here on the buttons and selection handlers respond.
        LoadFlag = 2
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' This local rMsg hides the field of the same name; SMUSend still writes the field.
        Dim rMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        ' Nothing is sent while gTimeOutFlag is set; STR003 is shown instead.
        If gTimeOutFlag = True Then                          'если таймаут
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        Else
            rMsg = SMUSend()                                 'если передача пакета никому не мешает
            ' InStr returns 0 when "@SMU" is absent, including for an empty reply, so only a reply
            ' containing it clears the difference; otherwise STR004 is shown and the difference
            ' stays pending. Apply keeps the form open either way.
            If InStr(rMsg, "@SMU") <> 0 Then
                mClearDiffFlag(DiffFlag, btnApply)           'сброс рассогласования ГУ и прибора
            Else
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel closes without sending anything; before LoadFlag reaches 2 it does nothing.
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' All nineteen CheckedChanged handlers below are identical: ignore events raised during Load,
    ''' then pass DiffFlag and btnApply to mSetDiffFlag. A selection change raises the event for
    ''' both the newly checked and the newly unchecked button, so the call happens twice per click.
    ''' </summary>
    Private Sub opt1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt1.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt3.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt4.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt7.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt8.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' On machine type 10 this button is hidden, so the user cannot select it there.
    ''' </summary>
    Private Sub opt9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt9.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt10.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt11.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt12.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt13.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt14.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt15.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt16.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt17.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt18.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt19.CheckedChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' OK follows the same timeout rule as Apply but sends only when DiffFlag is set.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim rMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If gTimeOutFlag = True Then                     'если таймаут
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        Else
            ' With DiffFlag clear the form closes at once without contacting the device; with it
            ' set, the user confirms via STR013, and choosing Cancel leaves the form open.
            If DiffFlag = True Then
                If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                    Exit Sub                            'выход пользователь отказался
                End If
            Else                                        'выход нет рассогласования
                Me.Close()
                Exit Sub
            End If

            rMsg = SMUSend()                   'передача пакета
            ' Success shows STR002 and closes the form; a failed reply shows STR004 and keeps the
            ' form open so the user can retry or cancel.
            If InStr(rMsg, "@SMU") <> 0 Then            'если передача пакета
                MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
                Me.Close()
            Else
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            End If
        End If
    End Sub
End Class
End Namespace
