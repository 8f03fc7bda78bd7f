' Dialog that sends a preset save command built from the chosen number and an optional name, then
' reports the result. Load marks the form open in gTaskFlag(FORMID), and Disposed clears that
' entry. LoadFlag reaches 2 only after load, and the handlers check it to ignore events raised
' earlier. OK asks for confirmation, calls SendMe, shows success or failure and closes only on
' success.
Namespace TELVATO
Public Class frmSaveAllSettingsName

  Const FORMID As Integer = 38
  'KEY ENTER Scroll
  <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
  Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
    ' Enter without Alt or Control moves focus like Tab, backwards when Shift is held, and
    ' returning True consumes the key; Alt+Enter and Ctrl+Enter go to the base handling.
    If (keyData And Keys.KeyCode) = Keys.Enter Then
      If keyData And (Keys.Alt Or Keys.Control) Then

      Else
        Me.ProcessTabKey(Not (keyData And Keys.Shift) = Keys.Shift)
        Return True
      End If
    End If
    Return MyBase.ProcessDialogKey(keyData)
  End Function

  Private Sub frmSaveAllSettingsName_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
    gTaskFlag(FORMID) = False
  End Sub

  Private LoadFlag As Integer
  Private Sub frmSaveAllSettingsName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    LoadFlag = 0
    gTaskFlag(FORMID) = True
    ' The preset number cannot go above Module1.stPresetMax.
    numNo.Maximum = Module1.stPresetMax
    txName.Text = ""
    LoadFlag = 2
  End Sub
  Private Function SendMe() As Boolean
    Dim mDATA As String
    Dim tmpSendStr As String
    Dim retBool As Boolean = False

    ' A nonzero result from Chk_HanZenString in mode 1 rejects the name and returns False without
    ' sending.
    If Module1.Chk_HanZenString(txName.Text, 1) <> 0 Then
      MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
      txName.Select()
      Exit Function
    End If

    ' Number 5 with name "A" gives "@SPM,5,A"; an empty name gives "@SPM,5".
    If Len(txName.Text) Then
      tmpSendStr = "@SPM," + CStr(numNo.Value) + "," + txName.Text
    Else
      tmpSendStr = "@SPM," + CStr(numNo.Value)
    End If

    mDATA = mSendMessage(tmpSendStr, True, 3, True)
    ' An empty reply counts as failure.
    If mDATA = "" Then Exit Function

    retBool = True

    Return retBool
  End Function

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    If LoadFlag <> 2 Then Exit Sub

    Me.Close()
  End Sub

  Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    If LoadFlag <> 2 Then Exit Sub

    If Not (SendMe()) Then Exit Sub
  End Sub

  Private Sub numNo_Enter(sender As Object, e As System.EventArgs) Handles numNo.Enter
    MyControlSelect_Enter()
  End Sub

  Private Sub txName_Enter(sender As Object, e As System.EventArgs) Handles txName.Enter
    MyControlSelect_Enter()
  End Sub

  Private Sub MyControlSelect_Enter()
    Try
      If LoadFlag <> 2 Then Exit Sub
      Dim txBox As TextBox
      If TypeOf Me.ActiveControl Is TextBox Then
        txBox = CType(Me.ActiveControl, TextBox)
      Else
        ' When the active control is not a TextBox, its second child is taken as the text box; any
        ' error here is swallowed.
        txBox = CType(Me.ActiveControl.Controls.Item(1), TextBox)
      End If
      txBox.SelectAll()
    Catch ex As Exception
    End Try
  End Sub

  Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
    If LoadFlag <> 2 Then Exit Sub

    If MsgBox("(" + My.Resources.STR_MEM + " " + CStr(numNo.Value) + ")" + vbCrLf + My.Resources.STR037, _
              MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub

    If Not SendMe() Then
      MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
      Exit Sub
    End If

    MsgBox(My.Resources.STR038, MsgBoxStyle.Information)
    Me.Close()
  End Sub
End Class
End Namespace
