' Shows the EDID monitor status for one output. UpdateDisplay first asks the unit through
' GetEDIDInformationFromUnit and only then joins four status strings from the shared Output array
' into the label, so the label reads Output after the query has run.
Namespace TordaFen
Public Class EDIDInformationPanel2
    Public Property Index As Integer
    Private Sub EDIDInformationPanel2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Sub UpdateDisplay()
        GetEDIDInformation()
        LoadToControl()
    End Sub
    Private Sub LoadToControl()
        Dim CurrentOutputNo As Integer
        Dim strBuf As String

        ' Output is indexed from zero here while the unit query takes GetNumber, which is Index +
        ' 1: Index 0 reads Output(0) but queries number 1.
        CurrentOutputNo = Index

        strBuf = Output(CurrentOutputNo).EdidMoniterStatus(0) & vbCrLf
        strBuf = strBuf & Output(CurrentOutputNo).EdidMoniterStatus(1) & vbCrLf
        strBuf = strBuf & Output(CurrentOutputNo).EdidMoniterStatus(2) & vbCrLf
        strBuf = strBuf & Output(CurrentOutputNo).EdidMoniterStatus(3) & vbCrLf

        lblEDIDInfo.Text = strBuf
    End Sub
    Private Function GetNumber() As Integer
        Dim Number As Integer
        Number = Index
        Return Number + 1
    End Function
    Private Sub GetEDIDInformation()
        Dim Command As IXMETOR701AMPEDIDQuery = New IXMETOR701AMPEDIDQuery()
        Dim Number As Integer
        Number = GetNumber()
        Command.GetEDIDInformationFromUnit(Number)
    End Sub
    Private Sub BtnGet1_Click(sender As Object, e As EventArgs) Handles btnGet1.Click
        UpdateDisplay()
    End Sub
End Class
End Namespace
