Namespace TordaFen
Public Class ClsMain

    ''' <summary>
    ''' アプリケーションのメイン エントリ ポイントです。
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        Dim cultureName As String
        ' A setting of 0 selects English; any other value selects Japanese.
        If (My.Settings.Language = 0) Then
            cultureName = "en"
        Else
            cultureName = "ja"
        End If

        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cultureName)
        ' UI culture follows the culture so resources and formatting match; both must be set
        ' before the main form is created.
        System.Threading.Thread.CurrentThread.CurrentUICulture = System.Threading.Thread.CurrentThread.CurrentCulture
        ' The default instance: Module1 and the other forms reach the main window through it.
        Application.Run(frmMainPanel)
    End Sub

End Class
End Namespace
