Imports System.Diagnostics

''' <summary>
''' Starts the stand-in switcher (stubs/SwitcherStandIn, built by tests/run) on 127.0.0.1 for one test and
''' points the program's connection settings at it (LAN, as the Connections dialog would set them).
''' </summary>
Public NotInheritable Class StandInDevice
    Implements IDisposable

    Private ReadOnly proc As Process
    Private Shared nextPort As Integer = 6100

    Public ReadOnly Property Port As Integer

    Public Sub New(machineType As Integer)
        nextPort += 1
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

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not proc.HasExited Then proc.Kill()
        proc.WaitForExit()
    End Sub
End Class
