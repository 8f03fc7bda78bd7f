' Declares part of a form's control fields: buttons numbered 34 down to 1, a label, a combo box,
' and label and text box pairs numbered 9 down to 4. Each is declared WithEvents, so handlers
' elsewhere in the class can bind to their events through Handles clauses. Nothing shown here
' creates, places or reads these controls.
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these buttons, not only this form.
    ''' </summary>
    Friend WithEvents btnAscii34 As Button
    Friend WithEvents btnAscii33 As Button
    Friend WithEvents btnAscii32 As Button
    Friend WithEvents btnAscii31 As Button
    Friend WithEvents btnAscii30 As Button
    Friend WithEvents btnAscii29 As Button
    Friend WithEvents btnAscii28 As Button
    Friend WithEvents btnAscii27 As Button
    Friend WithEvents btnAscii26 As Button
    Friend WithEvents btnAscii25 As Button
    Friend WithEvents btnAscii24 As Button
    Friend WithEvents btnAscii23 As Button
    Friend WithEvents btnAscii22 As Button
    Friend WithEvents btnAscii21 As Button
    Friend WithEvents btnAscii20 As Button
    Friend WithEvents btnAscii19 As Button
    Friend WithEvents btnAscii18 As Button
    Friend WithEvents btnAscii17 As Button
    Friend WithEvents btnAscii16 As Button
    Friend WithEvents btnAscii15 As Button
    Friend WithEvents btnAscii14 As Button
    Friend WithEvents btnAscii13 As Button
    Friend WithEvents btnAscii12 As Button
    Friend WithEvents btnAscii11 As Button
    Friend WithEvents btnAscii10 As Button
    Friend WithEvents btnAscii9 As Button
    Friend WithEvents btnAscii8 As Button
    Friend WithEvents btnAscii7 As Button
    Friend WithEvents btnAscii6 As Button
    Friend WithEvents btnAscii5 As Button
    Friend WithEvents btnAscii4 As Button
    Friend WithEvents btnAscii3 As Button
    Friend WithEvents btnAscii2 As Button
    Friend WithEvents btnAscii1 As Button
    Friend WithEvents Label46 As Label
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new instance detaches Handles-bound handlers
    ''' from the old combo box and attaches them to the new one.
    ''' </summary>
    Friend WithEvents cmbPort As ComboBox
    ''' <summary>
    ''' From here on, each label field sits just above the text box field with the same number.
    ''' </summary>
    Friend WithEvents lblms9 As Label
    Friend WithEvents txPalse9 As TextBox
    Friend WithEvents lblms8 As Label
    Friend WithEvents txPalse8 As TextBox
    Friend WithEvents lblms7 As Label
    Friend WithEvents txPalse7 As TextBox
    Friend WithEvents lblms6 As Label
    Friend WithEvents txPalse6 As TextBox
    Friend WithEvents lblms5 As Label
    Friend WithEvents txPalse5 As TextBox
    Friend WithEvents lblms4 As Label
    Friend WithEvents txPalse4 As TextBox
End Class
End Namespace
