' Adapts an existing EDID form for the S series: Load rebuilds the output tabs with an A and a B
' panel per output, trims input tabs beyond stInputMax, and fills the output and EDID selection
' combo boxes. A timer handler then refreshes one panel per tick, using a counter and lock object
' that live in non-public fields of the IXMETOR701AMPEDIDForm default instance and are reached by
' reflection. A query class sends a chain of unit commands through mSendMessage, and Speaker holds
' a speaker count with a list of types.
Namespace TordaFen
Public Class IXMETOR_SSeriesIXMETOR701AMPEDIDFormLoader
    ''' <summary>
    ''' Filled in tab order Out1A, Out1B, Out2A and so on, and indexed by the timer handler with
    ''' stCounter - 1, so Load must run before the first tick.
    ''' </summary>
    Private Shared Property EDIDInformationPanels As List(Of EDIDInformationPanel2)

    ''' <summary>
    ''' Read from the form's _SyncLockObject field on each access, so this loader locks on the same
    ''' object as the form.
    ''' </summary>
    Private Shared ReadOnly Property SyncLockObject As Object
        Get
            Return GetPrivateField("_SyncLockObject")
        End Get
    End Property

    ''' <summary>
    ''' Backed by the form's _stCounter field rather than local storage, so the form and this loader
    ''' share one counter.
    ''' </summary>
    Private Shared Property stCounter As Integer
        Get
            Return CInt(GetPrivateField("_stCounter"))
        End Get
        Set(Value As Integer)
            SetPrivateField(IXMETOR701AMPEDIDForm, "_stCounter", Value)
        End Set
    End Property

    ''' <summary>
    ''' Does nothing unless IsIXMETOR_SSeries is true, and walks every nested control of the form.
    ''' </summary>
    Public Shared Sub Load(form As Form)
        If IsIXMETOR_SSeries() Then

            For Each c As Control In form.GetInnerControllAll()
                If c.Name = "TabOutput" Then
                    DirectCast(c, TabControl).TabPages.Clear()
                    LoadEDIDInformationPanel(c)
                ElseIf c.Name = "TabControl1" Then
                    Dim tc = DirectCast(c, TabControl)
                    ' Page 6 is removed before page 5 so index 5 still names the intended page;
                    ' with stInputMax 5 both go, leaving five input tabs.
                    If stInputMax < 7 Then
                        tc.TabPages.RemoveAt(6)
                    End If
                    If stInputMax < 6 Then
                        tc.TabPages.RemoveAt(5)
                    End If
                End If
            Next

            AddCombobox(form)

            AddEDIDSelectionCombobox(form)

        End If
    End Sub

    ''' <summary>
    ''' Refreshes one panel per tick. With stOutputMax 2, max is 4: ticks leave the counter at 1 to
    ''' 4 and update panels 0 to 3, then the fifth tick resets it to 0 without an update, so one
    ''' cycle takes max + 1 ticks.
    ''' </summary>
    Public Shared Sub LoadToEdidInformationPanelFromTimerTick(form As IXMETOR701AMPEDIDForm)
        If IsIXMETOR_SSeries() Then

            stCounter = stCounter + 1
            Dim max As Integer = stOutputMax * 2

            SyncLock SyncLockObject
                If stCounter <= max Then
                    EDIDInformationPanels(stCounter - 1).UpdateDisplay()
                Else
                    stCounter = 0
                End If
            End SyncLock

            ' Copies the main panel's status text and colour onto this form's info label.
            form.lblInfo.ForeColor = frmMainPanel.ToolStripStatusLabel1.ForeColor
            form.lblInfo.Text = frmMainPanel.ToolStripStatusLabel1.Text
        End If
    End Sub

    ''' <summary>
    ''' Replaces the panel list on each call. Panel Index is (i - 1) * 2 for A and one more for B,
    ''' so output 2 gives 2 and 3, matching each panel's list position.
    ''' </summary>
    Private Shared Sub LoadEDIDInformationPanel(c As Control)

        EDIDInformationPanels = New List(Of EDIDInformationPanel2)

        For i As Integer = 1 To stOutputMax
            Dim tc As TabControl = CType(c, TabControl)

            Dim pageA As New TabPage
            Dim panelA As New EDIDInformationPanel2
            pageA.Controls.Add(panelA)
            pageA.Text = "Out" & i & "A"
            panelA.Index = ((i - 1) * 2)
            pageA.BackColor = Color.White
            panelA.BackColor = Color.White
            panelA.UpdateDisplay()
            EDIDInformationPanels.Add(panelA)
            tc.TabPages.Add(pageA)

            Dim pageB As New TabPage
            Dim panelB As New EDIDInformationPanel2
            pageB.Controls.Add(panelB)
            panelB.Index = ((i - 1) * 2) + 1
            pageB.Text = "Out" & i & "B"
            pageB.BackColor = Color.White
            panelB.BackColor = Color.White
            panelB.UpdateDisplay()
            EDIDInformationPanels.Add(panelB)
            tc.TabPages.Add(pageB)
        Next
    End Sub

    ''' <summary>
    ''' Item order matches the panel indexes, so item 0 is Out1A and item 1 is Out1B.
    ''' </summary>
    Public Shared Sub AddCombobox(control As Control)
        For Each c As Control In control.GetInnerControllAll
            If c.Name = "cmbOutputNo" Then
                Dim cmb As ComboBox = CType(c, ComboBox)
                cmb.Items.Clear()
                For i As Integer = 1 To stOutputMax
                    cmb.Items.Add("Out" & i & "A")
                    cmb.Items.Add("Out" & i & "B")
                Next
            End If
        Next
    End Sub

    Public Shared Sub AddEDIDSelectionCombobox(control As Control)
        Dim c As Control
        For Each c In control.GetInnerControllAll
            If c.Name.Contains("IxmeTor701AMPChannelEDIDPanel") Then
                ' The selection codes, one per combo box item, are written into the panel's
                ' non-public _EDIDSelects field through reflection.
                Dim selects As New List(Of Integer)({0})
                ' With stOutputMax 2 the codes are 0, 1 to 4, then 101 to 108, thirteen in all.
                ' That matches the thirteen items below: STR156, four output items, then STR161 to
                ' STR168, in the same order.
                For n As Integer = 1 To stOutputMax * 2
                    selects.Add(n)
                Next
                selects.AddRange({101, 102, 103, 104, 105, 106, 107, 108})
                SetPrivateField(c, "_EDIDSelects", selects)
            End If
        Next
        For Each ctl As Control In control.GetInnerControllAll
            If ctl.Name = "cmbEDIDSelection" Then
                Dim cmb As ComboBox = DirectCast(ctl, ComboBox)
                cmb.Items.Clear()
                ' Item positions must stay parallel to the _EDIDSelects codes built above.
                cmb.Items.Add(My.Resources.STR156)
                For i As Integer = 1 To stOutputMax
                    cmb.Items.Add(My.Resources.STR_OUT & i & "A")
                    cmb.Items.Add(My.Resources.STR_OUT & i & "B")
                Next
                cmb.Items.Add(My.Resources.STR161)
                cmb.Items.Add(My.Resources.STR162)
                cmb.Items.Add(My.Resources.STR163)
                cmb.Items.Add(My.Resources.STR164)
                cmb.Items.Add(My.Resources.STR165)
                cmb.Items.Add(My.Resources.STR166)
                cmb.Items.Add(My.Resources.STR167)
                cmb.Items.Add(My.Resources.STR168)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes a non-public instance field found by name on the target's runtime type, after
    ''' printing every such field name to the console. An unknown name gives Nothing from GetField,
    ''' so SetValue throws.
    ''' </summary>
    Private Shared Sub SetPrivateField(target As Control, name As String, value As Object)

        Dim t = target.GetType
        Dim infos = t.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each i In infos
            Console.WriteLine(i.Name)
        Next

        t.GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(target, value)

    End Sub

    ''' <summary>
    ''' Unlike SetPrivateField, always looks up the field on the IXMETOR701AMPEDIDForm type.
    ''' </summary>
    Private Shared Function GetPrivateField(name As String) As Object
        Dim t = GetType(IXMETOR701AMPEDIDForm)
        Dim infos = t.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each i In infos
            Console.WriteLine(i.Name)
        Next
        ' Fields are read from the IXMETOR701AMPEDIDForm default instance. An unknown name returns
        ' Nothing, so this call throws.
        Return t.GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(IXMETOR701AMPEDIDForm)
    End Function

End Class

Public Class IXMETOR701AMPEDIDQuery
    Public Sub GetEDIDFromUnit()

        ' Runs only when gGIVFlag is set, and each group of commands is sent only if the previous
        ' replies were not empty.
        If gGIVFlag Then
            If mSendMessage("@GED", True, 3, True, True) <> "" Then

                If mSendMessage("@GVF", True, 3, True, True) <> "" AndAlso
                   mSendMessage("@GHL", True, 3, True, True) <> "" AndAlso
                   mSendMessage("@GHZ", True, 3, True, True) <> "" AndAlso
                   mSendMessage("@GDI", True, 3, True, True) <> "" Then

                    ' Inputs are numbered from 1. An empty @GAF reply ends the whole method, while
                    ' an empty @GSP reply only stops the @GSP loop.
                    For i As Integer = 0 To stInputMax - 1
                        If mSendMessage("@GAF," & (i + 1), True, 3, True, True) = "" Then Exit Sub
                    Next

                    For i As Integer = 0 To stInputMax - 1
                        If mSendMessage("@GSP," & (i + 1), True, 3, True, True) = "" Then Exit For
                    Next

                End If

            End If
        End If

    End Sub

    Public Function GetEDIDInformationFromUnit(channel As Integer) As String
        Return mSendMessage("@GES," & channel & ",0", True, 3, True, True)
    End Function
End Class

''' <summary>
''' The constructor stores both values as given without checks, so SpeakerCount need not match the
''' list length.
''' </summary>
Public Class Speaker
    Public Property SpeakerCount As Integer
    Public Property UsedSpeakers As List(Of SpeakerType)

    Public Sub New(speakerCount As Integer, usedSpeakers As List(Of SpeakerType))
        Me.SpeakerCount = speakerCount
        Me.UsedSpeakers = usedSpeakers
    End Sub

End Class
End Namespace
