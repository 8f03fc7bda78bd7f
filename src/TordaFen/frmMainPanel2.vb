' Declares the fields for a Windows Forms window as a designer-marked partial class. No field is
' created here, so each one stays Nothing until it is assigned, and WithEvents lets methods of the
' class bind to its events through Handles clauses.
Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMainPanel2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This field starts as Nothing. Because IContainer extends IDisposable, disposing the
    ''' container also disposes every component added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Under WithEvents, assigning a new control to a field such as this one moves each
    ''' Handles-bound handler from the old instance to the new one.
    ''' </summary>
    Friend WithEvents Button24 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents Button28 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents Button30 As Button
    Friend WithEvents Label19 As Label
    Friend WithEvents Button31 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    ''' <summary>
    ''' A ToolStripButton is an item rather than a Control, so it only appears after it is added to
    ''' a ToolStrip's Items collection, such as ToolStrip1's.
    ''' </summary>
    Friend WithEvents ToolStripTConnect As ToolStripButton
    Friend WithEvents ToolStripTVideoOutput As ToolStripButton
    Friend WithEvents ToolStripTVideoInput As ToolStripButton
    Friend WithEvents ToolStripTVideoEdid As ToolStripButton
    Friend WithEvents ToolStripTVideoStatus As ToolStripButton
    Friend WithEvents ToolStripTAudioInput As ToolStripButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label20 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents ToolStripButton4 As ToolStripButton
    Friend WithEvents ToolStripButton5 As ToolStripButton
    Friend WithEvents ToolStripButton6 As ToolStripButton
    Friend WithEvents ToolStripButton7 As ToolStripButton
    Friend WithEvents ToolStripButton8 As ToolStripButton
    Friend WithEvents ToolStripButton9 As ToolStripButton
    Friend WithEvents ToolStripButton10 As ToolStripButton
    Friend WithEvents ToolStripButton11 As ToolStripButton
    Friend WithEvents ToolStripButton12 As ToolStripButton
    ''' <summary>
    ''' Touching any of these PictureBox fields before it is assigned raises a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
End Class
End Namespace
