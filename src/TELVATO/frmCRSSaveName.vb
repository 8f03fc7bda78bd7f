' A dialog for choosing a cross point number and an optional name, then sending them as an "@SCM"
' command through mSendMessage. Load sets gTaskFlag(33) and Disposed clears it. LoadFlag reaches 2
' only when Load finishes, and the Enter and button handlers do nothing before then. OK asks for
' confirmation, then SendMe checks the name and sends the command, and the dialog closes only when
' that succeeds.
Imports System.Windows.Forms
Namespace TELVATO
Public Class frmCRSSaveName
    Private LoadFlag As Integer

    <System.Security.Permissions.UIPermission( _
        System.Security.Permissions.SecurityAction.Demand, _
        Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) _
               As Boolean
        ' Enter without Ctrl or Alt moves focus to the next control, or to the previous one with
        ' Shift, and returning True consumes the key.
        If (keyData And Keys.KeyCode) = Keys.Enter AndAlso _
           (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
            Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If
    End Function

    Private Sub frmCRSSaveName_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(33) = False
    End Sub

    Private Sub frmCRSSaveName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LoadFlag = 0
        gTaskFlag(33) = True
        ' The upper limit of the number box follows stCrossPointMax.
        Me.numNo.Maximum = stCrossPointMax
        Me.txName.Text = ""
        Me.LoadFlag = 2
    End Sub

    Private Function SendMe() As Boolean
        Dim ReturnWork As String
        Dim ReturnValue As Boolean = False
        Dim SendData As String

        ' A nonzero result from Chk_HanZenString rejects the name, and focus goes back to the name
        ' box.
        If Chk_HanZenString(Me.txName.Text, 1) <> 0 Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Me.txName.Select()
        Else

            ' Len returns a count, so any nonzero length counts as True: number 5 with name "AB"
            ' sends "@SCM,5,AB", and an empty name sends "@SCM,5".
            If Len(Me.txName.Text) Then
                SendData = "@SCM," & CStr(numNo.Value) & "," & txName.Text
            Else
                SendData = "@SCM," & CStr(numNo.Value)
            End If
            ReturnWork = mSendMessage(SendData, True, 3, True)
            ' An empty reply leaves the function with its default result, False.
            If ReturnWork = "" Then Exit Function
            ReturnValue = True
        End If

        Return ReturnValue

    End Function

    Private Sub numNo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numNo.Enter
        MyControlSelect_Enter()

    End Sub

    Private Sub txName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txName.Enter
        MyControlSelect_Enter()
    End Sub
    Private Sub MyControlSelect_Enter()
        Try
            If Me.LoadFlag <> 2 Then Exit Sub
            If TypeOf Me.ActiveControl Is TextBox Then
                CType(Me.ActiveControl, TextBox).SelectAll()
            Else
                ' When the active control is not a TextBox, its child control at index 1 gets its
                ' text selected, and any exception is ignored.
                CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Me.LoadFlag <> 2 Then Exit Sub

        If MsgBox("(" & My.Resources.STR_CRS_PNT & " " & numNo.Value & ")" & vbCrLf & My.Resources.STR037, _
            MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        Dim intWork As Integer
        ' The Boolean is stored as an Integer, so True becomes -1 and False becomes 0, and the
        ' comparison with False still works.
        intWork = SendMe()
        If intWork = False Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        Else
            MsgBox(My.Resources.STR038, MsgBoxStyle.Information)
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        If Me.LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub
 
End Class
End Namespace
