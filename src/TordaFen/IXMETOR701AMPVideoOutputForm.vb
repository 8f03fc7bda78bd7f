' Shows a modal dialog of video output settings read from the unit. UpdateDisplay queries the
' unit, hides controls by product model, then passes the form to the series loader; Load queries
' again, refreshes the three panels and, when IsInitSelect is set, opens the tab for InitOutput.
' gTaskFlag(TASK_VIDEO_OUTPUT) stays true from Load until Disposed. Both dialog helpers build a
' fresh form inside Using, so it is disposed once closed.
Option Explicit On

Imports System.Windows.Forms

Namespace TordaFen
Public Class IXMETOR701AMPVideoOutputForm

    'FOR QuickAccessToolbar. AUG-16-2016
    Public Shared Function ShowDialogResult() As DialogResult
        Using OutputForm As New IXMETOR701AMPVideoOutputForm
            OutputForm.UpdateDisplay()
            Return OutputForm.ShowDialog
        End Using

    End Function

    Public Sub UpdateDisplay()
        GetVideoOutputFromUnit()

        '////////////////////////////////////////////////////////////////////////////////
        'Apr-8-2022 2:59PM
        Dim formHidden As New ProductModelControlHiddener()
        formHidden.Hidden(Me)
        '////////////////////////////////////////////////////////////////////////////////

        IXMETOR_SSeriesIXMETOR701AMPVideoOutputFormLoader.Load(Me)
    End Sub

    Private Sub IXMETOR701AMPVideoOutputForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        GetVideoOutputFromUnit()
        LoadToControls()
        SelectOutputImage()
        gTaskFlag(TASK_VIDEO_OUTPUT) = True
    End Sub

    Private Sub GetVideoOutputFromUnit()
        ' IIf evaluates both arguments, so both query objects are created on every call, and the
        ' Object result makes the next call late bound.
        Dim queryClass = IIf(IsIXMETOR_SSeries, New IXMETOR_SVideoOutputQuery, New IXMETOR701AMPVideoOutputQuery)
        queryClass.GetVideoOutputFromUnit()
    End Sub

    Private Sub LoadToControls()
        IxmeTor701AMPOutputImagePanel1.UpdateDisplay()
        IxmeTor701AMPPictureAdjustmentPanel1.UpdateDisplay()
        IxmeTor701AMPOutputSettingPanel1.UpdateDisplay()
    End Sub

    Private Sub IXMETOR701AMPVideoOutputForm_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Runs when Using in the dialog helpers ends, clearing the flag set in Load.
        gTaskFlag(TASK_VIDEO_OUTPUT) = False
    End Sub

    ''' <summary>
    ''' Takes a zero-based index, uses a new form rather than this instance, and stores the index
    ''' one-based: index 0 gives InitOutput 1.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal index As Integer) As DialogResult
        Using OutputForm As New IXMETOR701AMPVideoOutputForm
            OutputForm.IsInitSelect = True
            OutputForm.InitOutput = index + 1
            OutputForm.UpdateDisplay()
            Return OutputForm.ShowDialog()
        End Using
    End Function

    Public Sub SelectOutputImage()
        If IsInitSelect Then
            ' Converts back to zero-based: InitOutput 1 selects tab 0.
            Dim tabIndex As Integer = InitOutput - 1
            Dim imageWindow As PinPWindow = IIf(tabIndex = 0, PinPWindow.Main, PinPWindow.PinP)
            IxmeTor701AMPOutputImagePanel1.SelectTabPage(tabIndex)
        End If
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    'for init select tab page, NOV-3, 2016
    Public Property InitOutput As Integer = 1
    Public Property IsInitSelect As Boolean = False
End Class
End Namespace
