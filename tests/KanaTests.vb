Public Class KanaTests
    Inherits FormFixture

    Private Function ConvertKana(ByVal toKatakana As Boolean, ByVal line As String) As String
        Main.lstKana1.Items.Clear()
        Main.lstKana1.Items.Add(line)
        If toKatakana Then Main.rbKana2.Checked = True Else Main.rbKana1.Checked = True
        Click(Main.btnKanaChange)
        Return Main.lstKana2.Items(0).ToString
    End Function

    <Fact>
    Public Sub IterationMarks_FollowTheScript()
        Assert.Equal("コヽロ", ConvertKana(True, "こゝろ"))
        Assert.Equal("こゝろ", ConvertKana(False, "コヽロ"))
        Assert.Equal("イスヾ", ConvertKana(True, "いすゞ"))
        Assert.Equal("いすゞ", ConvertKana(False, "イスヾ"))
    End Sub
End Class
