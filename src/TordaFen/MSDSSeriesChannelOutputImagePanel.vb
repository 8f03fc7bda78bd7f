' Shows and edits one output channel's resolution, background colour and test pattern.
' UpdateDisplay rebuilds the resolution list from a fixed code-to-label table and fills every
' control from Output(Index) while the change handlers are detached. After the handlers are
' reattached, each user change calls the matching Command method with the current Channel. Whether
' the scroll combo box is enabled is worked out again after loading and after each pattern change.
Namespace TordaFen
Public Class MSDSSeriesChannelOutputImagePanel
    ''' <summary>
    ''' Pairs of resolution code and label, in the same order as the combo box items, so a combo
    ''' index maps back to a code by position. It is built once, on the first InitResolutionCombobox
    ''' call.
    ''' </summary>
    Private ResolutionTable As List(Of KeyValuePair(Of Integer, String))
    Private Property Command As New IXMETOR701AMPOutputImageCommand
    Private Property _Channel As Integer = 1
    ''' <summary>
    ''' Channel is 1-based, and every Command call receives it unchanged.
    ''' </summary>
    Public Property Channel As Integer
        Get
            Return _Channel
        End Get
        Set(value As Integer)
            _Channel = value
        End Set
    End Property
    ''' <summary>
    ''' Converts Channel to the 0-based position used with Output, so Channel 1 reads Output(0).
    ''' </summary>
    Private ReadOnly Property Index As Integer
        Get
            Return Channel - 1
        End Get
    End Property

    Public Sub UpdateDisplay()
        LoadCommonSetting()
    End Sub

    Private Sub LoadCommonSetting()
        InitResolutionCombobox()

        ' Detaching first stops the assignments below from firing handlers that would send the
        ' loaded values back to the unit as if the user had changed them.
        RemoveEventHandler()
        LoadResolutionCombobox()
        picBackColor.BackColor = Output(Index).BackColor.ToColor()
        cmbTestPattern.SelectedIndex = Output(Index).TestPattern
        cmbScroll.SelectedIndex = Output(Index).TestPatternScroll
        ' Sets whether scrolling is available for the test pattern just loaded.
        ChangeEnableScrollCombobox()
        SetEventHandler()
    End Sub

    ''' <summary>
    ''' The codes are not contiguous (2, 18 and 20 are absent, and 200 and 201 come last), so a list
    ''' position and its code usually differ; position 1 holds code 3.
    ''' </summary>
    Private Sub SetTable()
        ResolutionTable = New List(Of KeyValuePair(Of Integer, String))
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

    Private Sub SetEventHandler()
        ' Removing first keeps repeated calls from attaching the same handler twice, because
        ' RemoveHandler does nothing when the handler is not attached.
        RemoveEventHandler()
        AddHandler cmbResolution.SelectedIndexChanged, AddressOf ResolutionComboBox_SelectIndexChanged
        AddHandler picBackColor.BackColorChanged, AddressOf BackgroundColorPictureBox_BackColorChanged
        AddHandler cmbTestPattern.SelectedIndexChanged, AddressOf TestPatternComboBox_SelectIndexChanged
        ' Pattern and scroll share one handler because the command always sends both selections
        ' together.
        AddHandler cmbScroll.SelectedIndexChanged, AddressOf TestPatternComboBox_SelectIndexChanged
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler cmbResolution.SelectedIndexChanged, AddressOf ResolutionComboBox_SelectIndexChanged
        RemoveHandler picBackColor.BackColorChanged, AddressOf BackgroundColorPictureBox_BackColorChanged
        RemoveHandler cmbTestPattern.SelectedIndexChanged, AddressOf TestPatternComboBox_SelectIndexChanged
        RemoveHandler cmbScroll.SelectedIndexChanged, AddressOf TestPatternComboBox_SelectIndexChanged
    End Sub

    Private Sub InitResolutionCombobox()
        If ResolutionTable Is Nothing Then SetTable()

        cmbResolution.Items.Clear()
        For Each item As KeyValuePair(Of Integer, String) In ResolutionTable
            cmbResolution.Items.Add(item.Value)
        Next
    End Sub

    ''' <summary>
    ''' Selects the entry whose code equals the stored resolution; a stored 4 selects position 2. If
    ''' no code matches, the selection left by the earlier Clear stays in place.
    ''' </summary>
    Private Sub LoadResolutionCombobox()
        For i As Integer = 0 To ResolutionTable.Count - 1
            If ResolutionTable(i).Key = Output(Index).Resolution Then
                cmbResolution.SelectedIndex = i
            End If
        Next
    End Sub

    ''' <summary>
    ''' Requires a current selection, since a SelectedIndex of -1 is not a valid list position.
    ''' </summary>
    Private Function GetResolutionValue() As Integer
        Return ResolutionTable(cmbResolution.SelectedIndex).Key
    End Function

    Private Sub ResolutionComboBox_SelectIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateOutputResolutionToUnit(Channel, GetResolutionValue())
    End Sub

    Private Sub BackgroundColorPictureBox_BackColorChanged(sender As Object, e As EventArgs)
        ' The colour goes to the unit as separate R, G and B components.
        Command.UpdateOutputBackgroudColorToUnit(Channel, picBackColor.BackColor.R, picBackColor.BackColor.G, picBackColor.BackColor.B)
    End Sub

    Private Sub TestPatternComboBox_SelectIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateTestPatternToUnit(Channel, cmbTestPattern.SelectedIndex, cmbScroll.SelectedIndex)
        ' Runs after the command so the scroll box follows the pattern that was just sent.
        ChangeEnableScrollCombobox()
    End Sub

    Private Sub BtnBackColor_Click(sender As Object, e As EventArgs) Handles btnBackColor.Click
        ' The picture box is disabled while the dialog is open and enabled again afterwards.
        picBackColor.Enabled = False
        ColorDialog1.Color = picBackColor.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            ' Assigning the chosen colour raises BackColorChanged, and that event sends the new
            ' colour to the unit.
            picBackColor.BackColor = ColorDialog1.Color
        End If
        picBackColor.Enabled = True
    End Sub

    Private Sub ChangeEnableScrollCombobox()
        ' Scrolling is offered for pattern positions 1 to 6, 16 and 17. Position 0 or 7, for
        ' example, disables the scroll box.
        If (1 <= cmbTestPattern.SelectedIndex AndAlso cmbTestPattern.SelectedIndex <= 6) Or cmbTestPattern.SelectedIndex = 16 Or cmbTestPattern.SelectedIndex = 17 Then
            cmbScroll.Enabled = True
        Else
            cmbScroll.Enabled = False
        End If
    End Sub
End Class
End Namespace
