''' <summary>
''' Loads both labels' text from the user's VB program settings under cabsysreg, using built-in
''' Tamil text when a setting is missing, and makes the label backgrounds transparent.
''' </summary>
Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCompanyName.BackColor = Color.Transparent
        lblUsername.BackColor = Color.Transparent
        lblUsername.Text = GetSetting("cabsysreg", "Anumathi", "urimaikarar", "சோதனை உரிமம்")
        lblCompanyName.Text = GetSetting("cabsysreg", "Anumathi", "kadaiperu", "பதிவு செய்யப்படாதது")
    End Sub
End Class
