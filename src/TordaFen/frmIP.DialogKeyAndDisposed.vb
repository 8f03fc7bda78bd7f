' Overrides dialog-key handling so Enter moves focus between controls like Tab, except on a
' button, and clears this form's task flag once the form is disposed.
Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    Private Property SCIConnectParameters As List(Of Integer)
    Private Property PanelRSCommunications As List(Of PanelRSCommunication)

    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim returnVal As Boolean

        Dim actCtl As Control = Me.ActiveControl
        Try
            If actCtl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", actCtl.Name)
                ' Compares the exact type, so only a plain Button keeps the default Enter
                ' behaviour of clicking it, while a subclass of Button falls through to focus
                ' movement.
                If actCtl.[GetType]() Is GetType(Button) Then
                    returnVal = MyBase.ProcessDialogKey(keyData)
                    Return returnVal
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                ' Passing False for Shift+Enter moves focus backwards, matching Shift+Tab.
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                returnVal = True
            Else
                returnVal = MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception

        End Try
        ' An exception leaves returnVal False, so the key is reported as unhandled.
        Return returnVal
    End Function

    Private Sub frmIP_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_IP) = False
    End Sub
End Class
End Namespace
