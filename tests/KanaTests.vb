''' <summary>
''' Exercises the kana tab. ConvertKana puts one line into lstKana1, picks a script button and a
''' width button, clicks btnKanaChange and returns the first converted line. Going by these cases,
''' rbKana1 gives hiragana, rbKana2 gives katakana and rbKana0 keeps the script. Likewise, rbHorn0
''' keeps widths, rbHorn1 widens ASCII and rbHorn2 narrows full-width forms.
''' </summary>
Public Class KanaTests
    Inherits FormFixture

    Private Function ConvertKana(ByVal kana As RadioButton, ByVal width As RadioButton, ByVal line As String) As String
        Main.lstKana1.Items.Clear()
        Main.lstKana1.Items.Add(line)
        kana.Checked = True
        width.Checked = True
        Click(Main.btnKanaChange)
        Return Main.lstKana2.Items(0).ToString
    End Function

    <Fact>
    Public Sub OpenConvertSave_WritesCircleNameBesideTheSource()
        Main.txtKanaPath.Text = WriteFile("kana.lrc", "[00:01.00]ぼくのうた" & vbLf & "ＡＢＣ　１２３")
        FileKanaOpen(Main.txtKanaPath.Text, Main)
        Main.rbKana2.Checked = True
        Main.rbHorn2.Checked = True
        ' The replacement runs after kana conversion, so the katakana ウタ matches.
        Main.cbxTextFind.Checked = True ' the text tab's find/replace applies here too
        Main.txtTextFind1.Text = "ウタ"
        Main.txtTextFind2.Text = "ウタウタ"
        Click(Main.btnKanaChange)
        ' LRC saving keeps the time tag and the .lrc suffix and adds the ◎ prefix.
        Main.rbKanaLRC.Checked = True
        Click(Main.btnKanaSave)
        AssertSaved("◎kana.lrc", {"[00:01.00]ボクノウタウタ", "ABC 123"})
    End Sub

    <Fact>
    Public Sub KanaAndWidthTables_RoundTrip()
        ' The half-width ｶﾀ is left alone because rbHorn0 does not touch widths.
        Assert.Equal("ぼくのうた ｶﾀ", ConvertKana(Main.rbKana1, Main.rbHorn0, "ボクノウタ ｶﾀ"))
        ' ヴ has no hiragana form and stays, while the small ぁ becomes ァ.
        Assert.Equal("ヴァイオリン、ＡＢＣ！", ConvertKana(Main.rbKana2, Main.rbHorn1, "ヴぁいおりん、ABC!"))
        Assert.Equal("ぴゃ(1)", ConvertKana(Main.rbKana0, Main.rbHorn2, "ぴゃ（１）"))
    End Sub

    <Fact>
    Public Sub IterationMarks_FollowTheScript()
        ' Iteration marks follow the chosen script: ゝ becomes ヽ, ゞ becomes ヾ, and back again.
        Assert.Equal("コヽロ", ConvertKana(Main.rbKana2, Main.rbHorn0, "こゝろ"))
        Assert.Equal("こゝろ", ConvertKana(Main.rbKana1, Main.rbHorn0, "コヽロ"))
        Assert.Equal("イスヾ", ConvertKana(Main.rbKana2, Main.rbHorn0, "いすゞ"))
        Assert.Equal("いすゞ", ConvertKana(Main.rbKana1, Main.rbHorn0, "イスヾ"))
    End Sub
End Class
