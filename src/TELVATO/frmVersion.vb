' Shows a version dialog filled on load with fixed software name and version text, a resource
' system name, and the machine name and hardware version from stMachineName and stMachineVersion.
' Load disables the form and zeroes LoadFlag; the first Paint sets it to 2 and re-enables the
' form. Until then, the OK button and Ctrl+P do nothing.
Namespace TELVATO
Public Class frmVersion

#Region "Variable Declarations..."
    ''' <summary>
    ''' Holds 0 after Load and 2 after the first Paint; the key and button handlers act only at 2.
    ''' </summary>
    Private LoadFlag As Integer

#End Region
    Private Sub frmVersion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (LoadFlag <> 2) Then
                Exit Sub
            End If
            ' Ctrl+P puts stPassWard into the window title.
            If (e.KeyCode = Keys.P And e.Control = True) Then
                Me.Text = stPassWard
            End If
        Catch ex As Exception
            Console.Write("frmVersion_KeyDown Error =" + ex.Message)
        End Try
    End Sub
    Private Sub frmVersion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Stays disabled until Paint runs, so input that arrives before the form is drawn is
            ' dropped.
            Me.Enabled = False
            LoadFlag = 0
            lblSoftName.Text = "IXMETOR-Series V2"
            lblSoftVersion.Text = "1.00"

            lblSystemName.Text = My.Resources.STR_SYSTEM_NAME
            lblMachineName2.Text = stMachineName
            lblHardwareVersion.Text = stMachineVersion
        Catch ex As Exception
            Console.Write("frmVersion_Load Error =" + ex.Message)
        End Try
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            If (LoadFlag <> 2) Then
                Exit Sub
            End If
            Me.Close()
        Catch ex As Exception
            Console.Write("OK_Button_Click Error =" + ex.Message)
        End Try
    End Sub
    Private Sub frmVersion_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Only the first Paint changes state; later repaints find 2 and skip this block.
            If (LoadFlag <> 2) Then
                LoadFlag = 2
                Me.Enabled = True
            End If
        Catch ex As Exception
            Console.Write("frmVersion_Paint Error =" + ex.Message)
        End Try
    End Sub
End Class
End Namespace
