' Keeps an icon, a caption label and a command button in a fixed layout, and keeps the button's
' visibility and two-line text in step with shared state arrays. Both constructors run Initialize,
' which sizes, places and adds the three children before it sizes the panel from the button. A
' click on the inner button is raised again as ClickButton with the panel as sender, and then
' UpdateDisplay runs so the text matches whatever the subscribers changed.
Namespace TordaFen
Class CommandExecutionButton
    Inherits Panel
    Public Property PictureBox As PictureBox
    Public Property Label As Label
    Public Property Button As Button
    ''' <summary>
    ''' The label holds this value and no copy is kept here, so the getter returns whatever the
    ''' label shows now.
    ''' </summary>
    Public Property NameText As String
        Set(value As String)
            Label.Text = value
        End Set
        Get
            Return Label.Text
        End Get
    End Property
    ''' <summary>
    ''' The button holds this value, but UpdateDisplay replaces it with stName entries, so text set
    ''' here lasts only until the next refresh.
    ''' </summary>
    Public Property ButtonText As String
        Set(value As String)
            Button.Text = value
        End Set
        Get
            Return Button.Text
        End Get
    End Property
    Public Property ButtonDisplayIndex As Integer
    Public Property ButtonTextIndexes As CommandExecutionButtonTextIndexes
    ''' <summary>
    ''' CChar keeps only the first character, and ConvertAlphabetToInteger's result minus one
    ''' becomes the index into gToggle and gToggleStatus.
    ''' </summary>
    Public Property Alphabet As String
    Public Event ClickButton As EventHandler
    Sub New(ByVal pictureBox As PictureBox, ByVal label As Label, ByVal button As Button)
        Me.PictureBox = pictureBox
        Me.Label = label
        Me.Button = button
        Initialize()
    End Sub
    Sub New()
        Me.PictureBox = New PictureBox()
        Me.Label = New Label()
        Me.Button = New Button()
        Initialize()
    End Sub
    Public Sub UpdateDisplay()
        ChangeVisibleToControls()
        ApplyTextToButton()
    End Sub
    Private Sub Initialize()
        ' SetSize and SetLocation must run before the panel size is worked out below, because that
        ' step reads the button's bounds.
        SetSize()
        SetLocation()
        AddControl()
        ' The button's left margin is added on both sides and the height ends at the button's
        ' bottom edge: with the button at (7, 32) and 86x40, the panel becomes 100x72.
        Me.Size = New Size(Button.Width + Button.Left * 2, Button.Top + Button.Height)
        Label.Font = New Font("MS UI Gothic", 9, FontStyle.Bold)
        Label.ForeColor = SystemColors.ControlDarkDark
        SetEventHandler()
    End Sub
    Private Sub SetSize()
        PictureBox.Size = New System.Drawing.Size(18, 18)
        Label.Size = New System.Drawing.Size(59, 18)
        Button.Size = New System.Drawing.Size(86, 40)
    End Sub
    Private Sub SetLocation()
        PictureBox.Location = New System.Drawing.Point(12, 10)
        Label.Location = New System.Drawing.Point(32, 10)
        Button.Location = New System.Drawing.Point(7, 32)
    End Sub
    Private Sub AddControl()
        Me.Controls.Add(PictureBox)
        Me.Controls.Add(Label)
        Me.Controls.Add(Button)
    End Sub
    Private Sub SetEventHandler()
        AddHandler Button.Click, AddressOf RaiseClickButton
    End Sub
    Private Sub ApplyTextToButton()
        Dim buttonIndex = ConvertAlphabetToInteger(CChar(Alphabet)) - 1

        ' Plane A text is shown unless gToggle is exactly 1 and gToggleStatus is not zero; for
        ' example, gToggle 1 with gToggleStatus 1 picks the plane B pair. The up and down texts
        ' are stacked on two lines with CRLF.
        If gToggle(buttonIndex) <> 1 Then
            Button.Text = stName(ButtonTextIndexes.PlaneAUpTextIndex) & vbCrLf & stName(ButtonTextIndexes.PlaneADownTextIndex)
            Exit Sub
        End If
        If gToggleStatus(buttonIndex) = 0 Then
            Button.Text = stName(ButtonTextIndexes.PlaneAUpTextIndex) & vbCrLf & stName(ButtonTextIndexes.PlaneADownTextIndex)
            Exit Sub
        End If
        Button.Text = stName(ButtonTextIndexes.PlaneBUpTextIndex) & vbCrLf & stName(ButtonTextIndexes.PlaneBDownTextIndex)
    End Sub
    Private Sub ChangeVisibleToControls()
        ' All three children take the same stCheck flag, so they always show or hide together.
        Label.Visible = stCheck(ButtonDisplayIndex)
        PictureBox.Visible = stCheck(ButtonDisplayIndex)
        Button.Visible = stCheck(ButtonDisplayIndex)
    End Sub
    Private Sub RaiseClickButton(sender As Object, e As EventArgs)
        RaiseEvent ClickButton(Me, e)
        UpdateDisplay()
    End Sub
End Class
''' <summary>
''' Holds the four stName positions that the button text is read from, one up and one down text for
''' each of plane A and plane B.
''' </summary>
Class CommandExecutionButtonTextIndexes
    Public Property PlaneAUpTextIndex As Integer
    Public Property PlaneADownTextIndex As Integer
    Public Property PlaneBUpTextIndex As Integer
    Public Property PlaneBDownTextIndex As Integer
    Sub New(ByVal planeAUpTextIndex As Integer, ByVal planeADownTextIndex As Integer, ByVal planeBUpTextIndex As Integer, ByVal planeBDownTextIndex As Integer)
        Me.PlaneAUpTextIndex = planeAUpTextIndex
        Me.PlaneADownTextIndex = planeADownTextIndex
        Me.PlaneBUpTextIndex = planeBUpTextIndex
        Me.PlaneBDownTextIndex = planeBDownTextIndex
    End Sub
End Class
End Namespace
