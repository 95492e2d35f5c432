Public Class RomeTests
    Inherits FormFixture

    Private Function ToRome(ParamArray lines As String()) As String()
        Main.lstRome1.Items.Clear()
        Main.lstRome1.Items.AddRange(lines)
        Click(Main.btnRomeChange)
        Return Items(Main.lstRome2)
    End Function

    <Fact>
    Public Sub NoUTa_ReadsUInBothScripts()
        Assert.Equal({"bo ku no u ta", "bo ku no u ta"}, ToRome("ぼくのうた", "ボクノウタ"))
    End Sub
End Class
