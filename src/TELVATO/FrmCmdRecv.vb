' Declares the fields of the Windows Forms form frmCmdRecv: a bank of buttons numbered from 57 to
' 128, a tab page, one label, and two numbered sets of text boxes, plus private fields for a text
' value, a text box reference, arrays of points and labels, flags, and two pairs of integer
' constants. Every control field is Friend WithEvents, so any handler bound to it through a
' Handles clause follows whatever control is currently stored in that field. No code in the class
' reads or writes the private fields.
Namespace TELVATO
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmCmdRecv
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Typed as the IContainer interface, so any container implementation can be assigned here;
        ''' it stays Nothing until one is.
        ''' </summary>
        Private components As System.ComponentModel.IContainer
        ''' <summary>
        ''' Because the field is WithEvents, assigning a different Button to it detaches
        ''' Handles-clause handlers from the old control and attaches them to the new one; assigning
        ''' Nothing leaves them attached to nothing.
        ''' </summary>
        Friend WithEvents btnKey81 As System.Windows.Forms.Button
        Friend WithEvents btnKey88 As System.Windows.Forms.Button
        Friend WithEvents btnKey95 As System.Windows.Forms.Button
        Friend WithEvents btnKey68 As System.Windows.Forms.Button
        Friend WithEvents btnKey74 As System.Windows.Forms.Button
        Friend WithEvents btnKey82 As System.Windows.Forms.Button
        Friend WithEvents btnKey89 As System.Windows.Forms.Button
        Friend WithEvents btnKey96 As System.Windows.Forms.Button
        Friend WithEvents btnKey69 As System.Windows.Forms.Button
        Friend WithEvents btnKey75 As System.Windows.Forms.Button
        Friend WithEvents btnKey83 As System.Windows.Forms.Button
        Friend WithEvents btnKey90 As System.Windows.Forms.Button
        ''' <summary>
        ''' A TabPage shows only once it is placed in a TabControl's TabPages collection; declaring
        ''' the field does not do that.
        ''' </summary>
        Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
        Friend WithEvents btnKey97 As System.Windows.Forms.Button
        Friend WithEvents btnKey128 As System.Windows.Forms.Button
        Friend WithEvents btnKey98 As System.Windows.Forms.Button
        Friend WithEvents btnKey127 As System.Windows.Forms.Button
        Friend WithEvents btnKey99 As System.Windows.Forms.Button
        Friend WithEvents btnKey126 As System.Windows.Forms.Button
        Friend WithEvents btnKey100 As System.Windows.Forms.Button
        Friend WithEvents btnKey125 As System.Windows.Forms.Button
        Friend WithEvents btnKey101 As System.Windows.Forms.Button
        Friend WithEvents btnKey124 As System.Windows.Forms.Button
        Friend WithEvents btnKey102 As System.Windows.Forms.Button
        Friend WithEvents btnKey123 As System.Windows.Forms.Button
        Friend WithEvents btnKey103 As System.Windows.Forms.Button
        Friend WithEvents btnKey122 As System.Windows.Forms.Button
        Friend WithEvents btnKey104 As System.Windows.Forms.Button
        Friend WithEvents btnKey121 As System.Windows.Forms.Button
        Friend WithEvents btnKey105 As System.Windows.Forms.Button
        Friend WithEvents btnKey120 As System.Windows.Forms.Button
        Friend WithEvents btnKey106 As System.Windows.Forms.Button
        Friend WithEvents btnKey119 As System.Windows.Forms.Button
        Friend WithEvents btnKey107 As System.Windows.Forms.Button
        Friend WithEvents btnKey118 As System.Windows.Forms.Button
        Friend WithEvents btnKey108 As System.Windows.Forms.Button
        Friend WithEvents btnKey117 As System.Windows.Forms.Button
        Friend WithEvents btnKey109 As System.Windows.Forms.Button
        Friend WithEvents btnKey116 As System.Windows.Forms.Button
        Friend WithEvents btnKey110 As System.Windows.Forms.Button
        Friend WithEvents btnKey115 As System.Windows.Forms.Button
        Friend WithEvents btnKey111 As System.Windows.Forms.Button
        Friend WithEvents btnKey114 As System.Windows.Forms.Button
        Friend WithEvents btnKey112 As System.Windows.Forms.Button
        Friend WithEvents btnKey113 As System.Windows.Forms.Button
        Friend WithEvents btnKey62 As System.Windows.Forms.Button
        Friend WithEvents btnKey60 As System.Windows.Forms.Button
        Friend WithEvents btnKey59 As System.Windows.Forms.Button
        Friend WithEvents btnKey58 As System.Windows.Forms.Button
        Friend WithEvents btnKey61 As System.Windows.Forms.Button
        Friend WithEvents btnKey57 As System.Windows.Forms.Button
        ''' <summary>
        ''' Despite the lbl prefix these are TextBox controls, not Labels, so they can hold editable
        ''' text and take focus.
        ''' </summary>
        Friend WithEvents lblAscii9 As System.Windows.Forms.TextBox
        Friend WithEvents lblAscii8 As System.Windows.Forms.TextBox
        Friend WithEvents lblAscii7 As System.Windows.Forms.TextBox
        Friend WithEvents lblAscii6 As System.Windows.Forms.TextBox
        Friend WithEvents lblAscii5 As System.Windows.Forms.TextBox
        Friend WithEvents lblAscii4 As System.Windows.Forms.TextBox
        Friend WithEvents lblAscii3 As System.Windows.Forms.TextBox
        Friend WithEvents lblAscii2 As System.Windows.Forms.TextBox
        Friend WithEvents lblAscii1 As System.Windows.Forms.TextBox
        ''' <summary>
        ''' Like the lblAscii fields, the thirty lblMask fields are TextBox controls, not Labels.
        ''' </summary>
        Friend WithEvents lblMask30 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask29 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask28 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask27 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask26 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask25 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask24 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask23 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask22 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask21 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask20 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask19 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask18 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask17 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask16 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask15 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask14 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask13 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask12 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask11 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask10 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask9 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask8 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask7 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask6 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask5 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask4 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask3 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask2 As System.Windows.Forms.TextBox
        Friend WithEvents lblMask1 As System.Windows.Forms.TextBox
        Friend WithEvents Label122 As System.Windows.Forms.Label

        ''' <summary>
        ''' Starts as Nothing, not an empty string, until something assigns it.
        ''' </summary>
        Private previousValue As String

        ''' <summary>
        ''' Typed as TextBox, so it can hold any of the lblAscii or lblMask text boxes but no Button
        ''' or Label; it starts as Nothing.
        ''' </summary>
        Private stActiveControl As TextBox
        ''' <summary>
        ''' Declared without bounds, so the array is Nothing until it is created or resized; Point
        ''' is a structure, so reading an element yields a copy and changing that copy leaves the
        ''' stored element unchanged.
        ''' </summary>
        Private stLocation() As Point

        ''' <summary>
        ''' Being Const, the two values 0 and 1 are fixed and cannot be reassigned at run time.
        ''' </summary>
        Private Const SETBUTTON_MIN As Integer = 0
        Private Const SETBUTTON_MAX As Integer = 1
        ''' <summary>
        ''' Fields start at their type defaults: LoadFlag at 0, and DiffFlag and stMaskEditFlag at
        ''' False.
        ''' </summary>
        Private LoadFlag As Integer
        Private DiffFlag As Boolean
        Private stMaskEditFlag As Boolean
        ''' <summary>
        ''' Holds Label elements only, so the TextBox fields named lblAscii and lblMask cannot be
        ''' stored in it; it is Nothing until it is created.
        ''' </summary>
        Private stlblControl() As Label
        ''' <summary>
        ''' SET_SMALL and SET_BIG carry the same values, 0 and 1, as SETBUTTON_MIN and
        ''' SETBUTTON_MAX, so an Integer alone does not show which pair it came from.
        ''' </summary>
        Private Const SET_SMALL As Integer = 0
        Private Const SET_BIG As Integer = 1
    End Class
End Namespace
