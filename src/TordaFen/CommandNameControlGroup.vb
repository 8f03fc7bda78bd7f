' Wraps one row of command-name controls (a name label, a display checkbox and upper and lower
' text boxes for planes A and B) so the row can be moved, measured, enabled and cloned as a unit.
' Left and Top use the label as the anchor and shift every control by the same offset, which keeps
' the row's internal layout. Copy builds a new row with the same geometry but no parent.
' AddControlsToTarget then places that row in a container, and callers set its position and texts
' afterwards.
Namespace TordaFen
Public Class CommandNameControlGroup
    Public Property NameLabel As Label
    Public Property DisplayCheckbox As CheckBox
    Public Property PlaneAUpperTextbox As TextBox
    Public Property PlaneADownTextbox As TextBox
    Public Property PlaneBUpperTextbox As TextBox
    Public Property PlaneBDownTextbox As TextBox

    ''' <summary>
    ''' The label is the anchor. Setting Left computes the offset from the label and shifts all six
    ''' controls by it, so a label at 10 set to 50 moves every control right by 40.
    ''' </summary>
    Public Property Left As Integer
        Get
            Return NameLabel.Left
        End Get
        Set(value As Integer)
            Dim diff = value - NameLabel.Left
            NameLabel.Left += diff
            DisplayCheckbox.Left += diff
            PlaneAUpperTextbox.Left += diff
            PlaneADownTextbox.Left += diff
            PlaneBUpperTextbox.Left += diff
            PlaneBDownTextbox.Left += diff
        End Set
    End Property
    ''' <summary>
    ''' Uses the same offset scheme as Left, applied vertically, so the row's relative layout is
    ''' kept.
    ''' </summary>
    Public Property Top As Integer
        Get
            Return NameLabel.Top
        End Get
        Set(value As Integer)
            Dim diff = value - NameLabel.Top
            NameLabel.Top += diff
            DisplayCheckbox.Top += diff
            PlaneAUpperTextbox.Top += diff
            PlaneADownTextbox.Top += diff
            PlaneBUpperTextbox.Top += diff
            PlaneBDownTextbox.Top += diff
        End Set
    End Property

    ''' <summary>
    ''' Enables or disables only the plane B pair. The getter reads the upper box alone, so it
    ''' matches the pair only while both were set through this property.
    ''' </summary>
    Public Property Toggle As Boolean
        Get
            Return PlaneBUpperTextbox.Enabled
        End Get
        Set(value As Boolean)
            PlaneBUpperTextbox.Enabled = value
            PlaneBDownTextbox.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Row height runs from the label's top to the checkbox's bottom, so a top of 100 and a bottom
    ''' of 140 give 40.
    ''' </summary>
    Public ReadOnly Property Height As Integer
        Get
            Return DisplayCheckbox.Bottom - NameLabel.Top
        End Get
    End Property

    Public Sub New(nameLabel As Label, displayCheckbox As CheckBox, planeAUpperTextbox As TextBox, planeADownTextbox As TextBox, planeBUpperTextbox As TextBox, planeBDownTextbox As TextBox)
        Me.NameLabel = nameLabel
        Me.DisplayCheckbox = displayCheckbox
        Me.PlaneAUpperTextbox = planeAUpperTextbox
        Me.PlaneADownTextbox = planeADownTextbox
        Me.PlaneBUpperTextbox = planeBUpperTextbox
        Me.PlaneBDownTextbox = planeBDownTextbox
    End Sub

    ''' <summary>
    ''' Creates six new controls that copy location, size, text-box MaxLength, and the label's
    ''' alignment, font and colour. The checkbox caption is copied, but the label text, text-box
    ''' contents, checked state and enabled states are not. Because the controls are new, they carry
    ''' none of the source's event handlers and have no parent until AddControlsToTarget runs.
    ''' </summary>
    Public Function Copy() As CommandNameControlGroup
        Dim tempLabel As New Label
        Dim tempCheckBox As New CheckBox
        Dim tempTextBoxAU As New TextBox
        Dim tempTextBoxAD As New TextBox
        Dim tempTextBoxBU As New TextBox
        Dim tempTextBoxBD As New TextBox

        tempLabel.Location = Me.NameLabel.Location
        tempCheckBox.Location = Me.DisplayCheckbox.Location
        tempTextBoxAU.Location = Me.PlaneAUpperTextbox.Location
        tempTextBoxAD.Location = Me.PlaneADownTextbox.Location
        tempTextBoxBU.Location = Me.PlaneBUpperTextbox.Location
        tempTextBoxBD.Location = Me.PlaneBDownTextbox.Location

        tempLabel.Size = Me.NameLabel.Size
        tempCheckBox.Size = Me.DisplayCheckbox.Size
        tempTextBoxAU.Size = Me.PlaneAUpperTextbox.Size
        tempTextBoxAD.Size = Me.PlaneADownTextbox.Size
        tempTextBoxBU.Size = Me.PlaneBUpperTextbox.Size
        tempTextBoxBD.Size = Me.PlaneBDownTextbox.Size

        tempTextBoxAU.MaxLength = Me.PlaneAUpperTextbox.MaxLength
        tempTextBoxAD.MaxLength = Me.PlaneADownTextbox.MaxLength
        tempTextBoxBU.MaxLength = Me.PlaneBUpperTextbox.MaxLength
        tempTextBoxBD.MaxLength = Me.PlaneBDownTextbox.MaxLength

        tempLabel.TextAlign = Me.NameLabel.TextAlign

        tempLabel.Font = Me.NameLabel.Font
        tempLabel.ForeColor = Me.NameLabel.ForeColor

        tempCheckBox.Text = Me.DisplayCheckbox.Text

        Return New CommandNameControlGroup(tempLabel, tempCheckBox, tempTextBoxAU, tempTextBoxAD, tempTextBoxBU, tempTextBoxBD)
    End Function

    ''' <summary>
    ''' Adds all six controls to target. Controls.Add takes a control out of any container it
    ''' already belongs to.
    ''' </summary>
    Public Sub AddControlsToTarget(target As Control)
        target.Controls.Add(Me.NameLabel)
        target.Controls.Add(Me.DisplayCheckbox)
        target.Controls.Add(Me.PlaneAUpperTextbox)
        target.Controls.Add(Me.PlaneADownTextbox)
        target.Controls.Add(Me.PlaneBUpperTextbox)
        target.Controls.Add(Me.PlaneBDownTextbox)
    End Sub
End Class
End Namespace
