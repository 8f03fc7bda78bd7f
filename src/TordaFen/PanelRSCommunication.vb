' Exposes a panel's RS serial settings (function mode, Bps, data bits, parity and stop bits) as
' combo-box selected indices, so callers read and write list positions, not the actual values. Two
' enable properties switch the mode combo alone, or the four parameter combos together. A
' selection change in any of the five combos is raised again as a single PropertyChanged event.
Namespace TordaFen
Public Class PanelRSCommunication
    ''' <summary>
    ''' These index properties pass straight through to SelectedIndex, so -1 clears the selection
    ''' and an index past the list's end throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Property Mode As Integer
        Get
            Return Me.cmbRS_Func.SelectedIndex
        End Get
        Set(value As Integer)
            Me.cmbRS_Func.SelectedIndex = value
        End Set
    End Property
    Public Property Bps As Integer
        Get
            Return Me.cmbBps.SelectedIndex
        End Get
        Set(value As Integer)
            Me.cmbBps.SelectedIndex = value
        End Set
    End Property
    Public Property DataBit As Integer
        Get
            Return Me.cmbDataBit.SelectedIndex
        End Get
        Set(value As Integer)
            Me.cmbDataBit.SelectedIndex = value
        End Set
    End Property
    Public Property Parity As Integer
        Get
            Return Me.cmbParity.SelectedIndex
        End Get
        Set(value As Integer)
            Me.cmbParity.SelectedIndex = value
        End Set
    End Property
    Public Property StopBit As Integer
        Get
            Return Me.cmbStopBit.SelectedIndex
        End Get
        Set(value As Integer)
            Me.cmbStopBit.SelectedIndex = value
        End Set
    End Property
    Public Property ModeEnabled() As Boolean
        Get
            Return Me.cmbRS_Func.Enabled
        End Get
        Set(value As Boolean)
            Me.cmbRS_Func.Enabled = value
        End Set
    End Property
    ''' <summary>
    ''' The getter reads only cmbBps, while the setter writes all four parameter combos, so the
    ''' group is assumed to share one state.
    ''' </summary>
    Public Property ParameterEnabled() As Boolean
        Get
            Return Me.cmbBps.Enabled
        End Get
        Set(value As Boolean)
            Me.cmbBps.Enabled = value
            Me.cmbDataBit.Enabled = value
            Me.cmbParity.Enabled = value
            Me.cmbStopBit.Enabled = value
        End Set
    End Property
    Private Sub PanelRSCommunication_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' The sender is the combo that changed, not this panel, so handlers can tell which setting
    ''' moved. Setting any index property from code also raises it.
    ''' </summary>
    Public Event PropertyChanged As EventHandler
    Private Sub cmbRS_Func_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRS_Func.SelectedIndexChanged
        RaiseEvent PropertyChanged(sender, e)
    End Sub

    Private Sub cmbBps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBps.SelectedIndexChanged
        RaiseEvent PropertyChanged(sender, e)
    End Sub

    Private Sub cmbDataBit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDataBit.SelectedIndexChanged
        RaiseEvent PropertyChanged(sender, e)
    End Sub

    Private Sub cmbParity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbParity.SelectedIndexChanged
        RaiseEvent PropertyChanged(sender, e)
    End Sub

    Private Sub cmbStopBit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStopBit.SelectedIndexChanged
        RaiseEvent PropertyChanged(sender, e)
    End Sub

End Class
End Namespace
