Imports System.ComponentModel

Namespace TordaFen
Public Module FormExtension
    ''' <summary>
    ''' All Inner Control List
    ''' </summary>
    ''' <param name="Parent">Target Control</param>
    <Runtime.CompilerServices.Extension>
    Public Function GetInnerControllAll(Parent As Control) As List(Of Control)
        Dim result As New List(Of Control)
        For Each childcontrol As Control In Parent.Controls
            result.Add(childcontrol)
            ' Each child is followed at once by its own descendants, depth first.
            result.AddRange(GetInnerControllAll(childcontrol))
        Next
        Return result
    End Function
    ''' <summary>
    ''' All Inner Control Blind
    ''' </summary>
    ''' <param name="Parent"></param>
    <Runtime.CompilerServices.Extension>
    Public Sub BlindControl(Parent As Control)
        For Each child As Control In GetInnerControllAll(Parent).ToArray
            ' Parents are matched by Name, not by reference, so only controls whose parent has
            ' Parent's Name are hidden.
            If child.Parent.Name = Parent.Name Then
                child.Visible = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' All Inner Control Visible
    ''' </summary>
    ''' <param name="Parent"></param>
    Public Sub VisibleAll(Parent As Control)
        For Each child As Control In GetInnerControllAll(Parent).ToArray
            child.Visible = True
        Next
    End Sub
    ''' <summary>
    ''' Contain Control List
    ''' </summary>
    ''' <typeparam name="T">All Inner Control Class T control find</typeparam>
    ''' <param name="Parent">All Inner Control ScrollablePanel</param>
    Public Function ContainControl(Of T As Control)(Parent As Control) As List(Of T)
        Dim ChildAll As List(Of Control) = GetInnerControllAll(Parent)
        Dim result As New List(Of T)
        For Each child As Control In ChildAll
            ' Subclasses of T also match.
            If TypeOf child Is T Then
                result.Add(DirectCast(child, T))
            End If
        Next
        Return result
    End Function

    <Runtime.CompilerServices.Extension>
    Public Sub RunActionInInvaliding(target As Control, action As Action)
        Dim RegistoryList As List(Of RegistoryEventHandler) = InvalidControlEvent(target)
        Try
            action.Invoke()
        Finally
            ' Runs in Finally, so handlers are re-added even when the action throws.
            RegistorEventHandler(RegistoryList)

        End Try
    End Sub

    '//All Controls event Invalid.
    Private Function InvalidControlEvent(target As Control) As List(Of RegistoryEventHandler)
        ' The target itself is included because GetInnerControllAll returns only descendants.
        Dim EventAll As List(Of Control) = New List(Of Control) From {target}
        EventAll.AddRange(GetInnerControllAll(target))
        Dim RegistoryList As New List(Of RegistoryEventHandler)

        For Each control As Control In EventAll
            '//Invalid Target control's Event values Handle Event.
            '//取得
            Dim KeyList As New List(Of Object)
            KeyList.AddRange(GetEventAll(control))
            Dim RelationList As EventHandlerList = GetEventHandlerList(control)

            For Each Key As Object In KeyList
                ' Record key, list and delegate before removing, so RegistorEventHandler can add
                ' the same delegate back under the same key.
                RegistoryList.Add(New RegistoryEventHandler(Key, RelationList, RelationList(Key)))
                RelationList.RemoveHandler(Key, RelationList(Key))
            Next
        Next
        Return RegistoryList
    End Function

    Private Function GetEventAll(target As Control) As List(Of Object)
        ' DeclaredOnly limits the keys to static fields declared on the control's own runtime
        ' type, not on its base classes.
        Dim LstEvents As Reflection.FieldInfo() = target.GetType().GetFields(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly)
        Return LstEvents.Where(Function(x) x.Name.ToUpper.StartsWith("EVENT")).Select(Function(x) x.GetValue(target)).ToList
    End Function

    ''' <summary>
    ''' 取得に成功した場合 : EventHandlerList
    ''' </summary>
    ''' <param name="target"></param>
    ''' <returns></returns>
    Private Function GetEventHandlerList(target As Control) As EventHandlerList
        ' IgnoreCase lets "EVENTS" match the protected Events property that holds the control's
        ' handlers.
        Return CType(target.GetType().GetProperty("EVENTS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase).GetValue(target, Nothing), System.ComponentModel.EventHandlerList)
    End Function

    ''' <summary>
    ''' Registor Event Handler
    ''' </summary>
    ''' <param name="registorhandler"></param>
    Public Sub RegistorEventHandler(registorhandler As List(Of RegistoryEventHandler))
        For Each Handler As RegistoryEventHandler In registorhandler
            Handler.RegistoryList.AddHandler(Handler.RegistoryKey, Handler.RegistoryDelegate)
        Next
    End Sub

    ''' <summary>
    ''' Vertical add Additional Controls
    ''' </summary>
    ''' <param name="Parent">Parent that scrollablecontrol</param>
    ''' <param name="Additinals">Additional control</param>
    <Runtime.CompilerServices.Extension>
    Public Sub AddVertical(Parent As ScrollableControl, Additinals() As Control)
        For index As Integer = 0 To Additinals.Count - 1
            ' Example: index 2, Height 30, Margin.Top 3 gives y = 63 before the scroll offset.
            Dim location As New Point(Additinals(index).Left, (index * Additinals(index).Height) + Additinals(index).Margin.Top)
            ' AutoScrollPosition is negative when scrolled, so a panel scrolled 40 down places
            ' that control at y = 23 on screen.
            location.Offset(Parent.AutoScrollPosition)
            Additinals(index).Location = location
            Parent.Controls.Add(Additinals(index))
        Next
    End Sub


    ''' <summary>
    ''' Control Sender lock, unlock when action complete event.
    ''' </summary>
    ''' <typeparam name="T">Control</typeparam>
    ''' <param name="action">Run action</param>
    ''' <param name="sender"></param>
    Public Sub EventLock(Of T As Control)(action As Action, sender As Object)
        ' Throws before disabling anything if sender is not a T.
        Dim senderControl As T = CType(sender, T)
        senderControl.Enabled = False
        Try
            action.Invoke()
        Catch ex As Exception
            Throw
        Finally
            ' Re-enabled in Finally, so the control never stays disabled after the action ends.
            senderControl.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Disable MouseWheel Event
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Sub DisableMouseWheel(control As Control)
        AddHandler control.MouseWheel, AddressOf DisableMouseWheelEvent
    End Sub

    Private Sub DisableMouseWheelEvent(sender As Object, e As MouseEventArgs)
        ' Handled = True stops the default wheel scrolling; Mono hands a plain MouseEventArgs,
        ' which is left alone.
        If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub
End Module
End Namespace
