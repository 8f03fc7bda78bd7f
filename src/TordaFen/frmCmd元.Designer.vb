Namespace TordaFen
Partial Class frmCmd元
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Dim stSize(5) As Size
    Dim stRecvCmdLocation(1) As Point
    Dim stlblControl(29) As Label
    Dim wDisplayFlag(63) As Boolean
    Private Property CommunicationPortCheckBoxTable As Dictionary(Of Integer, CheckBox) = New Dictionary(Of Integer, CheckBox)()

End Class
End Namespace
