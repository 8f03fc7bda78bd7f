' Lets tab pages be hidden and shown again in their original order. The constructor records the
' control's pages once, all marked visible. Each change rebuilds the control's page list from that
' record.
Namespace TordaFen
Public Class TabPageManager

    ''' <summary>
    ''' タブページの情報を保持するクラス.
    ''' </summary>
    Private Class TabPageInfo
        Public TabPage As TabPage
        Public Visible As Boolean
        Public Sub New(ByVal page As TabPage, ByVal v As Boolean)
            TabPage = page
            Visible = v
        End Sub
    End Class

    Private _tabPageInfos As TabPageInfo() = Nothing
    Private _tabControl As TabControl = Nothing

    ''' <summary>
    ''' Only pages present now are tracked. With zero pages, New TabPageInfo(-1) {} yields an empty
    ''' array.
    ''' </summary>
    Public Sub New(ByVal crl As TabControl)
        _tabControl = crl
        _tabPageInfos = New TabPageInfo(_tabControl.TabPages.Count - 1) {}
        For i As Integer = 0 To _tabControl.TabPages.Count - 1 Step 1
            _tabPageInfos(i) = New TabPageInfo(_tabControl.TabPages(i), True)
        Next i
    End Sub

    ''' <summary>
    ''' An index outside the recorded pages raises IndexOutOfRangeException. A call that does not
    ''' change the state returns without touching the control.
    ''' </summary>
    Public Sub ChangeTabPageVisible(ByVal index As Integer, ByVal v As Boolean)
        If _tabPageInfos(index).Visible = v Then
            Return
        End If
        _tabPageInfos(index).Visible = v
        _tabControl.SuspendLayout()
        ' Clearing and re-adding keeps the first order: pages A, B, C with B hidden give A, C, and
        ' showing B again gives A, B, C.
        _tabControl.TabPages.Clear()
        For i As Integer = 0 To _tabPageInfos.Length - 1 Step 1
            If _tabPageInfos(i).Visible = True Then
                _tabControl.TabPages.Add(_tabPageInfos(i).TabPage)
            End If
        Next i
        _tabControl.ResumeLayout()
    End Sub

End Class
End Namespace
