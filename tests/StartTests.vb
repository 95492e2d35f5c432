''' <summary>
''' Starts the main window for real. Once the splash has loaded the tables, the status bar reads 就绪
''' and the window is fully opaque. The history tab lists Readme.txt from the program folder, or a
''' fixed note when there is none.
''' </summary>
Public Class StartTests
    Inherits FormFixture

    <Fact>
    Public Sub Start_SplashLoadsTablesThenMainWindowIsReady()
        Main.Show()
        Dim until As Date = Now.AddSeconds(60)
        ' Readiness arrives through the message loop, so the test pumps it with DoEvents, giving
        ' up after 60 seconds.
        Do Until Main.tslInfo.Text = "就绪" OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.Equal("就绪", Main.tslInfo.Text)
        Assert.Equal(1.0, Main.Opacity)
        Assert.False(modDataZhuYin.strZY Is Nothing, "the splash loads the reading table")
        Main.Close()
    End Sub

    <Fact>
    Public Sub HistoryTab_ListsReadmeOrSaysThereIsNone()
        Dim readme As String = Path.Combine(Application.StartupPath, "Readme.txt")
        ' The readme is written in GB2312 with CRLF endings, and each line becomes one list entry.
        MadeInProgramFolder(Sub() File.WriteAllText(readme, "v1.0 初版" & vbCrLf & "v1.1 修正", Text.Encoding.GetEncoding("GB2312")))
        Main.Show()
        Assert.Equal({"v1.0 初版", "v1.1 修正"}, Items(Main.lstDebugFilelist))
        Assert.False(Main.btnDebugAnalysis.Visible)
        Main.Close()
        ' Clearing the default instance makes the next Show build a new form, which reads the
        ' folder again.
        Global.LRC仮名工具.My.MyProject.Forms.frmMain = Nothing
        File.Delete(readme)
        Main.Show()
        Assert.Equal({"未发现历史版本文件!"}, Items(Main.lstDebugFilelist))
        Main.Close()
    End Sub
End Class
