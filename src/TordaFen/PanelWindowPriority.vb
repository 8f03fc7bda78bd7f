' Shows the priority of one window in a numeric box filled from gVideoFunction.WindowPriority, and
' raises WindowPriorityChangedEventHandler when the user changes it. Unlike the channel panels, it
' sends no command to the unit and leaves that to its subscribers. Loading detaches the forwarding
' delegate, so only user edits are reported.
Namespace TordaFen
Public Class PanelWindowPriority
    Private Property WindowNumber As Integer = 1
    Private ReadOnly Property WindowIndex As Integer
        Get
            Return Me.WindowNumber - 1
        End Get
    End Property


    '====================================================================================================
    '             サブルーチン     Public Sub    ChangeWindowNumber()
    ' 　　　　　　機能          操作ウィンドウを設定する
    ' 　　　　　　エラー        なし
    Public Sub ChangeWindowNumber(targetChannelNumber As Integer)
        ' The parameter is taken as a one-based window number, so window 2 reads
        ' WindowPriority(1).
        Me.WindowNumber = targetChannelNumber
        LoadDisplayData()
    End Sub

    '====================================================================================================
    '             サブルーチン    Public Events WindowPriorityChangedEventHandler
    ' 　　　　　　機能          変更されたらイベナントを発信する
    ' 　　　　　　エラー        なし
    Public Event WindowPriorityChangedEventHandler As EventHandler
    ''' <summary>
    ''' Forwards the numeric box's ValueChanged as this control's event and passes the box through
    ''' as sender. It is stored in a field so the same instance can be removed again.
    ''' </summary>
    Public OnWindowPriorityChangedEventHandler As EventHandler = Sub(sender, e)
                                                                     RaiseEvent WindowPriorityChangedEventHandler(sender, e)
                                                                 End Sub

    '====================================================================================================
    '             サブルーチン     Public Overrides Property Text() as String
    ' 　　　　　　機能          lblWindow の Text を 取得可能にする
    Public Overrides Property Text As String
        Get
            Return Me.lblWindow.Text
        End Get
        Set(value As String)
            Me.lblWindow.Text = value
        End Set
    End Property

    '====================================================================================================
    'Windows Priority の数値ボックスの選択された数値 1-4 を取得する
    ' WindowPriority Priority 値
    '
    Public ReadOnly Property WindowPriority As Integer
        Get
            ' Value is a Decimal and is narrowed to Integer on return, so a fractional setting
            ' would be rounded to a whole number.
            Return numOut1In1.Value
        End Get
    End Property

    '====================================================================================================
    '             サブルーチン     Public Sub    UpdateDisplay()
    ' 　　　　　　機能          再表示処理
    ' 　　　　　　エラー        なし
    Public Sub UpdateDisplay()
        LoadDisplayData()
    End Sub


    Private Sub PanelWindowPriority_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    '====================================================================================================
    '             サブルーチン     Private Sub    LoadDisplayData()
    '　　　　　　機能　　　　    表示処理
    '　　　　　　エラー　　　　なし
    Private Sub LoadDisplayData()
        RemoveEventHandlerToImageEffectControls()

        ' Assigning a value outside the box's Minimum to Maximum range throws
        ' ArgumentOutOfRangeException, so the shared array must hold a value the box accepts.
        numOut1In1.Value = gVideoFunction.WindowPriority(WindowIndex)

        AddEventHandlerToImageEffectControls()
    End Sub

    Private Sub AddEventHandlerToImageEffectControls()
        ' Removing first keeps at most one forwarding delegate attached, so one edit raises the
        ' event only once.
        RemoveEventHandlerToImageEffectControls()
        AddHandler numOut1In1.ValueChanged, OnWindowPriorityChangedEventHandler
    End Sub
    Private Sub RemoveEventHandlerToImageEffectControls()
        RemoveHandler numOut1In1.ValueChanged, OnWindowPriorityChangedEventHandler
    End Sub

    Private Sub Panel14_Paint(sender As Object, e As PaintEventArgs) Handles Panel14.Paint

    End Sub

    ''' <summary>
    ''' Listeners are notified through the delegate attached in
    ''' AddEventHandlerToImageEffectControls, not through this method.
    ''' </summary>
    Private Sub numOut1In1_ValueChanged(sender As Object, e As EventArgs) Handles numOut1In1.ValueChanged

    End Sub
End Class
End Namespace
