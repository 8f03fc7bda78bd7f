' Bundles a key, an EventHandlerList and a delegate into one object, which are the three values
' that EventHandlerList's AddHandler and RemoveHandler work with. The constructor is the only
' place the values are set, because every property setter is private. Other classes can therefore
' read the triple but cannot replace any part of it after creation.
Namespace TordaFen
''' <summary>
''' 通知の登録をするための内部データを作るクラス
''' </summary>
Public NotInheritable Class RegistoryEventHandler

    ''' <summary>内部データのキー</summary>
    Private Key As Object
    ''' <summary>内部データのリスト</summary>
    Private List As System.ComponentModel.EventHandlerList
    ''' <summary>内部データのイベントデリゲート</summary>
    Private EventDelegate As System.Delegate

    ''' <summary>新たに内部データのインスタンスを作成します</summary>
    ''' <param name="key">内部データのキー</param>
    ''' <param name="list">内部データのリスト</param>
    ''' <param name="eventdelegate">内部データのイベントデリゲート</param>
    Public Sub New(ByVal key As Object, ByVal list As System.ComponentModel.EventHandlerList, ByVal eventdelegate As System.Delegate)
        ' There are no checks here, so a Nothing key, list or delegate is stored as it is.
        ' Assignment goes through the private setters rather than straight to the fields.
        Me.RegistoryKey = key
        Me.RegistoryList = list
        Me.RegistoryDelegate = eventdelegate
    End Sub

    ''' <summary>内部データのキーを取得及び設定します</summary>
    Public Property RegistoryKey() As Object
        Get
            Return Key
        End Get
        Private Set(value As Object)
            Key = value
        End Set
    End Property

    ''' <summary>内部データのリストを取得及び設定します</summary>
    Public Property RegistoryList() As System.ComponentModel.EventHandlerList
        Get
            Return List
        End Get
        Private Set(value As System.ComponentModel.EventHandlerList)
            List = value
        End Set
    End Property

    ''' <summary>内部データのイベントデリゲートを取得及び設定します</summary>
    Public Property RegistoryDelegate() As System.Delegate
        Get
            Return EventDelegate
        End Get
        Private Set(value As System.Delegate)
            EventDelegate = value
        End Set
    End Property

End Class
End Namespace
