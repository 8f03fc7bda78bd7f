' Positions a bitmap preview inside a video panel, ties a label and combo box together for
' visibility, and runs a dialog that captures one output channel into a numbered bitmap slot on
' the connected unit. LoadAspect reads the stored position and aspect and calls SetZoom, which
' sizes the picture and then calls SetEfect to place it. The form's Load handler queries the unit,
' sets the input limits, and sets LoadFlag to 2 and the task flag. The OK handler pauses the
' channel, asks for confirmation, sends the capture command, and then resumes the channel. The
' Disposed handler clears the task flag.
Namespace TordaFen

''' <summary>
''' Holds references to controls passed in from elsewhere; it creates no controls and has no state
''' of its own apart from the base picture size.
''' </summary>
Public Class BitmapAspectControlGroup
    Public Property cmbPosition As System.Windows.Forms.ComboBox
    Public Property cmbAspect As System.Windows.Forms.ComboBox
    Public Property cmbPinPAspect As System.Windows.Forms.ComboBox
    Public Property picBitmap As System.Windows.Forms.PictureBox
    Public Property pnlVideoArea As System.Windows.Forms.Panel
    Public Property BaseBitmapPictureBoxSize As Size

    Public Sub New(cmbPosition As ComboBox, cmbAspect As ComboBox, cmbPinPAspect As ComboBox, picBitmap As PictureBox, pnlVideoArea As Panel, baseBitmapPictureBoxSize As Size)
        Me.cmbPosition = cmbPosition
        Me.cmbAspect = cmbAspect
        Me.cmbPinPAspect = cmbPinPAspect
        Me.picBitmap = picBitmap
        Me.pnlVideoArea = pnlVideoArea
        Me.BaseBitmapPictureBoxSize = baseBitmapPictureBoxSize
    End Sub

    ''' <summary>
    ''' Modes 0 and 2 restore the base size and mode 1 fills the panel; any other value keeps the
    ''' current size. Placement runs after resizing because every offset in SetEfect is computed
    ''' from the picture's new size.
    ''' </summary>
    Friend Sub SetZoom(pMode As Integer)
        Select Case pMode
            Case 0
                picBitmap.Size = Me.BaseBitmapPictureBoxSize
            Case 1
                picBitmap.Size = pnlVideoArea.Size
            Case 2
                picBitmap.Size = Me.BaseBitmapPictureBoxSize
        End Select
        SetEfect(cmbPosition.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Selects the stored position and aspect of bitmap pBitmapNo (from 1) on output pOutCh (from
    ''' 1) and sizes and places the picture to match. Nothing is sent.
    ''' </summary>
    Public Sub LoadAspect(pOutCh As Integer, pBitmapNo As Integer)
        ' Both numbers are shifted to zero-based indexes, so output 1 with bitmap 1 reads element
        ' (0,0). The stored Aspect value is used directly as the zoom mode.
        Dim c As tagBitmapConfig = gBitmapConfig(pOutCh - 1, pBitmapNo - 1)
        cmbPosition.SelectedIndex = c.Position
        cmbAspect.SelectedIndex = c.Aspect
        SetZoom(c.Aspect)
    End Sub
    ''' <summary>
    ''' Offsets are the panel size minus the picture size, so they go negative when the picture is
    ''' larger than the panel. For example, centering a 360x240 picture in a 720x480 panel gives Top
    ''' 120 and Left 180. Modes outside 0 to 4 leave the picture where it is.
    ''' </summary>
    Friend Sub SetEfect(pMode As Integer)
        Select Case pMode
            Case 0 'Center
                picBitmap.Top = (pnlVideoArea.Height - picBitmap.Height) / 2
                picBitmap.Left = (pnlVideoArea.Width - picBitmap.Width) / 2
                Return
            Case 1 'Top Left
                picBitmap.Top = 0
                picBitmap.Left = 0
                Return
            Case 2 'Bottom Left
                picBitmap.Top = pnlVideoArea.Height - picBitmap.Height
                picBitmap.Left = 0
                Return
            Case 3 'Top Right
                picBitmap.Top = 0
                picBitmap.Left = pnlVideoArea.Width - picBitmap.Width
                Return
            Case 4 'Bottom Right
                picBitmap.Top = pnlVideoArea.Height - picBitmap.Height
                picBitmap.Left = pnlVideoArea.Width - picBitmap.Width
                Return
        End Select
    End Sub

End Class
''' <summary>
''' Lets callers show or hide a label and its combo box as a single unit.
''' </summary>
Public Class PowerOnBitmapControlGroup
    Public Property Label As System.Windows.Forms.Label
    Public Property ComboBox As System.Windows.Forms.ComboBox
    Public Sub New(label As System.Windows.Forms.Label, comboBox As System.Windows.Forms.ComboBox)
        Me.Label = label
        Me.ComboBox = comboBox
    End Sub
    ''' <summary>
    ''' The getter reports only the label's visibility, while the setter changes both controls.
    ''' </summary>
    Public Property Visible As Boolean
        Get
            Return Me.Label.Visible
        End Get
        Set(value As Boolean)
            Me.Label.Visible = value
            Me.ComboBox.Visible = value
        End Set
    End Property
End Class

Public Class frmBmpCap

    ''' <summary>
    ''' Stays 0 while Load runs and becomes 2 when Load finishes. The button and focus handlers do
    ''' nothing until it reaches 2.
    ''' </summary>
    Dim LoadFlag As Integer 'サブフォームロード制御フラグ
    Dim rMsg As String
    Dim wMsg As String
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim act As Control = Me.ActiveControl

        Try
            If Not (act Is Nothing) Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", act.Name)

                'フォーカスを持っているのがButtonなら通常のキー処理を行う
                If act.GetType Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' Masking with KeyCode compares the key without its modifiers, and the second test
            ' rejects Enter when Ctrl or Alt is held.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso
            (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True
            Else
                Return MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception
        End Try
    End Function


    Private Sub frmBmpCap_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Marks the dialog as no longer running, the reverse of the flag set at the end of Load.
        gTaskFlag(TASK_BMPCAP) = False
    End Sub

    Private Sub frmBmpCap_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LoadFlag = 0
        lblInfo.Text = My.Resources.STR001

        ' Without gGIVFlag the inputs and OK stay disabled, but LoadFlag still reaches 2, so
        ' Cancel can still close the form.
        If gGIVFlag Then
            Panel1.Enabled = True
            OK_Button.Enabled = True

            ' If either query returns empty, LoadFlag never reaches 2. The OK and Cancel handlers
            ' then ignore clicks, and gTaskFlag(TASK_BMPCAP) stays unset.
            If mSendMessage("@GBD", True, 3, True, True) = "" OrElse mSendMessage("@GBV", True, 3, True, True) = "" Then Exit Sub

            ' On these two models the channel limit depends on ModeSelect: mode 1 uses stWindowMax
            ' and any other mode uses stOutputMax. IIf evaluates both values before choosing one.
            Select Case stMachineType
                Case IXMETOR_6203, IXMETOR_6206
                    numOutCh.Maximum = IIf(gVideoFunction.ModeSelect = 1 _
                            , stWindowMax, stOutputMax)
                Case Else
                    numOutCh.Maximum = stOutputMax
            End Select

            ' The OK handler checks this limit again before sending.
            numBmpNo.Maximum = GBDCount
        Else
            OK_Button.Enabled = False
            Panel1.Enabled = False
        End If

        LoadFlag = 2
        gTaskFlag(TASK_BMPCAP) = True
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Dim sendMsg As String
        Dim rMsg As String
        ' Passed as the wait argument for the capture only; the pause and resume calls pass 3.
        Dim waitTimeMS As Integer = 360

        If LoadFlag = 2 Then
            If gTimeOutFlag Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If

            '画像番号の確認
            If (numBmpNo.Value > GBDCount) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                numBmpNo.Select()
                Exit Sub
            End If

            ' Disabling the form blocks repeated clicks during the exchange, and each later exit
            ' path enables it again.
            Me.Enabled = False

            '一時停止指令送信
            sendMsg = "@SFZ," & CStr(numOutCh.Value) & ",1"
            rMsg = mSendMessage(sendMsg, True, 3, False, True)
            ' InStr returns 0 when the text is not found, and False converts to 0, so any reply
            ' without "@SFZ" counts as a failure.
            If InStr(rMsg, "@SFZ") = False Then
                MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
                Me.Enabled = True
                Exit Sub
            End If

            'スナップショット実行の確認
            If MsgBox(My.Resources.STR033, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) <> MsgBoxResult.Ok Then
                sendMsg = "@SFZ," & CStr(numOutCh.Value) & ",0"
                rMsg = mSendMessage(sendMsg, True, 3, False, True)
                If InStr(rMsg, "@SFZ") = False Then
                    MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
                End If
                Me.Enabled = True
                Exit Sub
            End If

            lblInfo.Visible = True
            ' Lets the label repaint before the blocking capture call.
            Application.DoEvents()
            '実行中メッセージ表示

            sendMsg = "@CAP," & CStr(numOutCh.Value) & "," & CStr(numBmpNo.Value)
            rMsg = mSendMessage(sendMsg, True, waitTimeMS, False, True)
            If InStr(rMsg, sendMsg) = False Then
                ' "@ERR,13" gets its own message, STR031; every other failure shows STR032.
                If InStr(rMsg, "@ERR,13") <> 0 Then
                    MsgBox(My.Resources.STR031, MsgBoxStyle.Critical)
                ElseIf InStr(rMsg, "@ERR,14") <> 0 Then
                    MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
                Else
                    MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
                End If
            Else
                MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            End If
            ' The resume command is sent whether or not the capture succeeded.
            sendMsg = "@SFZ," & CStr(numOutCh.Value) & ",0"
            rMsg = mSendMessage(sendMsg, True, 3, False, True)
            If InStr(rMsg, "@SFZ") = False Then
                MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
            End If
            lblInfo.Visible = False
            Me.Enabled = True

        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        If LoadFlag = 2 Then Me.Close()
    End Sub

    Private Sub numOutCh_Enter(sender As Object, e As System.EventArgs) Handles numOutCh.Enter
        ' Treats child control 1 of the up-down as its text box and selects its whole text, so
        ' typing replaces the value.
        If LoadFlag = 2 Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numOutCh_LostFocus(sender As System.Object, e As System.EventArgs) Handles numOutCh.LostFocus
        mNumericUpDownLostFocus(numOutCh)
    End Sub

    Private Sub numBmpNo_Enter(sender As Object, e As System.EventArgs) Handles numBmpNo.Enter
        If LoadFlag = 2 Then CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numOutCh_ValueChanged(sender As Object, e As EventArgs) Handles numOutCh.ValueChanged
        ' Runs without checking LoadFlag.
        ChangeEnableCaptureButton()
    End Sub

    Private Sub numBmpNo_LostFocus(sender As System.Object, e As System.EventArgs) Handles numBmpNo.LostFocus
        mNumericUpDownLostFocus(numBmpNo)
    End Sub

    Private Sub ChangeEnableCaptureButton()
        Select Case stMachineType
            ' The range relies on the numeric order of the model constants.
            Case IXMETOR_6203 To IXMETOR_6208
                ChangeEnableCaptureButtonInIXMETOR6208Series()
            Case Else
        End Select
    End Sub

    Private Sub ChangeEnableCaptureButtonInIXMETOR6208Series()
        ' In mode 2, OK is enabled only for channels 1, 3, 5 and 7; in other modes the button
        ' keeps its current state.
        If gVideoFunction.ModeSelect = 2 Then
            Select Case numOutCh.Value
                Case 1, 3, 5, 7
                    OK_Button.Enabled = True
                Case Else
                    OK_Button.Enabled = False
            End Select
        End If
    End Sub
End Class
End Namespace
