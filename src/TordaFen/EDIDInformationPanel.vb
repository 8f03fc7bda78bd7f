' Shows the monitor EDID status text for one output connector. UpdateDisplay first calls the unit
' query and then builds the label from the first four status entries of Output(Index). The Get
' button does the same refresh. Connector OutA, OutB and OutC map to slots 0 to 2 and unit numbers
' 1 to 3.
Option Explicit On
Option Strict On

Namespace TordaFen
Public Class EDIDInformationPanel

    Public Property Connector As IXMETOR701AMPEDIDCopyOutputConnector

    Private Sub EDIDInformationPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Sub UpdateDisplay()
        GetEDIDInformation()
        LoadToControl()
    End Sub

    Private Sub LoadToControl()
        Dim Index As Integer = GetIndex()
        Dim EDIDText As String
        With Output(Index)
            ' Each of the four entries is followed by a CRLF, so the label shows one entry per
            ' line.
            EDIDText = .EdidMoniterStatus(0) & vbCrLf
            EDIDText &= .EdidMoniterStatus(1) & vbCrLf
            EDIDText &= .EdidMoniterStatus(2) & vbCrLf
            EDIDText &= .EdidMoniterStatus(3) & vbCrLf
        End With
        lblEDIDInfo.Text = EDIDText
    End Sub
    Private Function GetIndex() As Integer
        Dim Index As Integer
        ' A value that matches none of the cases leaves Index at 0, so the OutA slot is used.
        Select Case Connector
            Case IXMETOR701AMPEDIDCopyOutputConnector.OutA
                Index = 0
            Case IXMETOR701AMPEDIDCopyOutputConnector.OutB
                Index = 1
            Case IXMETOR701AMPEDIDCopyOutputConnector.OutC
                Index = 2
        End Select
        Return Index
    End Function
    Private Function GetNumber() As Integer
        Return GetIndex() + 1
    End Function
    Private Sub GetEDIDInformation()
        Dim Query As New IXMETOR701AMPEDIDQuery
        ' UpdateDisplay runs this before LoadToControl, which only reads Output(Index).
        Query.GetEDIDInformationFromUnit(GetNumber())
    End Sub

    Private Sub BtnGet1_Click(sender As Object, e As EventArgs) Handles btnGet1.Click
        UpdateDisplay()
    End Sub

End Class
End Namespace
