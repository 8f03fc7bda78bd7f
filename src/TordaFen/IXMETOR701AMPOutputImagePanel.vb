' Shows and edits output image settings: resolution, background colour and test pattern, and hosts
' sub-panels for Main/PinP and for each input connector. UpdateDisplay reads the current values
' from Output(0) into the controls while the change handlers are detached, so loading values does
' not send them straight back through Command. Once the handlers are attached again, each user
' change goes to Command with unit argument 1. The constructor must fill ResolutionTable before
' any UpdateDisplay call, because the resolution combobox is built from it.
Namespace TordaFen
Public Class IXMETOR701AMPOutputImagePanel
    ''' <summary>
    ''' Items are kept in combobox order, so list position i is combobox index i and Key is the
    ''' resolution code read from and sent to Output.
    ''' </summary>
    Private ResolutionTable As List(Of KeyValuePair(Of Integer, String))

    Private Property Command As New IXMETOR701AMPOutputImageCommand

    ''' <summary>
    ''' SetTable runs here, once, so ResolutionTable exists before UpdateDisplay builds the combobox
    ''' from it.
    ''' </summary>
    Sub New()
        ' Appelle la méthode requise par le concepteur.
        InitializeComponent()

        ' Ajoutez toute initialisation après l'appel InitializeComponent().
        SetTable()

    End Sub

    ''' <summary>
    ''' Common settings first, then the Main/PinP sub-panels, then the connector tabs and panels.
    ''' </summary>
    Sub UpdateDisplay()
        LoadCommonSetting()
        LoadMainAndPinPSetting()
        LoadConnectorSetting()
    End Sub

    ''' <summary>
    ''' Main selects tab 0 and PinP selects tab 1; any other value leaves the current tab selected.
    ''' </summary>
    Sub SelectTabPage(pinpWindow As PinPWindow)
        Select Case pinpWindow
            Case PinPWindow.Main
                Me.tabPinP.SelectedIndex = 0
            Case PinPWindow.PinP
                Me.tabPinP.SelectedIndex = 1
        End Select
    End Sub
    Sub SelectTabPage(windowIndex As Integer)
        Me.tabPinP.SelectedIndex = windowIndex
    End Sub
    Private Sub LoadCommonSetting()
        InitResolutionCombobox()
        ' Load background color
        RemoveEventHandler()
        ' The selection is made while the handlers are detached, so showing the stored resolution
        ' sends no command.
        LoadResolutionCombobox()
        picBackColor.BackColor = Output(0).BackColor.ToColor

        ' Load test pattern
        cmbTestPattern.SelectedIndex = Output(0).TestPattern
        cmbScroll.SelectedIndex = Output(0).TestPatternScroll
        ' The scroll box's enabled state must follow the pattern just loaded, because no handler
        ' runs during loading.
        ChangeEnableScrollCombobox()
        SetEventHandler()
    End Sub

    Private Sub LoadMainAndPinPSetting()
        IxmeTor701AMPMainAndPinPOutputImagePanel1.UpdateDisplay()
        IxmeTor701AMPMainAndPinPOutputImagePanel2.UpdateDisplay()
    End Sub

    Private Sub LoadConnectorSetting()
        ' Counts down so that RemoveAt never shifts a tab still to be checked. With 7 tabs and
        ' stInputMax = 3, indexes 6, 5, 4 and 3 go and 3 tabs stay. Nothing here adds tabs back.
        For i As Integer = Me.tabOutputTiming2.TabPages.Count To 1 Step -1
            If stInputMax < i Then
                Me.tabOutputTiming2.TabPages.RemoveAt(i - 1)
            End If
        Next i
        ' Panel 1 is always refreshed; each higher panel is refreshed only when stInputMax reaches
        ' its number, matching the tabs kept above.
        IxmeTor701AMPInputConnectorOutputImagePanel1.UpdateDisplay()
        If stInputMax >= 2 Then IxmeTor701AMPInputConnectorOutputImagePanel2.UpdateDisplay()
        If stInputMax >= 3 Then IxmeTor701AMPInputConnectorOutputImagePanel3.UpdateDisplay()
        If stInputMax >= 4 Then IxmeTor701AMPInputConnectorOutputImagePanel4.UpdateDisplay()
        If stInputMax >= 5 Then IxmeTor701AMPInputConnectorOutputImagePanel5.UpdateDisplay()
        If stInputMax >= 6 Then IxmeTor701AMPInputConnectorOutputImagePanel6.UpdateDisplay()
        If stInputMax >= 7 Then IxmeTor701AMPInputConnectorOutputImagePanel7.UpdateDisplay()
    End Sub

    Private Sub IXMETOR701AMPOutputImagePanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetEventHandler()
    End Sub

    ''' <summary>
    ''' Removing first means repeated calls, from Load and from every UpdateDisplay, never attach a
    ''' handler twice. Both pattern comboboxes share one handler because pattern and scroll are sent
    ''' together.
    ''' </summary>
    Private Sub SetEventHandler()
        RemoveEventHandler()
        AddHandler Me.cmbResolution.SelectedIndexChanged, AddressOf ResolutionComboBox_SelectIndexChanged
        AddHandler picBackColor.BackColorChanged, AddressOf BackgroundColorPictureBox_BackColorChanged
        AddHandler cmbTestPattern.SelectedIndexChanged, AddressOf TestPatternComboBox_SelectIndexChanged
        AddHandler cmbScroll.SelectedIndexChanged, AddressOf TestPatternComboBox_SelectIndexChanged
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler Me.cmbResolution.SelectedIndexChanged, AddressOf ResolutionComboBox_SelectIndexChanged
        RemoveHandler picBackColor.BackColorChanged, AddressOf BackgroundColorPictureBox_BackColorChanged
        RemoveHandler cmbTestPattern.SelectedIndexChanged, AddressOf TestPatternComboBox_SelectIndexChanged
        RemoveHandler cmbScroll.SelectedIndexChanged, AddressOf TestPatternComboBox_SelectIndexChanged

    End Sub

#Region "Resolution"
    ' since this combobox was not sorted as increasing value but approximate frequency
    ' so I need another table to handle it
    Private Sub SetTable()
        ResolutionTable = New List(Of KeyValuePair(Of Integer, String))
        ' Keys are not contiguous and do not follow list order: index 0 maps to 1, index 1 maps to
        ' 3, index 27 maps to 200 and index 28 maps to 201.
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(1, My.Resources.STR125))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(3, My.Resources.STR127))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(4, My.Resources.STR128))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(5, My.Resources.STR129))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(6, My.Resources.STR130))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(7, My.Resources.STR131))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(8, My.Resources.STR132))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(9, My.Resources.STR133))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(10, My.Resources.STR134))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(11, My.Resources.STR135))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(12, My.Resources.STR136))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(13, My.Resources.STR137))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(14, My.Resources.STR138))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(15, My.Resources.STR139))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(16, My.Resources.STR140))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(17, My.Resources.STR141))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(19, My.Resources.STR143))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(21, My.Resources.STR145))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(22, My.Resources.STR146))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(23, My.Resources.STR147))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(24, My.Resources.STR148))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(25, My.Resources.STR149))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(26, My.Resources.STR150))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(27, My.Resources.STR151))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(28, My.Resources.STR152))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(29, My.Resources.STR153))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(30, My.Resources.STR154))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(200, My.Resources.STR123))
        ResolutionTable.Add(New KeyValuePair(Of Integer, String)(201, My.Resources.STR124))
    End Sub

    Private Sub InitResolutionCombobox()
        cmbResolution.Items.Clear()
        For Each item In ResolutionTable
            cmbResolution.Items.Add(item.Value)
        Next
    End Sub

    ''' <summary>
    ''' There is no early exit. If Output(0).Resolution matches no key, the selection is left as it
    ''' was after Items.Clear.
    ''' </summary>
    Private Sub LoadResolutionCombobox()
        For i As Integer = 0 To ResolutionTable.Count - 1
            If ResolutionTable(i).Key = Output(0).Resolution Then
                cmbResolution.SelectedIndex = i
            End If
        Next
    End Sub

    Private Function GetResolutionValue() As Integer
        ' Needs a selected item; SelectedIndex -1 would index outside the list.
        Return ResolutionTable(cmbResolution.SelectedIndex).Key
    End Function
#End Region

    Private Sub ResolutionComboBox_SelectIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateOutputResolutionToUnit(1, GetResolutionValue)
    End Sub

    Private Sub BackgroundColorPictureBox_BackColorChanged(sender As Object, e As EventArgs)
        ' Only the red, green and blue bytes are sent; alpha is dropped.
        Command.UpdateOutputBackgroudColorToUnit(1, picBackColor.BackColor.R, picBackColor.BackColor.G, picBackColor.BackColor.B)
    End Sub

    Private Sub TestPatternComboBox_SelectIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateTestPatternToUnit(1, cmbTestPattern.SelectedIndex, cmbScroll.SelectedIndex)
        ChangeEnableScrollCombobox()
    End Sub

    ''' <summary>
    ''' Setting BackColor after OK raises BackColorChanged, and that handler sends the colour.
    ''' Cancel leaves the colour as it was, so nothing is sent.
    ''' </summary>
    Private Sub BtnBackColor_Click(sender As Object, e As EventArgs) Handles btnBackColor.Click
        picBackColor.Enabled = False
        ColorDialog1.Color = picBackColor.BackColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            picBackColor.BackColor = ColorDialog1.Color
        End If
        picBackColor.Enabled = True
    End Sub

    Private Sub ChangeEnableScrollCombobox()
        ' Scrolling is offered only for pattern indexes 1 to 6, 16 and 17. For example, index 3
        ' enables the scroll box, while 0 or 10 disables it.
        If (1 <= cmbTestPattern.SelectedIndex And cmbTestPattern.SelectedIndex <= 6) Or cmbTestPattern.SelectedIndex = 16 Or cmbTestPattern.SelectedIndex = 17 Then
            cmbScroll.Enabled = True
        Else
            cmbScroll.Enabled = False
        End If
    End Sub

End Class
End Namespace
