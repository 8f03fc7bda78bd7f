Imports System.Diagnostics

''' <summary>
''' Starts the stand-in switcher (stubs/SwitcherStandIn, built by tests/run) on 127.0.0.1 for one test and
''' points the program's connection settings at it (LAN, as the Connections dialog would set them).
''' </summary>
Public NotInheritable Class StandInDevice
    Implements IDisposable

    Private ReadOnly proc As Process

    ' A message box that no test answers would block the whole run: after 15 s it is closed and its
    ' text written to the output, so that test fails instead of hanging.
    Private Shared ReadOnly boxesSeen As New Dictionary(Of Form, Date)
    Private Shared ReadOnly watchdog As New Threading.Timer(AddressOf CloseUnansweredMessageBoxes, Nothing, 5000, 5000)

    Private Shared Sub CloseUnansweredMessageBoxes(state As Object)
        Try
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                If f.GetType().Name <> "MessageBoxForm" Then Continue For
                If Not boxesSeen.ContainsKey(f) Then boxesSeen(f) = Date.Now
                If (Date.Now - boxesSeen(f)).TotalSeconds > 15 Then
                    Console.WriteLine("closing an unanswered message box: " & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                    f.BeginInvoke(New MethodInvoker(Sub() f.DialogResult = DialogResult.Cancel))
                End If
            Next
        Catch ex As InvalidOperationException
        End Try
    End Sub
    Private Shared nextPort As Integer = 6100

    Public ReadOnly Property Port As Integer

    Public Sub New(machineType As Integer)
        Do
            nextPort += 1
        Loop Until PortIsFree(nextPort)
        Port = nextPort
        Dim psi As New ProcessStartInfo("mono", """" & Environment.GetEnvironmentVariable("STANDIN_EXE") & """ " & Port & " " & machineType)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        proc = Process.Start(psi)
        Dim line As String = proc.StandardOutput.ReadLine()
        If line Is Nothing OrElse Not line.Contains("listening") Then Throw New InvalidOperationException("the stand-in did not start: " & line)
        TordaFen.Module1.stConnectFlag = False
        TordaFen.Module1.stIP(0) = 127 : TordaFen.Module1.stIP(1) = 0 : TordaFen.Module1.stIP(2) = 0 : TordaFen.Module1.stIP(3) = 1
        TordaFen.Module1.stPort = Port
    End Sub

    ' A stand-in left over from an earlier, aborted run may still hold a port.
    Private Shared Function PortIsFree(port As Integer) As Boolean
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
        Try
            l.Start()
            Return True
        Catch ex As Net.Sockets.SocketException
            Return False
        Finally
            l.Stop()
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not proc.HasExited Then proc.Kill()
        proc.WaitForExit()
    End Sub
End Class
