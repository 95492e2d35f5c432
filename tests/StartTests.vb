Public Class StartTests
    Inherits FormFixture

    <Fact>
    Public Sub Start_SplashLoadsTablesThenMainWindowIsReady()
        Main.Show()
        Dim until As Date = Now.AddSeconds(60)
        Do Until Main.tslInfo.Text = "就绪" OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.Equal("就绪", Main.tslInfo.Text)
        Assert.Equal(1.0, Main.Opacity)
        Assert.False(modDataZhuYin.strZY Is Nothing, "the splash loads the reading table")
        Main.Close()
    End Sub
End Class
