Namespace TordaFen
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NOTE: Unused because VIXS and BME3800 chipset boards rely on the Flash region
    ''' to hold info.  This means that parameters (even though temporary) must go to Flash
    ''' to be stored. (ie, there is no separate RAM on these boards)
    ''' </summary>

End Class
End Namespace
