' Builds the per-channel output tabs of the video output form when it loads, and only when
' IsIXMETOR_SSeries() is true. Load runs its steps in a fixed order. AddOutputImageChannelTab
' fills ChannelOutputImagePanels before LoadChannelOutputImage refreshes them, and
' AddOutputSettingChannelTab fills HDBaseTLongReachModeComboBoxes before
' LoadHDBaseTOutputLongReachMode sets their selections, so running a reader first would index a
' list that is Nothing or empty. The channel count comes from stOutputMax, and both shared lists
' are indexed by channel minus one. User changes in a long-reach combo box go through
' ChangeHDBaseTOutputLongReachMode to the one shared Command, along with the 1-based channel kept
' in the combo box's Tag. With two or more outputs, Load also appends Main and PinP tabs for
' channels 2 and up to each TabControl named tabPinP, choosing the panel type by that control's
' parent.
Namespace TordaFen
''' <summary>
''' All members are Shared, so the lists hold the controls of the form loaded most recently, and a
''' second Load replaces them.
''' </summary>
Public Class IXMETOR_SSeriesIXMETOR701AMPVideoOutputFormLoader

    ''' <summary>
    ''' One command object is shared by every long-reach combo box, and
    ''' ChangeHDBaseTOutputLongReachMode is its only user here.
    ''' </summary>
    Private Shared Property Command As New IXMETOR701AMPOutputSettingCommand

    ''' <summary>
    ''' Each AddOutputImageChannelTab call replaces this list. Item n-1 is the panel for output
    ''' channel n, which LoadChannelOutputImage relies on.
    ''' </summary>
    Private Shared Property ChannelOutputImagePanels As List(Of MSDSSeriesChannelOutputImagePanel)
    ''' <summary>
    ''' Each AddOutputSettingChannelTab call replaces this list. Item n-1 is the combo box for
    ''' channel n, whose Tag also holds n.
    ''' </summary>
    Private Shared Property HDBaseTLongReachModeComboBoxes As List(Of ComboBox)
    ''' <summary>
    ''' Must run after the designer controls exist on TabPage1 and TabPage3, because each step finds
    ''' its anchors there by name or by type.
    ''' </summary>
    Public Shared Sub Load(form As IXMETOR701AMPVideoOutputForm)
        If IsIXMETOR_SSeries() Then
            AddOutputImageChannelTab(form)
            LoadChannelOutputImage()
            LoadOutputSettingConnectorPanel(form)
            AddOutputSettingChannelTab(form)
            LoadHDBaseTOutputLongReachMode()

            ' With a single output there are no channels 2 and up, so the tabPinP controls keep
            ' only the pages they were designed with.
            If stOutputMax >= 2 Then
                For Each c As Control In form.GetInnerControllAll()
                    ' The parent's type tells which of the three page layouts this tabPinP belongs
                    ' to. A tabPinP under any other parent is left unchanged.
                    If c.Name = "tabPinP" Then
                        If TypeOf c.Parent Is IXMETOR701AMPOutputImagePanel Then
                            LoadOutputImagePanel(c)
                        ElseIf TypeOf c.Parent Is IXMETOR701AMPPictureAdjustmentPanel Then
                            LoadPictureAdjustmentPanel(c)
                        ElseIf TypeOf c.Parent Is IXMETOR701AMPOutputSettingPanel Then
                            LoadOutputSettingPanel(c)
                        End If
                    End If
                Next

            End If
        End If

    End Sub
    ''' <summary>
    ''' Appends two tabs per channel from 2 to stOutputMax after the pages the control already has,
    ''' so stOutputMax = 3 adds Main2, PinP2, Main3, PinP3. c must be a TabControl, or CType throws
    ''' InvalidCastException.
    ''' </summary>
    Private Shared Sub LoadOutputImagePanel(c As Control)
        If IsIXMETOR_SSeries() Then
            For i As Integer = 2 To stOutputMax
                Dim tabControl As TabControl = CType(c, TabControl)
                Dim tp1 As New TabPage
                Dim mainPinP1 = GetPinPOutputImagePanel(c, PinPWindow.Main, i)
                tp1.Controls.Add(mainPinP1)
                tp1.Text = "Main" & i.ToString
                tp1.BackColor = Color.White
                mainPinP1.BackColor = Color.White
                mainPinP1.UpdateDisplay()
                mainPinP1.UpdateDisplay()
                tabControl.TabPages.Add(tp1)

                Dim tp2 As New TabPage
                Dim pinP1A As IXMETOR701AMPMainAndPinPOutputImagePanel = GetPinPOutputImagePanel(c, PinPWindow.PinP, i)
                tp2.Controls.Add(pinP1A)
                tp2.Text = "PinP" & i.ToString
                tp2.BackColor = Color.White
                pinP1A.BackColor = Color.White
                pinP1A.UpdateDisplay()
                tabControl.TabPages.Add(tp2)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Same pattern as LoadOutputImagePanel, but with picture adjustment panels that
    ''' GetPinPPictureAdjustmentPanel sizes and places.
    ''' </summary>
    Private Shared Sub LoadPictureAdjustmentPanel(c As Control)
        If IsIXMETOR_SSeries() Then
            For i As Integer = 2 To stOutputMax
                Dim tabControl As TabControl = CType(c, TabControl)
                Dim tp1 As New TabPage
                Dim mainPinP1 = GetPinPPictureAdjustmentPanel(c, PinPWindow.Main, i)
                tp1.Controls.Add(mainPinP1)
                tp1.Text = "Main" & i.ToString
                tp1.BackColor = Color.White
                mainPinP1.BackColor = Color.White
                mainPinP1.UpdateDisplay()
                tabControl.TabPages.Add(tp1)

                Dim tp2 As New TabPage
                Dim pinP1A As IXMETOR701AMPMainAndPinPPictureAdjustmentPanel = GetPinPPictureAdjustmentPanel(c, PinPWindow.PinP, i)
                tp2.Controls.Add(pinP1A)
                tp2.Text = "PinP" & i.ToString
                tp2.BackColor = Color.White
                pinP1A.BackColor = Color.White
                pinP1A.UpdateDisplay()
                tabControl.TabPages.Add(tp2)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Same pattern again for output setting panels. Each new panel is refreshed with UpdateDisplay
    ''' before its page joins the tab control.
    ''' </summary>
    Private Shared Sub LoadOutputSettingPanel(c As Control)
        If IsIXMETOR_SSeries() Then
            For i As Integer = 2 To stOutputMax
                Dim tabControl As TabControl = CType(c, TabControl)
                Dim tp1 As New TabPage
                Dim mainPinP1 = GetPinPOutputSettingPanel(c, PinPWindow.Main, i)
                tp1.Controls.Add(mainPinP1)
                tp1.Text = "Main" & i.ToString
                tp1.BackColor = Color.White
                mainPinP1.BackColor = Color.White
                mainPinP1.UpdateDisplay()
                tabControl.TabPages.Add(tp1)

                Dim tp2 As New TabPage
                Dim pinP1A As IXMETOR701AMPMainAndPinPOutputSettingPanel = GetPinPOutputSettingPanel(c, PinPWindow.PinP, i)
                tp2.Controls.Add(pinP1A)
                tp2.Text = "PinP" & i.ToString
                tp2.BackColor = Color.White
                pinP1A.BackColor = Color.White
                pinP1A.UpdateDisplay()
                tabControl.TabPages.Add(tp2)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the connector tabs of every output setting panel on TabPage3. Each channel gets an
    ''' HDMI page and then an HDBaseT page, so stOutputMax = 2 gives the STR_OUT text followed by
    ''' 1A, 1B, 2A, 2B.
    ''' </summary>
    Private Shared Sub LoadOutputSettingConnectorPanel(form As IXMETOR701AMPVideoOutputForm)
        If IsIXMETOR_SSeries() Then
            For Each c As Control In form.TabPage3.GetInnerControllAll()
                If TypeOf c Is IXMETOR701AMPOutputSettingPanel Then
                    Dim panel As IXMETOR701AMPOutputSettingPanel = CType(c, IXMETOR701AMPOutputSettingPanel)
                    Dim tabControl As TabControl = panel.tabOutoutSettingsConnector
                    ' Clearing first means the designer's own connector pages are replaced, not
                    ' kept alongside the new ones.
                    tabControl.TabPages.Clear()
                    For i As Integer = 1 To stOutputMax
                        Dim tp1 As New TabPage
                        Dim hdmiPanel As New MSDSSeriesOutputConnectorOutputSettingPanel
                        hdmiPanel.Channel = i
                        hdmiPanel.OutputConnector = OutputConnector.HDMI
                        tp1.Controls.Add(hdmiPanel)
                        tp1.Text = My.Resources.STR_OUT & i & "A"
                        tp1.BackColor = Color.White
                        hdmiPanel.BackColor = Color.White
                        hdmiPanel.UpdateDisplay()
                        tabControl.TabPages.Add(tp1)

                        Dim tp2 As New TabPage
                        Dim hdBaseTPanel As New MSDSSeriesOutputConnectorOutputSettingPanel
                        hdBaseTPanel.Channel = i
                        hdBaseTPanel.OutputConnector = OutputConnector.HDBaseT
                        tp2.Controls.Add(hdBaseTPanel)
                        tp2.Text = My.Resources.STR_OUT & i & "B"
                        tp2.BackColor = Color.White
                        hdBaseTPanel.BackColor = Color.White
                        hdBaseTPanel.UpdateDisplay()
                        tabControl.TabPages.Add(tp2)
                    Next

                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Puts one tab per output channel, each holding a new channel output image panel, into a new
    ''' TabControl inside the output image panel found on TabPage1.
    ''' </summary>
    Public Shared Sub AddOutputImageChannelTab(form As IXMETOR701AMPVideoOutputForm)
        If IsIXMETOR_SSeries() Then
            Dim tabPages As New System.Collections.Generic.List(Of TabPage)

            Dim tabWidth As Integer
            Dim tabHeight As Integer

            Dim left As Integer
            Dim top As Integer = 0 'フォームデザインの都合上Load時に先頭にずらす
            Dim panel As IXMETOR701AMPOutputImagePanel
            ' The scan takes the left position from tabPinP and the host panel from the control's
            ' type. If several controls match, the last one found wins.
            For Each c As Control In form.TabPage1.GetInnerControllAll
                If c.Name = "tabPinP" Then
                    left = c.Left
                ElseIf TypeOf c Is IXMETOR701AMPOutputImagePanel Then
                    panel = CType(c, IXMETOR701AMPOutputImagePanel)
                End If
            Next


            ChannelOutputImagePanels = New List(Of MSDSSeriesChannelOutputImagePanel)
            For c As Integer = 1 To stOutputMax
                Dim tp As New TabPage
                tp.BackColor = Color.White
                tp.Text = My.Resources.STR_OUT & c
                Dim channelImagePanel As New MSDSSeriesChannelOutputImagePanel
                channelImagePanel.Channel = c
                ' Every tab holds the same panel type, so the size of the last panel created sets
                ' the tab control's size. With stOutputMax below 1 the loop never runs and the
                ' size stays 0 by 0.
                tabWidth = channelImagePanel.Width
                tabHeight = channelImagePanel.Height
                ChannelOutputImagePanels.Add(channelImagePanel)
                tp.Controls.Add(channelImagePanel)
                tabPages.Add(tp)
            Next

            Dim tabControl As New TabControl
            tabControl.TabPages.AddRange(tabPages.ToArray)
            tabControl.Size = New Size(tabWidth, tabHeight)
            tabControl.Location = New Point(left, top)
            panel.Controls.Add(tabControl)
            ' Raises the new tab control above the host panel's other children so none of them
            ' draws over it.
            tabControl.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Builds a TabControl with one page per channel. Each page holds a copy of the HDBaseT
    ''' long-reach label and combo box from TabPage3, and the originals are hidden so only the
    ''' per-channel copies show.
    ''' </summary>
    Public Shared Sub AddOutputSettingChannelTab(form As IXMETOR701AMPVideoOutputForm)
        If IsIXMETOR_SSeries() Then
            Dim tabPages As New System.Collections.Generic.List(Of TabPage)
            Dim tabWidth As Integer
            Dim tabHeight As Integer

            Dim left As Integer
            Dim top As Integer
            Dim panel As IXMETOR701AMPOutputSettingPanel

            HDBaseTLongReachModeComboBoxes = New List(Of ComboBox)
            For c As Integer = 1 To stOutputMax
                Dim tp As New TabPage
                tp.BackColor = Color.White
                tp.Text = My.Resources.STR_OUT & c

                Dim left1 As New Label
                Dim cboNew As New ComboBox

                ' TabPage3 is scanned again for every channel. Hiding the template label and combo
                ' box does not remove them, so each pass still finds them and copies the same
                ' text, size and items.
                For Each c1 As Control In form.TabPage3.GetInnerControllAll
                    If c1.Name = "lblHDBaseTLongReachMode" Then
                        Dim lbl As Label = CType(c1, Label)
                        left1.Text = lbl.Text
                        left1.Size = lbl.Size
                        ' The copied label sits 10 pixels higher than the template label.
                        left1.Top = lbl.Top - 10
                        lbl.Visible = False
                    ElseIf c1.Name = "cmbHDBaseTLongReachMode" Then
                        Dim cbo As ComboBox = CType(c1, ComboBox)
                        cboNew.DropDownStyle = cbo.DropDownStyle
                        cboNew.Size = cbo.Size
                        ' Items are read as strings and copied as their display text, so a
                        ' position in the copy means the same choice as in the template.
                        For Each s As String In cbo.Items
                            cboNew.Items.Add(cbo.GetItemText(s))
                        Next
                        cbo.Visible = False
                        ' Attached once for each template combo box found. User changes on any
                        ' copy reach ChangeHDBaseTOutputLongReachMode.
                        AddHandler cboNew.SelectedIndexChanged, AddressOf ChangeHDBaseTOutputLongReachMode

                    ElseIf c1.Name = "GroupBox14" Then
                        ' GroupBox14 supplies the tab control's top, and its bottom and right
                        ' edges become the tab control's height and width. A group box at Top 10
                        ' with Height 100 gives a height of 110.
                        top = c1.Top
                        tabHeight = c1.Top + c1.Height
                        tabWidth = c1.Left + c1.Width
                    ElseIf c1.Name = "tabPinP" Then
                        left = c1.Left
                    ElseIf TypeOf c1 Is IXMETOR701AMPOutputSettingPanel Then
                        panel = CType(c1, IXMETOR701AMPOutputSettingPanel)
                    End If
                Next
                left1.Left = 3 '左端開始
                cboNew.Left = left1.Right + 3
                ' Centres the combo box vertically on the label. A label at Top 20 with Height 13
                ' and a combo box of Height 21 gives 20 + 6.5 - 10.5 = 16.
                cboNew.Top = CInt(left1.Top + (left1.Height / 2) - (cboNew.Height / 2))

                ' This 1-based channel in Tag is what ChangeHDBaseTOutputLongReachMode sends to
                ' the unit.
                cboNew.Tag = c
                tp.Controls.Add(left1)
                tp.Controls.Add(cboNew)
                tabPages.Add(tp)

                HDBaseTLongReachModeComboBoxes.Add(cboNew)
            Next

            Dim tabControl As New TabControl
            tabControl.TabPages.AddRange(tabPages.ToArray)
            tabControl.Size = New Size(tabWidth, tabHeight)
            tabControl.Location = New Point(left, top)
            panel.Controls.Add(tabControl)

        End If
    End Sub
    ''' <summary>
    ''' Fills each combo box named cmbNoSignalImage under the given control with the main-window
    ''' no-signal choices, bound with Key for display and Value for the stored code.
    ''' </summary>
    Public Shared Sub AddComboboxMain(control As Control)
        If IsIXMETOR_SSeries() Then
            For Each c As Control In control.GetInnerControllAll
                If c.Name = "cmbNoSignalImage" Then
                    Dim tabControl As ComboBox = CType(c, ComboBox)
                    tabControl.Items.Clear()

                    Dim lst As New List(Of KeyValuePair(Of String, Integer))
                    lst.Add(New KeyValuePair(Of String, Integer)(My.Resources.Black, 0))
                    lst.Add(New KeyValuePair(Of String, Integer)(My.Resources.Blue, 1))
                    lst.Add(New KeyValuePair(Of String, Integer)(My.Resources.BackgroundColor, 2))
                    ' Pairs each BitmapRegistedStatus entry with its zero-based position, keeps
                    ' the entries equal to 1, and turns them into 1-based bitmap numbers.
                    Dim indexes = BitmapRegistedStatus.Select(Function(s, index) New KeyValuePair(Of Integer, Integer)(index, s)) _
                                                                    .Where(Function(s) s.Value = 1) _
                                                                    .Select(Function(s) s.Key + 1).ToList

                    For Each index In indexes
                        ' Bitmap number n gets value n + 2. For statuses {1, 0, 1}, STR_BMP
                        ' entries 1 and 3 get values 3 and 5. They follow the fixed values 0 to 2
                        ' and come before Off with value 7.
                        lst.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_BMP & index, index + 2))
                    Next
                    lst.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_OFF, 7))

                    ' Binding through DataSource makes SelectedValue return the integer code
                    ' rather than the shown text.
                    tabControl.DataSource = lst
                    tabControl.DisplayMember = "Key"
                    tabControl.ValueMember = "Value"
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds the same list as AddComboboxMain but without the background colour and Off entries,
    ''' so value 2 never appears and bitmap codes still start at 3.
    ''' </summary>
    Public Shared Sub AddComboboxPinP(control As Control)
        If IsIXMETOR_SSeries() Then

            For Each c As Control In control.GetInnerControllAll
                If c.Name = "cmbNoSignalImage" Then
                    Dim tabControl As ComboBox = CType(c, ComboBox)
                    tabControl.Items.Clear()

                    Dim lst As New List(Of KeyValuePair(Of String, Integer))
                    lst.Add(New KeyValuePair(Of String, Integer)(My.Resources.Black, 0))
                    lst.Add(New KeyValuePair(Of String, Integer)(My.Resources.Blue, 1))
                    Dim indexes = BitmapRegistedStatus.Select(Function(s, index) New KeyValuePair(Of Integer, Integer)(index, s)) _
                                                                    .Where(Function(s) s.Value = 1) _
                                                                    .Select(Function(s) s.Key + 1).ToList

                    For Each index In indexes
                        lst.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_BMP & index, index + 2))
                    Next

                    tabControl.DataSource = lst
                    tabControl.DisplayMember = "Key"
                    tabControl.ValueMember = "Value"
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Removes the third page of every tabOutoutSettingsConnector, with no series check. Each call
    ''' removes one more page, and a tab control with fewer than three pages throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Sub SetOutputSettingsConnectorTab(control As Control)
        For Each c As Control In control.GetInnerControllAll
            If c.Name = "tabOutoutSettingsConnector" Then
                Dim tabControl As TabControl = CType(c, TabControl)
                tabControl.TabPages.RemoveAt(2)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Refreshes each channel panel by position, so ChannelOutputImagePanels must hold at least
    ''' stOutputMax panels, as AddOutputImageChannelTab leaves it.
    ''' </summary>
    Private Shared Sub LoadChannelOutputImage()
        For c As Integer = 1 To stOutputMax
            Dim index As Integer = c - 1
            ChannelOutputImagePanels(index).UpdateDisplay()
        Next
    End Sub
    Private Shared Sub LoadHDBaseTOutputLongReachMode()
        For c As Integer = 1 To stOutputMax
            Dim index As Integer = c - 1
            ' Output is zero-based, so channel 1 reads Output(0). The mode is used as a list
            ' position, so it must lie within the items copied from the template combo box, or an
            ' ArgumentOutOfRangeException is thrown. The change handler is detached while
            ' SelectedIndex is set, so loading sends nothing to the unit.
            RemoveHandler HDBaseTLongReachModeComboBoxes(index).SelectedIndexChanged, AddressOf ChangeHDBaseTOutputLongReachMode
            HDBaseTLongReachModeComboBoxes(index).SelectedIndex = Output(index).HDBaseTOutputLongRearchMode
            AddHandler HDBaseTLongReachModeComboBoxes(index).SelectedIndexChanged, AddressOf ChangeHDBaseTOutputLongReachMode
        Next
    End Sub
    ''' <summary>
    ''' Runs on every change of a per-channel copy. It sends the list position, the same index that
    ''' LoadHDBaseTOutputLongReachMode reads from Output, together with the channel from the
    ''' sender's Tag.
    ''' </summary>
    Private Shared Sub ChangeHDBaseTOutputLongReachMode(sender As Object, e As EventArgs)
        Dim c As ComboBox = CType(sender, ComboBox)
        Dim channel As Integer = Convert.ToInt32(c.Tag)
        Command.UpdateHDBaseTLongReachModeToUnit(channel, c.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Walks a tab page down to the digital input setting panels inside each output setting panel
    ''' and hides their output equalizer controls. VB picks each overload from the static type that
    ''' CType gives.
    ''' </summary>
    Private Shared Sub HiddenInputEqualizerControls(page As TabPage)
        For Each c As Control In page.GetInnerControllAll
            If TypeOf c Is IXMETOR701AMPOutputSettingPanel Then
                HiddenInputEqualizerControls(CType(c, IXMETOR701AMPOutputSettingPanel))
            End If
        Next
    End Sub

    Private Shared Sub HiddenInputEqualizerControls(panel As IXMETOR701AMPOutputSettingPanel)
        For Each c As Control In panel.GetInnerControllAll
            If TypeOf c Is PanelInputSettingOnlyDigital Then
                HiddenInputEqualizerControls(CType(c, PanelInputSettingOnlyDigital))
            End If
        Next
    End Sub

    Private Shared Sub HiddenInputEqualizerControls(panel As PanelInputSettingOnlyDigital)
        For Each c As Control In panel.GetInnerControllAll
            ' Only these two names are hidden, and every other control in the panel keeps its
            ' visibility.
            If c.Name = "cmbOutputEqualizer" Or c.Name = "lblOutputEqualizer" Then
                c.Visible = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Creates a Main or PinP output image panel for the given channel at a fixed 784 by 156 size,
    ''' 3 by 6 pixels from the page corner. The caller adds it to a page and refreshes it.
    ''' </summary>
    Private Shared Function GetPinPOutputImagePanel(c As Control, pinpWindow As PinPWindow, number As Integer) As IXMETOR701AMPMainAndPinPOutputImagePanel
        Dim panel = New IXMETOR701AMPMainAndPinPOutputImagePanel
        panel.ChannelNumber = number
        panel.PinPWindow = pinpWindow
        panel.Size = New Size(784, 156)
        panel.Location = New Size(3, 6)
        Return panel
    End Function
    ''' <summary>
    ''' Picture adjustment variant: 307 by 192, placed at the page origin.
    ''' </summary>
    Private Shared Function GetPinPPictureAdjustmentPanel(c As Control, pinpWindow As PinPWindow, number As Integer) As IXMETOR701AMPMainAndPinPPictureAdjustmentPanel
        Dim panel = New IXMETOR701AMPMainAndPinPPictureAdjustmentPanel
        panel.ChannelNumber = number
        panel.PinPWindow = pinpWindow
        panel.Size = New Size(307, 192)
        panel.Location = New Size(0, 0)
        Return panel

    End Function
    ''' <summary>
    ''' Output setting variant: 784 by 156, offset 3 by 3 from the page corner.
    ''' </summary>
    Private Shared Function GetPinPOutputSettingPanel(c As Control, pinpWindow As PinPWindow, number As Integer) As IXMETOR701AMPMainAndPinPOutputSettingPanel
        Dim panel = New IXMETOR701AMPMainAndPinPOutputSettingPanel
        panel.ChannelNumber = number
        panel.PinPWindow = pinpWindow
        panel.Size = New Size(784, 156)
        panel.Location = New Size(3, 3)
        Return panel

    End Function
End Class
End Namespace
