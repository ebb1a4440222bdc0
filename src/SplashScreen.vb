''' <summary>
''' Fills the splash window with the title in the selected language and the running assembly's
''' version number.
''' </summary>
Public NotInheritable Class SplashScreen
    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        title_L.Text = title(selected_language, 0)
        version_L.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
    End Sub
End Class
