' Shows the video settings of 32 inputs in a grid, with three column groups (image effect, input
' setting, input timing), and only the group chosen by DisplayMode is visible. Rows come in blocks
' of four per board slot: gStatus.InWearing(row \ 4) decides whether a row is treated as digital,
' analog or without a board, and rows without a board show "--". A one-second timer reloads all
' three groups from the shared gVideoInput and gStatus state. The copy, paste, escape and delete
' buttons act on the selected row, update gVideoInput and send that mode's settings as
' comma-separated commands through mSendMessage. stCopyRow keeps the copy source between Copy and
' Paste or Escape, and CopyFlag, PasteFlag, EscapeFlag and DeleteFlag recompute which buttons are
' enabled after each selection or mode change.
Namespace TordaFen
Public Class PanelDataGridInput

    ''' <summary>
    ''' Numeric values are compared against VideoInput(i).AutoStart in SetAutoSetupCell; any other
    ''' value shows "--".
    ''' </summary>
    Private Enum AutoStart
        AUTO_START_POS_ALL_OFF = 0
        AUTO_START_POS_OFF
        AUTO_START_POS_ON
    End Enum

    ''' <summary>
    ''' Compared against VideoInput(i).InputSurveillance in SetOffCheckCell.
    ''' </summary>
    Private Enum OffCheck
        CHECK_OFF = 0
        CHECK_ON
    End Enum

    ''' <summary>
    ''' Compared against VideoInput(i).HDCP, which is shown only for digital boards.
    ''' </summary>
    Private Enum HDCP
        DISABLE = 0
        ENABLE
    End Enum

    ''' <summary>
    ''' Matches VideoInput(i).Kind, which is shown only for rows on analog boards.
    ''' </summary>
    Private Enum InputType
        AUTO = 0
        RGB
        YPbPr
        VIDEO_AUTO
        VIDEO
        S_VIDEO
    End Enum

    Private Enum UnknowTiming
        AUTO_SETUP_OFF = 0
        AUTO_SETUP_ON
    End Enum

    ''' <summary>
    ''' Kept as an integer because ResizeDataGridInput also uses the mode's numeric value as an
    ''' index into ModeMeWidth.
    ''' </summary>
    Private _DisplayMode As Integer = 0

    ''' <summary>
    ''' VB arrays are declared by upper bound, so ModeMeWidth(MODE_MAX) has three slots, 0 to 2, one
    ''' per display mode.
    ''' </summary>
    Private MODE_MAX As Integer = 2

    ''' <summary>
    ''' Columns 0 and 1 are the frozen name and board columns. Columns 2-6 are image effect, 7-12
    ''' input setting and 13-18 timing. DisplayColumn and GetColumnWidth treat each group as one
    ''' inclusive contiguous range, so any new column must keep its group contiguous.
    ''' </summary>
    Private BRIGHTNESS_COLUMN_INDEX As Integer = 2
    Private CONTRAST_COLUMN_INDEX As Integer = 3
    Private HUE_COLUMN_INDEX As Integer = 4
    Private SATURARTION_COLUMN_INDEX As Integer = 5
    Private SETUP_LEVEL_COLUMN_INDEX As Integer = 6
    Private DETECT_COLUMN_INDEX As Integer = 7
    Private HDCP_COLUMN_INDEX As Integer = 8
    Private EQUALIZER_COLUMN__INDEX As Integer = 9
    Private KIND_COLUMN__INDEX As Integer = 10
    Private OFF_CHECK_COLUMN_INDEX As Integer = 11
    Private INPUT_TABLE_FIXED_COLUMN_INDEX As Integer = 12
    Private TOTAL_DOT_COLUMN_INDEX As Integer = 13
    Private START_LINE_INDEX As Integer = 14
    Private DISPLAY_COLUMN__INDEX As Integer = 15
    Private AUTO_SETUP_COLUMN_INDEX As Integer = 16
    Private UNKNOWN_TIMING_COLUMN_INDEX As Integer = 17
    Private TRACKING_COLUMN_INDEX As Integer = 18

    ''' <summary>
    ''' The combined width of the two frozen columns. GetColumnWidth adds it to every mode's width.
    ''' </summary>
    Private FixedColumnWidth As Integer
    Private ModeColumnWidth As Integer
    ''' <summary>
    ''' Panel width per display mode, filled once by SetModelMeWidth and capped by MaxWidth on each
    ''' resize.
    ''' </summary>
    Private ModeMeWidth(MODE_MAX) As Integer
    ''' <summary>
    ''' Upper limit for the panel width. Changing it takes effect only at the next
    ''' ResizeDataGridInput, because the setter only stores the value.
    ''' </summary>
    Private _MaxWidth As Integer = 300

    ''' <summary>
    ''' -1 means nothing is copied. Any other value is the index of the source row, whose cells are
    ''' drawn in DodgerBlue until escape, a new copy or a mode change.
    ''' </summary>
    Private stCopyRow As Integer = -1
    ''' <summary>
    ''' Fore colour written back to the source row's cells whenever the copy highlight is cleared.
    ''' </summary>
    Private stColor As Color

    ''' <summary>
    ''' Each tick calls Refresh_grdInput, so the grid follows changes to gVideoInput without any
    ''' explicit refresh call.
    ''' </summary>
    Private ForRefreshTimer As Timer

#Region "Property"
    Public Property DisplayMode As DisplayModeInput
        Get
            Return CType(_DisplayMode, DisplayModeInput)
        End Get
        Set(ByVal value As DisplayModeInput)
            _DisplayMode = CType(value, Integer)
            ChangeDisplayMode()
        End Set
    End Property

    Public Property MaxWidth As Integer
        Get
            Return _MaxWidth
        End Get
        Set(ByVal value As Integer)
            _MaxWidth = value
        End Set
    End Property
#End Region

#Region "Form functions"
    Public Sub New()
        ' InitializeComponent must run first so that grdInput and the buttons exist before
        ' Initialize fills and sizes them.
        Me.InitializeComponent()
        Call Me.Initialize()
    End Sub

    ''' <summary>
    ''' Order matters: the grid must be filled and its widths set before SetModelMeWidth sums them,
    ''' and DisplayMode is assigned last because its setter resizes from ModeMeWidth. Any exception
    ''' is only written to the console, which can leave the panel partly set up.
    ''' </summary>
    Private Sub Initialize()
        Try
            Call SetDataGridInput()
            Call SetForRefreshTimer()
            Call SetModelMeWidth()
            Me.DisplayMode = DisplayModeInput.IMAGE_EFFECT_MODE
            ' Runs ChangeDisplayMode a second time; the DisplayMode setter above has already
            ' called it once.
            Me.ChangeDisplayMode()
            Me.btnEdit.Visible = False
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the rows and the frozen columns, measures the frozen width, then loads each column
    ''' group. Sorting is turned off because row index i must stay input i + 1 and board slot i \ 4;
    ''' sorting would break that mapping, which every handler relies on.
    ''' </summary>
    Private Sub SetDataGridInput()
        Call InitializeDataGridInput()
        FixedColumnWidth = Me.grdInput.Columns(0).Width + Me.grdInput.Columns(1).Width
        Call SetImageEffectColumn()
        Call SetInputSettingColumn()
        Call SetInputTimingColumn()
        For Each column As DataGridViewColumn In Me.grdInput.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
            column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
    End Sub

    Private Sub SetForRefreshTimer()
        ForRefreshTimer = New Timer()
        ' Interval is 1000 ms. Every tick reloads all three groups, whichever one is visible.
        ForRefreshTimer.Interval = 1000
        AddHandler ForRefreshTimer.Tick, AddressOf Me.Refresh_grdInput
        ForRefreshTimer.Enabled = True
    End Sub
#End Region

#Region "SetDataGridInput"
    Private Sub InitializeDataGridInput()
        ' Adds 32 rows; row i stands for input i + 1. The columns themselves come from the form
        ' design.
        Me.grdInput.Rows.Add(32)
        Call Me.SetInputColumn()
        Call Me.SetBoardColumn()
    End Sub
#End Region

    ''' <summary>
    ''' Shows exactly one group and hides the other two; a mode outside the three cases leaves
    ''' visibility as it is. A pending copy is dropped because btnPaste_Click copies only the
    ''' current mode's settings, so a source picked in one mode must not be pasted in another. The
    ''' button states are then rebuilt for the new mode.
    ''' </summary>
    Private Sub ChangeDisplayMode()
        Select Case Me.DisplayMode
            Case DisplayModeInput.IMAGE_EFFECT_MODE
                DisplayImageEffectColumn(True)
                DisplayInputSettingColumn(False)
                DisplayInputTimingColumn(False)
            Case DisplayModeInput.INPUT_SETTING_MODE
                DisplayInputSettingColumn(True)
                DisplayImageEffectColumn(False)
                DisplayInputTimingColumn(False)
            Case DisplayModeInput.INPUT_TIMING_MODE
                DisplayInputTimingColumn(True)
                DisplayImageEffectColumn(False)
                DisplayInputSettingColumn(False)
        End Select
        Call ResizeDataGridInput()
        ' Restores the source row's colour before stCopyRow is reset below.
        If stCopyRow <> -1 Then
            For i As Integer = 0 To Me.grdInput.ColumnCount - 1
                Me.grdInput.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
            Next
        End If
        stCopyRow = -1
        CopyFlag()
        PasteFlag()
        EscapeFlag()
        DeleteFlag()
    End Sub

    ''' <summary>
    ''' Timer tick handler. Hidden groups are reloaded too, so switching modes shows current data at
    ''' once.
    ''' </summary>
    Private Sub Refresh_grdInput(ByVal sender As System.Object, ByVal e As EventArgs)
        Call LoadImageEffect()
        Call LoadInputSettingColumn()
        Call LoadInputTimingColumn()
    End Sub

#Region "SetDataGridInput"
    ''' <summary>
    ''' The name is the two InputTable parts joined. When both are empty it falls back to STR_IN, a
    ''' space and the number, so index 4 shows STR_IN followed by " 5". The column is frozen so that
    ''' it stays visible during horizontal scrolling.
    ''' </summary>
    Private Sub SetInputColumn()
        For Index As Integer = 0 To 31
            Dim InputNo As Integer = Index + 1
            Dim Name As String = InputTable.GetNameUp(InputNo) + InputTable.GetNameDown(InputNo)
            If Name <> "" Then
                Me.grdInput(0, Index).Value = Name
            Else
                Me.grdInput(0, Index).Value = My.Resources.STR_IN + Space(1) + CType(InputNo, String)
            End If
        Next
        Me.grdInput.Columns(0).Frozen = True
    End Sub

    ''' <summary>
    ''' Each board slot covers four inputs: rows 0-3 read InWearing(0) and rows 28-31 read
    ''' InWearing(7). A slot with neither board type shows "--" and a grey row. This runs only at
    ''' construction and is not refreshed by the timer.
    ''' </summary>
    Private Sub SetBoardColumn()
        For Index As Integer = 0 To 31
            Select Case gStatus.InWearing(Index \ 4)
                Case INPUT_DIGITAL
                    Me.grdInput(1, Index).Value = My.Resources.STR_BORD_DIGITAL
                Case INPUT_ANALOG
                    Me.grdInput(1, Index).Value = My.Resources.STR_BORD_ANALOG
                Case Else
                    Me.grdInput(1, Index).Value = "--"
                    Me.grdInput.Rows(Index).DefaultCellStyle.BackColor = Color.LightGray
            End Select
        Next
        Me.grdInput.Columns(1).Frozen = True
    End Sub

    Private Sub SetImageEffectColumn()
        Call LoadImageEffect()
    End Sub

    ''' <summary>
    ''' Any InWearing value below INPUT_DIGITAL is treated as "no board", and columns 2-6 become
    ''' "--". Fitted rows also refresh column 12, which belongs to the input-setting group.
    ''' </summary>
    Private Sub LoadImageEffect()
        For Index As Integer = 0 To Me.grdInput.RowCount - 1
            If gStatus.InWearing(Index \ 4) < INPUT_DIGITAL Then
                For col As Integer = Me.BRIGHTNESS_COLUMN_INDEX To Me.SETUP_LEVEL_COLUMN_INDEX
                    Me.grdInput(col, Index).Value = "--"
                Next
                Continue For
            End If
            Call SetBrightnessCell(Index)
            Call SetContrastCell(Index)
            Call SetHueCell(Index)
            Call SetSaturationCell(Index)
            Call SetSetupLevelCell(Index)
            Call SetInputTableFixed(Index)
        Next
    End Sub

    Private Sub SetBrightnessCell(ByVal i As Integer)
        ' Shows the stored value followed by " %", for example "50 %".
        Dim Value As String = gVideoInput.VideoInput(i).Britness & Space(1) & "%"
        Me.grdInput(Me.BRIGHTNESS_COLUMN_INDEX, i).Value = Value
    End Sub

    Private Sub SetContrastCell(ByVal i As Integer)
        ' Produces text such as "R:100 G:100 B:100 %".
        Dim Value As String = "R:" & gVideoInput.VideoInput(i).ContrastRed & _
            Space(1) & "G:" & gVideoInput.VideoInput(i).ContrastGreen & _
            Space(1) & "B:" & gVideoInput.VideoInput(i).ContrastBlue & _
            Space(1) & "%"
        Me.grdInput(Me.CONTRAST_COLUMN_INDEX, i).Value = Value
    End Sub

    Private Sub SetHueCell(ByVal i As Integer)
        Dim Value As String = gVideoInput.VideoInput(i).Hue & "°"
        Me.grdInput(Me.HUE_COLUMN_INDEX, i).Value = Value
    End Sub

    Private Sub SetSaturationCell(ByVal i As Integer)
        Dim Value As String = gVideoInput.VideoInput(i).Saturation & "%"
        Me.grdInput(Me.SATURARTION_COLUMN_INDEX, i).Value = Value
    End Sub

    Private Sub SetSetupLevelCell(ByVal i As Integer)
        ' The stored level is halved with floating division, so a stored 15 shows "7.5 %".
        ' SaveMeImageEffect sends the raw stored value, not the halved one.
        Dim Value As String = CType(gVideoInput.VideoInput(i).SetupLevel / 2, String) & Space(1) & "%"
        Me.grdInput(Me.SETUP_LEVEL_COLUMN_INDEX, i).Value = Value
    End Sub

    Private Sub SetInputSettingColumn()
        Call LoadInputSettingColumn()
    End Sub

    ''' <summary>
    ''' Blanks columns 7-12 for rows without a board. Each Set method below checks the board type
    ''' again for its own cell.
    ''' </summary>
    Private Sub LoadInputSettingColumn()
        For Index As Integer = 0 To Me.grdInput.RowCount - 1
            If gStatus.InWearing(Index \ 4) < INPUT_DIGITAL Then
                For col As Integer = Me.DETECT_COLUMN_INDEX To Me.INPUT_TABLE_FIXED_COLUMN_INDEX
                    Me.grdInput(col, Index).Value = "--"
                Next
                Continue For
            End If
            Call Me.SetDetectCell(Index)
            Call Me.SetHDCPCell(Index)
            Call Me.SetEqulaizer(Index)
            Call Me.SetInputType(Index)
            Call Me.SetOffCheckCell(Index)
            Call SetInputTableFixed(Index)
        Next
    End Sub

    ''' <summary>
    ''' Only digital boards have this value; it is shown with an " ms" suffix.
    ''' </summary>
    Private Sub SetDetectCell(ByVal i As Integer)
        Dim value As String = ""
        If gStatus.InWearing(i \ 4) = INPUT_DIGITAL Then
            value = gVideoInput.VideoInput(i).DegitalInputSurveillance & Space(1) & "ms"
        Else
            value = "--"
        End If
        Me.grdInput(Me.DETECT_COLUMN_INDEX, i).Value = value
    End Sub

    Private Sub SetHDCPCell(ByVal i As Integer)
        ' Stays empty if the stored HDCP value matches neither case, which clears the cell.
        Dim value As String = ""
        If gStatus.InWearing(i \ 4) = INPUT_DIGITAL Then
            Select Case gVideoInput.VideoInput(i).HDCP
                Case HDCP.DISABLE
                    value = My.Resources.STR_DISABLE
                Case HDCP.ENABLE
                    value = My.Resources.STR_ENABLE
            End Select
        Else
            value = "--"
        End If
        Me.grdInput(Me.HDCP_COLUMN_INDEX, i).Value = value
    End Sub

    Private Sub SetEqulaizer(ByVal i As Integer)
        Dim value As String = ""
        If gStatus.InWearing(i \ 4) = INPUT_DIGITAL Then
            Select Case gVideoInput.VideoInput(i).Equlaizer
                Case OnOff.OFF
                    value = My.Resources.STR_OFF
                Case OnOff.ON
                    value = My.Resources.STR_ON
            End Select
        Else
            value = "--"
        End If
        Me.grdInput(Me.EQUALIZER_COLUMN__INDEX, i).Value = value
    End Sub

    ''' <summary>
    ''' Shown only for analog boards; digital rows get "--".
    ''' </summary>
    Private Sub SetInputType(ByVal i As Integer)
        Dim value As String = ""
        If gStatus.InWearing(i \ 4) = INPUT_ANALOG Then
            Select Case gVideoInput.VideoInput(i).Kind
                Case InputType.AUTO
                    value = My.Resources.STR_INPUT_TYPE_AUTO
                Case InputType.RGB
                    value = My.Resources.STR_INPUT_TYPE_RGB
                Case InputType.YPbPr
                    value = My.Resources.STR_INPUT_TYPE_YPbPr
                Case InputType.VIDEO_AUTO
                    value = My.Resources.STR_INPUT_TYPE_VIDEO_AUTO
                Case InputType.VIDEO
                    value = My.Resources.STR_INPUT_TYPE_VIDEO
                Case InputType.S_VIDEO
                    value = My.Resources.STR_INPUT_TYPE_S_VIDEO
            End Select
        Else
            value = "--"
        End If
        Me.grdInput(Me.KIND_COLUMN__INDEX, i).Value = value
    End Sub

    ''' <summary>
    ''' Has no board check, so it applies to both digital and analog rows. An unknown value leaves
    ''' the cell empty.
    ''' </summary>
    Private Sub SetOffCheckCell(ByVal i As Integer)
        Dim value As String = ""
        Select Case gVideoInput.VideoInput(i).InputSurveillance
            Case OffCheck.CHECK_OFF
                value = My.Resources.STR_OFF
            Case OffCheck.CHECK_ON
                value = My.Resources.STR_ON
        End Select
        Me.grdInput(Me.OFF_CHECK_COLUMN_INDEX, i).Value = value
    End Sub
    ''' <summary>
    ''' SELECTED gives the label, two spaces and the aspect, then the audio level for digital boards
    ''' or the analog input type for analog boards. ALL_FIXED gives only its label, and any other
    ''' mode empties the cell. A digital SELECTED row therefore reads "&lt;selected&gt;
    ''' &lt;aspect&gt;:&lt;value&gt; &lt;audio&gt;:&lt;value&gt;".
    ''' </summary>
    Private Sub SetInputTableFixed(ByVal i As Integer)
        Dim value As String = ""
        Select Case gVideoInput.VideoInputTableFixed(i).SettingMode
            Case SettingMode.SELECTED
                value = My.Resources.STR_INPUT_TABLE_FIXED_SELECTED
                value = value & Space(2) & GetNameAspect(i)
                Select Case gStatus.InWearing(i \ 4)
                    Case INPUT_DIGITAL
                        value = value & Space(1) & GetNameAudioLevel(i)
                    Case INPUT_ANALOG
                        value = value & Space(1) & GetNameAnalogInputType(i)
                End Select
            Case SettingMode.ALL_FIXED
                value = My.Resources.STR_INPUT_TABLE_FIXED_ALL_FIXED
        End Select
        Me.grdInput(Me.INPUT_TABLE_FIXED_COLUMN_INDEX, i).Value = value
    End Sub

    ''' <summary>
    ''' Each helper joins a resource label, a colon and the text of one IndividualSetting field of
    ''' VideoInputTableFixed(i).
    ''' </summary>
    Private Function GetNameAspect(ByVal i As Integer) As String
        Return My.Resources.STR_INPUT_TABLE_FIXED_ASPECT & ":" & GetNameIndividualSetting(gVideoInput.VideoInputTableFixed(i).Aspect)
    End Function

    Private Function GetNameAnalogInputType(ByVal i As Integer) As String
        Return My.Resources.STR_INPUT_TABLE_FIXED_ANALOG_INPUT_TYPE & ":" & GetNameIndividualSetting(gVideoInput.VideoInputTableFixed(i).AnalogType)
    End Function

    Private Function GetNameAudioLevel(ByVal i As Integer) As String
        Return My.Resources.STR_INPUT_TABLE_FIXED_AUDIO_LEVEL & ":" & GetNameIndividualSetting(gVideoInput.VideoInputTableFixed(i).AudioLevel)
    End Function

    ''' <summary>
    ''' Only OFF and FIXED_ON have text; any other value returns an empty string.
    ''' </summary>
    Private Function GetNameIndividualSetting(ByVal IndividualSetting As IndividualSetting) As String
        Dim Name As String = ""
        Select Case IndividualSetting
            Case TordaFen.IndividualSetting.OFF
                Name = My.Resources.STR_INPUT_TABLE_FIXED_OFF
            Case TordaFen.IndividualSetting.FIXED_ON
                Name = My.Resources.STR_INPUT_TABLE_FIXED_ON
        End Select
        Return Name
    End Function

    Private Sub SetInputTimingColumn()
        ' Widened before loading and before SetModelMeWidth runs, so the 150 is included in the
        ' timing mode's width.
        Me.grdInput.Columns(DISPLAY_COLUMN__INDEX).Width = 150
        Call LoadInputTimingColumn()
    End Sub
#End Region

    ''' <summary>
    ''' Rows without a board get "--" in columns 13-18. Whether the size and position cells show
    ''' values depends on the live signal state of that input.
    ''' </summary>
    Private Sub LoadInputTimingColumn()
        For Index As Integer = 0 To Me.grdInput.RowCount - 1
            If gStatus.InWearing(Index \ 4) < INPUT_DIGITAL Then
                For col As Integer = Me.TOTAL_DOT_COLUMN_INDEX To Me.TRACKING_COLUMN_INDEX
                    Me.grdInput(col, Index).Value = "--"
                Next
                Continue For
            End If
            Call SetTotalDotCell(Index)
            Call SetStartLineCell(Index)
            Call SetDisplayCell(Index)
            Call SetAutoSetupCell(Index)
            Call SetUnknownTimingCell(Index)
            Call SetTrackingCell(Index)
        Next
    End Sub

    Private Sub SetTotalDotCell(ByVal i As Integer)
        Dim Value As String = "--"
        ' ExistInputSingnal takes the one-based input number, hence i + 1. Without a signal the
        ' cell keeps "--".
        If ExistInputSingnal(i + 1) = True Then
            Value = gVideoInput.VideoInput(i).HTotal & Space(1) & "DOT"
        End If
        Me.grdInput(Me.TOTAL_DOT_COLUMN_INDEX, i).Value = Value
    End Sub

    Private Sub SetStartLineCell(ByVal i As Integer)
        Dim Value As String = "--"
        If ExistInputSingnal(i + 1) = True Then
            Value = "H:" & gVideoInput.VideoInput(i).HStart & _
            Space(1) & "LINE" & Space(1) & _
            "V:" & gVideoInput.VideoInput(i).VStart & _
            Space(1) & "LINE"
        End If
        Me.grdInput(Me.START_LINE_INDEX, i).Value = Value
    End Sub

    Private Sub SetDisplayCell(ByVal i As Integer)
        Dim Value As String = "--"
        If ExistInputSingnal(i + 1) = True Then
            ' Two spaces separate the H and V parts, for example "H:1024 DOT  V:768 DOT".
            Value = "H:" & gVideoInput.VideoInput(i).HDisplay & _
            Space(1) & "DOT" & Space(1) & Space(1) & _
            "V:" & gVideoInput.VideoInput(i).VDisplay & _
            Space(1) & "DOT"
        End If
        Me.grdInput(Me.DISPLAY_COLUMN__INDEX, i).Value = Value
    End Sub

    Private Sub SetAutoSetupCell(ByVal i As Integer)
        Dim Value As String = ""
        Select Case gVideoInput.VideoInput(i).AutoStart
            Case AutoStart.AUTO_START_POS_ALL_OFF
                Value = My.Resources.STR_AUTO_START_POS_ALL_OFF
            Case AutoStart.AUTO_START_POS_OFF
                Value = My.Resources.STR_AUTO_START_POS_OFF
            Case AutoStart.AUTO_START_POS_ON
                Value = My.Resources.STR_AUTO_START_POS_ON
            ' Unlike the other cells, an unrecognised value shows "--" instead of staying empty.
            Case Else
                Value = "--"
        End Select
        Me.grdInput(Me.AUTO_SETUP_COLUMN_INDEX, i).Value = Value
    End Sub

    Private Sub SetUnknownTimingCell(ByVal i As Integer)
        Dim Value As String = ""
        ' AutoSignalCalc is a single value on gVideoInput, not a per-input one, so every fitted
        ' row shows the same text.
        Select Case gVideoInput.AutoSignalCalc
            Case OnOff.OFF
                Value = My.Resources.STR_AUTO_SETUP_OFF
            Case OnOff.ON
                Value = My.Resources.STR_AUTO_SETUP_ON
        End Select
        Me.grdInput(Me.UNKNOWN_TIMING_COLUMN_INDEX, i).Value = Value
    End Sub

    Private Sub SetTrackingCell(ByVal i As Integer)
        Dim Value As String = ""
        ' Digital rows show "--" and analog rows show Trak. Other board values leave the cell
        ' empty, but the caller has already blanked those rows.
        Select Case gStatus.InWearing(i \ 4)
            Case INPUT_DIGITAL
                Value = "--"
            Case INPUT_ANALOG
                Value = gVideoInput.VideoInput(i).Trak
        End Select
        Me.grdInput(Me.TRACKING_COLUMN_INDEX, i).Value = Value
    End Sub

    Private Sub DisplayImageEffectColumn(ByVal displayflag As Boolean)
        Call Me.DisplayColumn(Me.BRIGHTNESS_COLUMN_INDEX, Me.SETUP_LEVEL_COLUMN_INDEX, displayflag)
    End Sub

    Private Sub DisplayInputSettingColumn(ByVal displayflag As Boolean)
        Call Me.DisplayColumn(Me.DETECT_COLUMN_INDEX, Me.INPUT_TABLE_FIXED_COLUMN_INDEX, displayflag)
    End Sub

    Private Sub DisplayInputTimingColumn(ByVal displayflag As Boolean)
        Call Me.DisplayColumn(Me.TOTAL_DOT_COLUMN_INDEX, Me.TRACKING_COLUMN_INDEX, displayflag)
    End Sub

    ''' <summary>
    ''' Both bounds are inclusive.
    ''' </summary>
    Private Sub DisplayColumn(ByVal start As Integer, ByVal last As Integer, ByVal displayflag As Boolean)
        For i As Integer = start To last
            Me.grdInput.Columns(i).Visible = displayflag
        Next
    End Sub

    ''' <summary>
    ''' Picks the width slot by DisplayMode's numeric value and caps it at MaxWidth: a mode width of
    ''' 820 with MaxWidth 300 gives 300. The panel and the grid get the same width, and the grid is
    ''' moved to x = 0 while keeping its Y position.
    ''' </summary>
    Private Sub ResizeDataGridInput()
        If ModeMeWidth(Me.DisplayMode) <= MaxWidth Then
            ModeColumnWidth = ModeMeWidth(Me.DisplayMode)
        Else
            ModeColumnWidth = MaxWidth
        End If
        Me.Width = ModeColumnWidth
        Me.grdInput.Width = ModeColumnWidth
        Me.grdInput.Location = New Point(0, Me.grdInput.Location.Y)
    End Sub

    ''' <summary>
    ''' ResizeDataGridInput reads the slot whose index equals DisplayMode's numeric value, so slots
    ''' 0, 1 and 2 must line up with the image-effect, input-setting and timing modes.
    ''' </summary>
    Private Sub SetModelMeWidth()
        Me.ModeMeWidth(0) = Me.GetColumnWidth(Me.BRIGHTNESS_COLUMN_INDEX, Me.SETUP_LEVEL_COLUMN_INDEX)
        Me.ModeMeWidth(1) = Me.GetColumnWidth(Me.DETECT_COLUMN_INDEX, Me.INPUT_TABLE_FIXED_COLUMN_INDEX)
        Me.ModeMeWidth(2) = Me.GetColumnWidth(Me.TOTAL_DOT_COLUMN_INDEX, Me.TRACKING_COLUMN_INDEX)
    End Sub

    Private Function GetColumnWidth(ByVal start As Integer, ByVal last As Integer) As Integer
        ' Starts from the frozen width, the system scrollbar width and a fixed 6, then adds the
        ' group's columns. With 200 frozen, a 17 scrollbar and five 100-wide columns the result is
        ' 200 + 17 + 6 + 500 = 723.
        Dim ModeWidth As Integer = Me.FixedColumnWidth + SystemInformation.VerticalScrollBarWidth + 6
        For i As Integer = start To last
            ModeWidth += Me.grdInput.Columns(i).Width
        Next
        Return ModeWidth
    End Function

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Dim Row As Integer
        ' Row ends up as the row of the last cell that SelectedCells enumerates.
        For Each cell As DataGridViewCell In Me.grdInput.SelectedCells
            Row = cell.RowIndex
        Next
        ' Rows without a board cannot be a copy source.
        If gStatus.InWearing(Row \ 4) < INPUT_DIGITAL Then
            Exit Sub
        End If
        ' Clears any earlier highlight before marking the new source.
        If stCopyRow <> -1 Then
            btnEscape_Click(sender, e)
        End If
        For i As Integer = 0 To Me.grdInput.ColumnCount - 1
            Me.grdInput.Rows(Row).Cells(i).Style.ForeColor = Color.DodgerBlue
        Next
        stCopyRow = Row
        ' Only the escape state is updated here; the paste state follows on the next selection
        ' change.
        EscapeFlag()
    End Sub

    ''' <summary>
    ''' Restores the source row's colour, forgets the source, and disables both paste and escape.
    ''' </summary>
    Private Sub btnEscape_Click(sender As Object, e As EventArgs) Handles btnEscape.Click
        If stCopyRow <> -1 Then
            For i As Integer = 0 To Me.grdInput.ColumnCount - 1
                Me.grdInput.Rows(stCopyRow).Cells(i).Style.ForeColor = stColor
            Next
            stCopyRow = -1
            Me.PasteFlag()
            Me.EscapeFlag()
        End If
    End Sub

    ''' <summary>
    ''' The target must be on a fitted board, and a non-empty board cell asks for confirmation. The
    ''' source stays set after pasting, so one copy can be pasted into several rows. The grid text
    ''' is copied for display, the current mode's settings are copied inside gVideoInput, and then
    ''' they are sent with SaveMe.
    ''' </summary>
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        Dim Input_Num(3) As String
        If stCopyRow <> -1 Then
            Dim Row As Integer
            For Each cell As DataGridViewCell In Me.grdInput.SelectedCells
                Row = cell.RowIndex
            Next
            If gStatus.InWearing(Row \ 4) >= INPUT_DIGITAL Then
                If Me.grdInput.Rows(Row).Cells(1).Value <> "" Then
                    If MsgBox(My.Resources.STR197, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If
            ' Brightness text in column 2 is copied only between two digital rows.
            If gStatus.InWearing(stCopyRow \ 4) = INPUT_DIGITAL And gStatus.InWearing(Row \ 4) = INPUT_DIGITAL Then
                Me.grdInput.Rows(Row).Cells(2).Value = Me.grdInput.Rows(stCopyRow).Cells(2).Value
            End If
            ' Copies the text of every column from 3 on, including hidden groups. The data copy
            ' below covers only the current mode, and the next timer tick replaces the displayed
            ' text with gVideoInput values.
            For i As Integer = 3 To Me.grdInput.ColumnCount - 1
                Me.grdInput.Rows(Row).Cells(i).Value = Me.grdInput.Rows(stCopyRow).Cells(i).Value
            Next
            Select Case Me.DisplayMode
                Case DisplayModeInput.IMAGE_EFFECT_MODE
                    gVideoInput.CopyImageEffect(gVideoInput.VideoInput(stCopyRow), gVideoInput.VideoInput(Row))
                Case DisplayModeInput.INPUT_SETTING_MODE
                    gVideoInput.CopyInputSetting(gVideoInput.VideoInput(stCopyRow), gVideoInput.VideoInput(Row))
                    ' The target's table-fixed entry calls Copy with the source entry as its
                    ' argument.
                    gVideoInput.VideoInputTableFixed(Row).Copy(gVideoInput.VideoInputTableFixed(stCopyRow))
                Case DisplayModeInput.INPUT_TIMING_MODE
                    gVideoInput.CopyInputTiming(gVideoInput.VideoInput(stCopyRow), gVideoInput.VideoInput(Row))
            End Select
            If SaveMe(Row + 1) Then MsgBox(My.Resources.STR116, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Remembers the top visible row so that the view can be restored after the reload. After
    ''' confirmation it clears the current mode's settings for the row, reloads that group,
    ''' reselects the row, sends it and shows the completion message whatever SaveMe returns.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim Row As Integer
        Dim firstVisibleRow As Integer
        For Each cell As DataGridViewCell In Me.grdInput.SelectedCells
            Row = cell.RowIndex
            firstVisibleRow = Me.grdInput.FirstDisplayedScrollingRowIndex
        Next
        If gStatus.InWearing(Row \ 4) < INPUT_DIGITAL Then
            Exit Sub
        End If
        If MsgBox(My.Resources.STR034, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        Select Case Me.DisplayMode
            Case DisplayModeInput.IMAGE_EFFECT_MODE
                gVideoInput.ClearImageEffect(Row)
                Call LoadImageEffect()
            Case DisplayModeInput.INPUT_SETTING_MODE
                gVideoInput.ClearInputSetting(Row)
                gVideoInput.VideoInputTableFixed(Row).Clear()
                Call LoadInputSettingColumn()
            Case DisplayModeInput.INPUT_TIMING_MODE
                ' Nothing is cleared in timing mode; DeleteFlag keeps the button disabled there.
                Call LoadInputTimingColumn()
        End Select
        Me.grdInput.Rows(Row).Selected = True
        If firstVisibleRow <> -1 Then
            Me.grdInput.FirstDisplayedScrollingRowIndex = firstVisibleRow
        Else
            Me.grdInput.FirstDisplayedScrollingRowIndex = Row
        End If
        Call SaveMe(Row + 1)
        MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' ch is the one-based input number. Result stays False when the mode matches none of the three
    ''' cases.
    ''' </summary>
    Private Function SaveMe(ByVal ch As Integer)
        Dim Result As Boolean
        Select Case Me.DisplayMode
            Case DisplayModeInput.IMAGE_EFFECT_MODE
                Result = Me.SaveMeImageEffect(ch)
            Case DisplayModeInput.INPUT_SETTING_MODE
                Result = Me.SaveMeInputSetting(ch)
            Case DisplayModeInput.INPUT_TIMING_MODE
                Result = Me.SaveMeInputTiming(ch)
        End Select
        Return Result
    End Function

    Private Function SaveMeImageEffect(ByVal ch As Integer) As Boolean
        Dim VideoInput As Integer = ch - 1
        Dim sCmd As String = ""
        sCmd = "@SBR" & "," & ch & "," & gVideoInput.VideoInput(VideoInput).Britness
        If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Return False
        End If
        Dim rX As Integer = gVideoInput.VideoInput(VideoInput).ContrastRed
        Dim gX As Integer = gVideoInput.VideoInput(VideoInput).ContrastGreen
        Dim bX As Integer = gVideoInput.VideoInput(VideoInput).ContrastBlue
        sCmd = "@SCO" & "," & ch & "," & rX & "," & gX & "," & bX
        If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Return False
        End If
        sCmd = "@SHU" & "," & ch & "," & gVideoInput.VideoInput(VideoInput).Hue
        If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Return False
        End If
        sCmd = "@SST" & "," & ch & "," & gVideoInput.VideoInput(VideoInput).Saturation
        If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Return False
        End If
        sCmd = "@SSU" & "," & ch & "," & gVideoInput.VideoInput(VideoInput).SetupLevel
        If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Digital boards send three commands and analog boards send one, each stopping on a bad reply.
    ''' The surveillance and fixed-setting commands after them are sent without checking the reply.
    ''' </summary>
    Private Function SaveMeInputSetting(ByVal ch As Integer) As Boolean
        Dim sCmd As String = ""
        Dim VideoInput As Integer = ch - 1
        Select Case gStatus.InWearing(VideoInput \ 4)
            Case INPUT_DIGITAL
                sCmd = "@SDT" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).DegitalInputSurveillance
                If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
                    frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                    Return False
                End If
                sCmd = "@SHE" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).HDCP
                If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
                    frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                    Return False
                End If
                sCmd = "@SIQ" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).Equlaizer
                If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
                    frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                    Return False
                End If
            Case INPUT_ANALOG
                sCmd = "@SAI" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).Kind
                If InStr(mSendMessage(sCmd, True, 3, True, True), sCmd) = 0 Then
                    frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                    Return False
                End If
        End Select
        '先にOFF提案チェックをOFFにしてから、提案設定を設定する.
        'その後、オプションを選択したとき、入力テーブル毎提案設定がONにする.
        sCmd = "@SID" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).InputSurveillance
        mSendMessage(sCmd, True, 3, True, True)
        'Fixed設定の送信
        With gVideoInput.VideoInputTableFixed(ch - 1)
            Select Case .SettingMode
                Case SettingMode.SELECTED
                    ' SELECTED sends the mode with aspect, analog type and audio level; ALL_FIXED
                    ' sends only the mode.
                    sCmd = "@SFX" & "," & ch & "," & .SettingMode & "," & .Aspect & "," & .AnalogType & "," & .AudioLevel
                Case SettingMode.ALL_FIXED
                    sCmd = "@SFX" & "," & ch & "," & .SettingMode
            End Select
            mSendMessage(sCmd, True, 3, True, True)
        End With

    End Function

    ''' <summary>
    ''' Size and position commands are sent only while the input has a signal, and their replies do
    ''' not affect the outcome. Analog boards also send auto start, the global AutoSignalCalc
    ''' (without a channel) and tracking.
    ''' </summary>
    Private Function SaveMeInputTiming(ByVal ch As Integer) As Boolean
        Dim sCmd As String = ""
        Dim VideoInput As Integer = ch - 1
        If ExistInputSingnal(ch) Then
            sCmd = "@SHT" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).HTotal
            If InStr(mSendMessage(sCmd, True, 3, False, True), sCmd) = 0 Then
            End If
            sCmd = "@SHS" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).HStart
            mSendMessage(sCmd, True, 3, False, True)
            sCmd = "@SHD" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).HDisplay
            mSendMessage(sCmd, True, 3, False, True)

            sCmd = "@SVS" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).VStart
            If InStr(mSendMessage(sCmd, True, 3, False, True), sCmd) = 0 Then
            End If
            sCmd = "@SVD" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).VDisplay
            If InStr(mSendMessage(sCmd, True, 3, False, True), sCmd) = 0 Then
            End If
        End If

        Select Case gStatus.InWearing(VideoInput \ 4)
            Case INPUT_ANALOG
                sCmd = "@SIS" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).AutoStart
                mSendMessage(sCmd, True, 3, False, True)
                sCmd = "@SSM" & "," & gVideoInput.AutoSignalCalc
                mSendMessage(sCmd, True, 3, False, True)
                sCmd = "@STK" & "," & ch & "," & gVideoInput.VideoInput(ch - 1).Trak
                mSendMessage(sCmd, True, 3, False, True)
        End Select
    End Function

    ''' <summary>
    ''' Any selection change can change which buttons are valid, so all four states are recomputed.
    ''' </summary>
    Private Sub grdInput_SelectionChanged(sender As Object, e As EventArgs) Handles grdInput.SelectionChanged
        CopyFlag()
        PasteFlag()
        EscapeFlag()
        DeleteFlag()
    End Sub

    ''' <summary>
    ''' In timing mode a selected row without a signal disables copy and stops the loop. Otherwise
    ''' the state comes from the last row evaluated. If no whole rows are selected, the loop does
    ''' nothing and the button keeps its previous state.
    ''' </summary>
    Private Sub CopyFlag()
        For Each row As DataGridViewRow In Me.grdInput.SelectedRows
            Select Case Me.DisplayMode
                Case DisplayModeInput.INPUT_TIMING_MODE
                    If ExistInputSingnal(row.Index + 1) = True Then
                        Call CopyFlag_InputBoard(row.Index)
                    Else
                        btnCopy.Enabled = False
                        Exit Sub
                    End If
                Case Else
                    CopyFlag_InputBoard(row.Index)
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Copy is enabled only on rows whose board is digital or analog.
    ''' </summary>
    Private Sub CopyFlag_InputBoard(ByVal index As Integer)
        Select Case gStatus.InWearing(index \ 4)
            Case INPUT_DIGITAL, INPUT_ANALOG
                btnCopy.Enabled = True
            Case Else
                btnCopy.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Disabled when nothing has been copied or when the source row is among the selected rows;
    ''' otherwise each mode's rule below decides.
    ''' </summary>
    Private Sub PasteFlag()
        If stCopyRow = -1 Then
            btnPaste.Enabled = False
            Exit Sub
        End If
        For Each row As DataGridViewRow In Me.grdInput.SelectedRows
            If stCopyRow = row.Index Then
                btnPaste.Enabled = False
                Exit Sub
            End If
            Select Case Me.DisplayMode
                Case DisplayModeInput.IMAGE_EFFECT_MODE
                    Call PasteFlag_ImageEffect(row.Index)
                Case DisplayModeInput.INPUT_SETTING_MODE
                    Call PasteFlag_InputSetting(row.Index)
                Case DisplayModeInput.INPUT_TIMING_MODE
                    Call PasteFlag_InputTiming(row.Index)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Input settings differ between digital and analog boards, so the target must have the same
    ''' board type as the source.
    ''' </summary>
    Private Sub PasteFlag_InputSetting(ByVal index As Integer)
        If gStatus.InWearing(index \ 4) = gStatus.InWearing(stCopyRow \ 4) Then
            btnPaste.Enabled = True
        Else
            btnPaste.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Any row is accepted here; btnPaste_Click still rejects rows without a board.
    ''' </summary>
    Private Sub PasteFlag_ImageEffect(ByVal index As Integer)
        btnPaste.Enabled = True
    End Sub

    ''' <summary>
    ''' Both rows must be analog and must match in signal presence: an analog source with a signal
    ''' and an analog target without one leaves paste disabled.
    ''' </summary>
    Private Sub PasteFlag_InputTiming(ByVal index As Integer)
        If gStatus.InWearing(index \ 4) = gStatus.InWearing(stCopyRow \ 4) AndAlso gStatus.InWearing(index \ 4) = INPUT_ANALOG AndAlso _
            ExistInputSingnal(index + 1) = ExistInputSingnal(stCopyRow + 1) Then
            btnPaste.Enabled = True
        Else
            btnPaste.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only the first selected row decides: escape is enabled if that row is on a digital or analog
    ''' board.
    ''' </summary>
    Private Sub EscapeFlag()
        If stCopyRow = -1 Then
            btnEscape.Enabled = False
            Exit Sub
        End If
        For Each row As DataGridViewRow In Me.grdInput.SelectedRows
            If gStatus.InWearing(row.Index \ 4) = INPUT_DIGITAL Then
                btnEscape.Enabled = True
                Exit Sub
            ElseIf gStatus.InWearing(row.Index \ 4) = INPUT_ANALOG Then
                btnEscape.Enabled = True
                Exit Sub
            Else
                btnEscape.Enabled = False
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Always disabled in timing mode. Otherwise the first selected row's board type decides.
    ''' </summary>
    Private Sub DeleteFlag()
        For Each row As DataGridViewRow In Me.grdInput.SelectedRows
            Select Case Me.DisplayMode
                Case DisplayModeInput.INPUT_TIMING_MODE
                    btnDelete.Enabled = False
                    Exit Sub
                Case Else
                    Select Case gStatus.InWearing(row.Index \ 4)
                        Case INPUT_DIGITAL
                            btnDelete.Enabled = True
                            Exit Sub
                        Case INPUT_ANALOG
                            btnDelete.Enabled = True
                            Exit Sub
                        Case Else
                            btnDelete.Enabled = False
                            Exit Sub
                    End Select
            End Select
        Next
    End Sub

    Private Sub PanelDataGridInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
