Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Label_Copyright.Text = My.Resources.GlobalString.SplashScreen_SplashScreen_Load_Copyright
    End Sub

End Class
