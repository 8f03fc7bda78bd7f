' Lets the user pick a startup setting (a cross point number, a preset memory, off, or last) and
' encodes that choice as one integer. When gGIVFlag is set, loading sends "@GMU", and if a reply
' comes back, SetState maps gStartupMemoryNo onto the radio buttons and number boxes while the
' change handlers are detached. User edits then go through handlers that enable the matching
' number box and mark DiffFlag. Apply and OK turn the controls back into one integer with GetState
' and send it as "@SMU,<n>". Either button treats a reply containing "@SMU" as success.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab

Namespace TordaFen
Public Class frmStartupEX32

    ''' <summary>
    ''' Every change handler passes this with btnApply to mSetDiffFlag, and load and a successful
    ''' Apply pass it to mClearDiffFlag; btnOK reads it to decide whether anything must be sent.
    ''' </summary>
    Private DiffFlag As Boolean

    Private Const CROSS_POINT_OFFSET As Integer = 0
    ''' <summary>
    ''' The cross point number is used as the code directly, Off and Last are the fixed codes 33 and
    ''' 34, and presets add 34. So cross point 5 is sent as 5 and preset 3 as 37.
    ''' </summary>
    Private Const PRESET_MEMORY_OFFSET As Integer = 34

    Private Const OFF_CHANNEL_NUMBER As Integer = 33
    Private Const LASTCHANNEL_NUMBER As Integer = 34
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim cA As Control
        Dim kData As Integer

        cA = Me.ActiveControl

        ' If anything below throws, the exception is swallowed and the function result stays
        ' False, so the key counts as unhandled.
        Try

            If Not cA Is Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", cA.Name)
                ' A focused Button gets the default handling, so Enter still clicks it instead of
                ' moving focus.
                If cA.GetType Is GetType(Button) Then
                    ProcessDialogKey = MyBase.ProcessDialogKey(keyData)
                    Exit Function
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            kData = keyData And System.Windows.Forms.Keys.KeyCode
            If kData = System.Windows.Forms.Keys.Return Then
                ' Plain Enter moves focus forward like Tab and Shift+Enter moves it back; Enter
                ' with Ctrl or Alt falls through to the base handling.
                If (keyData And (System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt)) = 0 Then
                    Me.ProcessTabKey(Not (keyData And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift)
                    Return True
                End If
            End If

            ProcessDialogKey = MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception
            'Actionがない場合はKeyDownを押したとしても
            'Enterキーで通る　これを追加してEnterでも通るように変更する
        End Try
    End Function
    Private Sub frmStartupEX32_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Runs before the flag is cleared, so values filled in during setup do not leave the form
        ' marked as changed.
        SetControl()
        mClearDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Function SMUSend() As String
        Dim chanel As Integer
        Dim outstr As String


        chanel = GetState()
        ' The number sent comes from GetState, so the current radio and number box decide the
        ' message, e.g. preset 2 gives "@SMU,36".
        outstr = mSendMessage("@SMU," & chanel, True, 3, False, True)

        Return outstr

    End Function

    Private Sub SetControl()
        ' If the "@GMU" query returns an empty string, the controls keep their designer defaults
        ' and only the handlers are attached.
        If gGIVFlag Then
            If mSendMessage("@GMU", True, 3, True, True) = "" Then
                SetEventHandler()
                Exit Sub
            End If
        End If
        ' Handlers are detached while SetState fills the controls, so the loaded value does not
        ' register as a user change. Detaching a handler that was never attached has no effect.
        If gGIVFlag Then
            RemoveEventHandler()
            SetState()
        End If
        SetEventHandler()
    End Sub

    Private Sub SetEventHandler()
        AddHandler RadioCrossPoint.CheckedChanged, AddressOf RadioCrossPoint_CheckedChangedEvent
        AddHandler RadioPreset.CheckedChanged, AddressOf RadioPreset_CheckedChangedEvent
        AddHandler RadioOff.CheckedChanged, AddressOf RadioOff_CheckedChangedEvent
        AddHandler RadioLast.CheckedChanged, AddressOf RadioLast_CheckedChangedEvent
        AddHandler numCrossPoint.ValueChanged, AddressOf numCrossPoint_ValueChangedEvent
        AddHandler numPreset.ValueChanged, AddressOf numPreset_ValueChangedEvent
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler RadioCrossPoint.CheckedChanged, AddressOf RadioCrossPoint_CheckedChangedEvent
        RemoveHandler RadioPreset.CheckedChanged, AddressOf RadioPreset_CheckedChangedEvent
        RemoveHandler RadioOff.CheckedChanged, AddressOf RadioOff_CheckedChangedEvent
        RemoveHandler RadioLast.CheckedChanged, AddressOf RadioLast_CheckedChangedEvent
        RemoveHandler numCrossPoint.ValueChanged, AddressOf numCrossPoint_ValueChangedEvent
        RemoveHandler numPreset.ValueChanged, AddressOf numPreset_ValueChangedEvent
    End Sub
    Private Sub SetState()
        ' Cases are tested in order and the first match wins. So 12 selects cross point 12, 33
        ' selects Off, 34 is taken by the Last case, and 40 selects Preset with numPreset set to
        ' 6.
        Select Case gStartupMemoryNo
            Case Is < OFF_CHANNEL_NUMBER
                RadioCrossPoint.Checked = True
                numCrossPoint.Value = gStartupMemoryNo

            Case OFF_CHANNEL_NUMBER
                RadioOff.Checked = True

            Case LASTCHANNEL_NUMBER
                RadioLast.Checked = True

            Case Is >= PRESET_MEMORY_OFFSET
                RadioPreset.Checked = True
                numPreset.Value = gStartupMemoryNo - PRESET_MEMORY_OFFSET


        End Select

        ' Called explicitly because the CheckedChanged handlers that normally call it are detached
        ' at this point.
        ChangeState()

    End Sub

    ''' <summary>
    ''' If no radio is checked, no branch assigns a value, so the result is 0. Number box values are
    ''' converted implicitly to Integer.
    ''' </summary>
    Private Function GetState() As Integer
        If RadioCrossPoint.Checked Then
            GetState = CROSS_POINT_OFFSET + numCrossPoint.Value
        ElseIf RadioPreset.Checked Then
            GetState = PRESET_MEMORY_OFFSET + numPreset.Value
        ElseIf RadioOff.Checked Then
            GetState = OFF_CHANNEL_NUMBER
        ElseIf RadioLast.Checked Then
            GetState = LASTCHANNEL_NUMBER
        End If
    End Function

    ''' <summary>
    ''' Only the number box belonging to the chosen mode is enabled; Off and Last need no number, so
    ''' both boxes are disabled.
    ''' </summary>
    Private Sub ChangeState()
        If RadioCrossPoint.Checked Then
            numPreset.Enabled = False
            numCrossPoint.Enabled = True
        ElseIf RadioPreset.Checked Then
            numPreset.Enabled = True
            numCrossPoint.Enabled = False
        ElseIf RadioOff.Checked Then
            numPreset.Enabled = False
            numCrossPoint.Enabled = False
        ElseIf RadioLast.Checked Then
            numPreset.Enabled = False
            numCrossPoint.Enabled = False
        End If

    End Sub


    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ' While gTimeOutFlag is set, nothing is sent and the STR003 message is shown instead.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, vbCritical)
            Exit Sub
        End If
        ' InStr returns the 1-based position or 0, so any reply that contains "@SMU" counts as
        ' success and resets the change tracking.
        If (InStr(SMUSend(), "@SMU")) Then
            mClearDiffFlag(DiffFlag, btnApply)
        Else
            MsgBox(My.Resources.STR192, vbCritical)
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, vbCritical)
            Exit Sub
        End If
        ' If nothing changed, OK just closes. If something changed, the user must confirm before
        ' the value is sent, and a failed send keeps the form open.
        If DiffFlag Then
            If MsgBox(My.Resources.STR013, vbOKCancel + vbQuestion) = vbCancel Then
                Exit Sub
            End If
        Else
            Me.Close()
            Exit Sub
        End If


        If (InStr(SMUSend(), "@SMU")) Then
            MsgBox(My.Resources.STR002, vbInformation)
            Me.Close()
        Else
            MsgBox(My.Resources.STR192, vbCritical)
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the radio losing and the radio gaining the check, so each
    ''' switch runs ChangeState twice, and ends in the new state.
    ''' </summary>
    Private Sub RadioCrossPoint_CheckedChangedEvent(sender As Object, e As EventArgs)
        ChangeState()
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub RadioPreset_CheckedChangedEvent(sender As Object, e As EventArgs)
        ChangeState()
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub RadioOff_CheckedChangedEvent(sender As Object, e As EventArgs)
        ChangeState()
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub RadioLast_CheckedChangedEvent(sender As Object, e As EventArgs)
        ChangeState()
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' Number changes only mark the form as changed, because the enabled state depends only on the
    ''' radios.
    ''' </summary>
    Private Sub numCrossPoint_ValueChangedEvent(sender As Object, e As EventArgs)
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numPreset_ValueChangedEvent(sender As Object, e As EventArgs)
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
End Class
End Namespace
