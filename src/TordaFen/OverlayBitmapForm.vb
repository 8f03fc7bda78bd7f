' Shows and edits the overlay bitmap settings of one output channel of the unit. UpdateDisplay
' asks an OverlayBitmapQuery for the chosen output's settings, then fills the lists and copies the
' matching row of gOverlayBitmapConfig into the controls. While the controls are being filled, the
' change handlers are detached, so loading sends nothing back to the unit. After that, each user
' edit sends only the value it touches through OverlayBitmaptCommand. Changing the output channel
' or the bitmap runs the whole UpdateDisplay again.
Namespace TordaFen
Public Class OverlayBitmapForm

    Private Property Command As New OverlayBitmaptCommand

    ReadOnly Property OutputNumber As Integer
        Get
            Return CInt(numOutCh.Value)
        End Get
    End Property

    ReadOnly Property OutputIndex As Integer
        Get
            ' Zero-based row for gOverlayBitmapConfig; for example, output channel 1 reads row 0.
            Return OutputNumber - 1
        End Get
    End Property

    ReadOnly Property BitmapNumber As Integer
        Get
            ' If the bitmap list is empty or nothing is selected, bitmap 1 is used, so
            ' LoadToControl reads column 0.
            If cmbBitmap.SelectedValue Is Nothing Then
                Return 1
            End If
            Return CInt(cmbBitmap.SelectedValue)
        End Get
    End Property

    Shared Function ShowDialogResult() As DialogResult
        Dim Dlg As New OverlayBitmapForm()
        Dlg.UpdateDisplay()
        Return Dlg.ShowDialog()
    End Function

    ''' <summary>
    ''' Settings are fetched for the current OutputNumber before the controls are filled from
    ''' gOverlayBitmapConfig.
    ''' </summary>
    Sub UpdateDisplay()
        GetSettingsFromUnit()
        IfNeedInit()
        ' Both Init methods test cmbBitmap.DataSource, and only InitBitmapNoCombobox binds it, so
        ' the output list must be filled first; if the two calls were swapped, the output list
        ' would never be bound.
        InitBitmapOutputCombobox()
        InitBitmapNoCombobox()
        ChangeMaximum()
        LoadToControl()
    End Sub

    Sub GetSettingsFromUnit()
        Dim qry = New OverlayBitmapQuery()
        qry.GetSettingsFromUnit(OutputNumber)
    End Sub

    Private Sub LoadToControl()
        ' Detaching first keeps the assignments below from firing handlers that would write the
        ' just-read values back to the unit; SetEventHandler reattaches them at the end.
        RemoveEventHandler()
        ChangeEnableToTransparencyControls()
        Dim bmpInd = BitmapNumber - 1

        ' The overlay output is always read from column 0, so it is one value per output channel
        ' whatever bitmap is selected.
        cmbOverlayBitmapOutput.SelectedValue = gOverlayBitmapConfig(OutputIndex, 0).Output
        cmbPosition.SelectedIndex = gOverlayBitmapConfig(OutputIndex, bmpInd).Position
        ' A stored Transparency of 1 means on; any other value leaves the box unchecked.
        chkTransparencyOn.Checked = gOverlayBitmapConfig(OutputIndex, bmpInd).Transparency = 1
        trkbarRed.Value = gOverlayBitmapConfig(OutputIndex, bmpInd).Red
        trkbarGreen.Value = gOverlayBitmapConfig(OutputIndex, bmpInd).Green
        trkbarBlue.Value = gOverlayBitmapConfig(OutputIndex, bmpInd).Blue
        numBlending.Value = gOverlayBitmapConfig(OutputIndex, bmpInd).Blending

        SetTransparencyColorValueToLabels()
        SetEventHandler()
    End Sub

    Private Sub SetEventHandler()
        ' Removing first stops repeated calls from adding handlers twice, which would send each
        ' change twice.
        RemoveEventHandler()
        AddHandler numOutCh.ValueChanged, AddressOf ChangeOutputChannel
        AddHandler cmbBitmap.SelectedIndexChanged, AddressOf ChangeBitmap
        AddHandler cmbOverlayBitmapOutput.SelectedIndexChanged, AddressOf ChangeOverlayBitmapOutput
        AddHandler cmbPosition.SelectedIndexChanged, AddressOf ChangePosition
        ' CheckedChanged has two handlers here: one sets whether the sliders can be used, the
        ' other sends the new state to the unit.
        AddHandler chkTransparencyOn.CheckedChanged, AddressOf ChangeEnableToTransparencyControls
        AddHandler chkTransparencyOn.CheckedChanged, AddressOf ChangeTransparency
        AddHandler trkbarRed.ValueChanged, AddressOf ChangeTransparency
        AddHandler trkbarGreen.ValueChanged, AddressOf ChangeTransparency
        AddHandler trkbarBlue.ValueChanged, AddressOf ChangeTransparency
        AddHandler numBlending.ValueChanged, AddressOf ChangeBlending
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler numOutCh.ValueChanged, AddressOf ChangeOutputChannel
        RemoveHandler cmbBitmap.SelectedIndexChanged, AddressOf ChangeBitmap
        RemoveHandler cmbOverlayBitmapOutput.SelectedIndexChanged, AddressOf ChangeOverlayBitmapOutput
        RemoveHandler cmbPosition.SelectedIndexChanged, AddressOf ChangePosition
        RemoveHandler chkTransparencyOn.CheckedChanged, AddressOf ChangeEnableToTransparencyControls
        RemoveHandler chkTransparencyOn.CheckedChanged, AddressOf ChangeTransparency
        RemoveHandler trkbarRed.ValueChanged, AddressOf ChangeTransparency
        RemoveHandler trkbarGreen.ValueChanged, AddressOf ChangeTransparency
        RemoveHandler trkbarBlue.ValueChanged, AddressOf ChangeTransparency
        RemoveHandler numBlending.ValueChanged, AddressOf ChangeBlending
    End Sub

    Private Sub IfNeedInit()
        ' Only when no bitmap is selected, as on the first display; handlers are not attached yet
        ' on that first pass, so these assignments send nothing.
        If cmbBitmap.SelectedIndex = -1 Then
            numOutCh.Value = 1
            cmbBitmap.SelectedIndex = 0
        End If
    End Sub

    Private Sub ChangeMaximum()
        numOutCh.Maximum = stOutputMax
    End Sub

    Private Sub InitBitmapOutputCombobox()
        If cmbBitmap.DataSource Is Nothing Then
            ' Keeps the 1-based numbers of entries whose status is 2; for example, statuses
            ' {0,2,1,2} give bitmaps 2 and 4.
            Dim lst = BitmapRegistedStatus _
                .Select(Function(s As Integer, index As Integer) New KeyValuePair(Of Integer, Integer)(index, s)) _
                .Where(Function(s) s.Value = 2) _
                .Select(Function(s) s.Key + 1) _
                .ToList

            Dim src As New List(Of KeyValuePair(Of Integer, String))
            ' Key 0 is the off choice and always comes first; the keys that follow are the numbers
            ' of the registered bitmaps.
            src.Add(New KeyValuePair(Of Integer, String)(0, My.Resources.STR_OFF))
            src.AddRange(lst.Select(Function(s) New KeyValuePair(Of Integer, String)(s, s.ToString)))
            cmbOverlayBitmapOutput.DataSource = src
            cmbOverlayBitmapOutput.DisplayMember = "Value"
            cmbOverlayBitmapOutput.ValueMember = "Key"
        End If
    End Sub

    Private Sub InitBitmapNoCombobox()
        If cmbBitmap.DataSource Is Nothing Then
            Dim lst = BitmapRegistedStatus _
                .Select(Function(s As Integer, index As Integer) New KeyValuePair(Of Integer, Integer)(index, s)) _
                .Where(Function(s) s.Value = 2) _
                .Select(Function(s) s.Key + 1) _
                .ToList
            ' A list of plain integers, so SelectedValue is the bitmap number itself, which
            ' BitmapNumber and the Change handlers depend on.
            cmbBitmap.DataSource = lst
        End If
    End Sub

    Private Sub ChangeOutputChannel(sender As Object, e As EventArgs)
        UpdateDisplay()
    End Sub

    Private Sub ChangeBitmap(sender As Object, e As EventArgs)
        UpdateDisplay()
    End Sub

    Private Sub ChangeOverlayBitmapOutput(sender As Object, e As EventArgs)
        ' Sends the 1-based output channel and the chosen key, where 0 means off.
        Command.UpdateOverlayBitmapOutputToUnit(CInt(numOutCh.Value), CInt(cmbOverlayBitmapOutput.SelectedValue))
    End Sub

    Private Sub ChangePosition(sender As Object, e As EventArgs)
        Command.UpdatePositionToUnit(CInt(numOutCh.Value), CInt(cmbBitmap.SelectedValue), cmbPosition.SelectedIndex)
    End Sub

    Private Sub ChangeTransparency(sender As Object, e As EventArgs)
        ' Any change to the check box or any slider sends all four values together; the labels are
        ' then refreshed to match the sliders.
        Command.UpdateTransparencyToUnit(CInt(numOutCh.Value), CInt(cmbBitmap.SelectedValue), chkTransparencyOn.Checked, trkbarRed.Value, trkbarGreen.Value, trkbarBlue.Value)
        SetTransparencyColorValueToLabels()
    End Sub

    Private Sub ChangeBlending(sender As Object, e As EventArgs)
        Command.UpdateBlendingToUnit(CInt(numOutCh.Value), CInt(cmbBitmap.SelectedValue), CInt(numBlending.Value))
    End Sub

    Private Sub OverlayBitmapForm_LoadControls(sender As Object, e As EventArgs) Handles Me.Load
        LoadToControl()
        gTaskFlag(31) = True
    End Sub

    Private Sub ChangeEnableToTransparencyControls(sender As Object, e As EventArgs)
        ChangeEnableToTransparencyControls()
    End Sub

    ''' <summary>
    ''' The colour sliders can be used only while transparency is checked.
    ''' </summary>
    Private Sub ChangeEnableToTransparencyControls()
        trkbarRed.Enabled = chkTransparencyOn.Checked
        trkbarGreen.Enabled = chkTransparencyOn.Checked
        trkbarBlue.Enabled = chkTransparencyOn.Checked
    End Sub

    Private Sub SetTransparencyColorValueToLabels()
        lblRed.Text = CStr(trkbarRed.Value)
        lblGreen.Text = CStr(trkbarGreen.Value)
        lblBlue.Text = CStr(trkbarBlue.Value)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Private Sub OverlayBitmapForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ' Load raises flag 31 (the poll waits while it is up); the dialog is not disposed, so it is lowered on closing.
    Private Sub OverlayBitmapForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        gTaskFlag(31) = False
    End Sub
End Class
End Namespace
