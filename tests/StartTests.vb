Public Class StartTests
    <Fact>
    Public Sub SplashOffersTheModulesWhenNoDefaultIsSet()
        IO.File.Delete(IO.Path.Combine("SIS Setting", "SISSettings.txt"))
        Dim Splash As New Developer
        Splash.Show()
        Assert.True(WaitFor(Function() Splash.ToolStrip1.Visible))
        Splash.Close()
    End Sub
End Class
